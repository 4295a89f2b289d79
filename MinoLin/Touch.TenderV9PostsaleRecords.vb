' Writes rows received as DataRows into local storage: a Tenders table row, a chalkboard RTF file,
' and postsale records. The tender update and postsale add each try up to twenty times, pump the
' message loop after every failure, and log and return False only when every attempt fails. The
' tender command is rebuilt from the row on every attempt, while the postsale purge and add reuse
' commands that are prepared outside these functions. Each function returns True on success.
Imports System.Data.OleDb

Imports Microsoft.VisualBasic
Imports System.IO
Imports System
Imports System.Data
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Management
Imports innowf.chksub
Imports innowf.innolog
Imports System.Net.Mail
Imports InnovaPos_WF_Classes_VB

Partial Module Touch
    ''' <summary>
    ''' Module-level field that is replaced with a new command on every attempt in
    ''' Process_Tender_Record_V9.
    ''' </summary>
    Private cmdTenderUpdateV9 As OleDbCommand
    ''' <summary>
    ''' Updates the Tenders record whose physical record number equals the row's LineNumber. rownum
    ''' is used only in the failure log message.
    ''' </summary>
    Public Function Process_Tender_Record_V9(ByVal dr As DataRow, _
                                              ByVal rownum As Integer) As Boolean
        ' Counts the attempts left. The first failure leaves 19 and the twentieth leaves 0, which
        ' stops the retries, so the update runs at most 20 times.
        Dim trys As Integer = 20
        Do
            Try
                ' The Boolean columns are written into the SQL text as a literal 1 or 0, so only
                ' the other columns use ? placeholders. OLE DB matches placeholders by position,
                ' not by name. RECNO() in the WHERE clause selects the row by record number.
                cmdTenderUpdateV9 = New OleDbCommand("UPDATE `Tenders` SET `TENDER`=?, " & _
                                                    "`LOWAMOUNT`=?, " & _
                                                    "`HIGHAMOUNT`=?, " & _
                                                    "`CHANGE`=?, " & _
                                                    "`MANAGER`=?, " & _
                                                    "`COMPULSORY`=" & IIf(dr("Compulsory") = True, "1", "0") & ", " & _
                                                    "`DRAWER`=" & IIf(dr("Drawer") = True, "1", "0") & ", " & _
                                                    "`REFUNDS`=" & IIf(dr("Refunds") = True, "1", "0") & ", " & _
                                                    "`ACTIVE`=" & IIf(dr("Active") = True, "1", "0") & ", " & _
                                                    "`DECLARE`=?, " & _
                                                    "`TOTAL_TYPE`=?, " & _
                                                    "`COMP_RECE`=?, " & _
                                                    "`CBANKACC`=?, " & _
                                                    "`CALTTEXT`=?, " & _
                                                    "`LMONEYHELD`=" & IIf(dr("LMoneyHeld") = True, "1", "0") & ", " & _
                                                    "`MTERMINALS`=?, " & _
                                                    "`LCOMPCUST`=" & IIf(dr("LCompCust") = True, "1", "0") & ", " & _
                                                    "`LCASHDRWLT`=" & IIf(dr("LCashDrwlt") = True, "1", "0") & ", " & _
                                                    "`NCASHDRWLT`=?, " & _
                                                    "`MCASHDRWTX`=?, " & _
                                                    "`LISSUECRED`=" & IIf(dr("LIssueCred") = True, "1", "0") & ", " & _
                                                    "`LACCOUNT`=" & IIf(dr("LAccount") = True, "1", "0") & ", " & _
                                                    "`NWSID`=?, " & _
                                                    "`LWAVESOFT`=" & IIf(dr("LWaveSoft") = True, "1", "0") & ", " & _
                                                    "`Limovo`=" & IIf(dr("Limovo") = True, "1", "0") & ", " & _
                                                    "`Lrespro`=" & IIf(dr("Lrespro") = True, "1", "0") & ", " & _
                                                    "`Lyoyo`=" & IIf(dr("Lyoyo") = True, "1", "0") & ", " & _
                                                    "`Nfcolour`=?, " & _
                                                    "`Nbcolour`=?, " & _
                                                    "`Lsplitbill`=" & IIf(dr("Lsplitbill") = True, "1", "0") & _
                                                    " WHERE RECNO()=?", m_conn)
                ' Parameters must be added in the same order as the ? marks in the SQL. Any
                ' insertion or reordering in the SQL needs the same change here, or values land in
                ' the wrong columns.
                cmdTenderUpdateV9.Parameters.AddWithValue("TENDER", dr.Item("TENDER").ToString)
                cmdTenderUpdateV9.Parameters.AddWithValue("LOWAMOUNT", dr.Item("LOWAMOUNT"))
                cmdTenderUpdateV9.Parameters.AddWithValue("HIGHAMOUNT", dr.Item("HIGHAMOUNT"))
                cmdTenderUpdateV9.Parameters.AddWithValue("CHANGE", dr.Item("CHANGE"))
                cmdTenderUpdateV9.Parameters.AddWithValue("MANAGER", dr.Item("MANAGER"))
                ' The DECLARE column takes its value from the row's NDeclare field.
                cmdTenderUpdateV9.Parameters.AddWithValue("DECLARE", dr.Item("NDeclare"))
                cmdTenderUpdateV9.Parameters.AddWithValue("TOTAL_TYPE", dr.Item("Total_Type"))
                cmdTenderUpdateV9.Parameters.AddWithValue("COMP_RECE", dr.Item("Comp_Rece"))
                ' Text fields are passed through ToString, while numeric fields pass their stored
                ' values unchanged.
                cmdTenderUpdateV9.Parameters.AddWithValue("CBANKACC", dr.Item("CBankacc").ToString)
                cmdTenderUpdateV9.Parameters.AddWithValue("CALTTEXT", dr.Item("Calttext").ToString)
                cmdTenderUpdateV9.Parameters.AddWithValue("MTERMINALS", dr.Item("MTerminals").ToString)
                cmdTenderUpdateV9.Parameters.AddWithValue("NCASHDRWLT", dr.Item("NCashDrwlt"))
                cmdTenderUpdateV9.Parameters.AddWithValue("MCASHDRWTX", dr.Item("MCashDrwTx").ToString)
                cmdTenderUpdateV9.Parameters.AddWithValue("NWSID", dr.Item("NWsid"))
                cmdTenderUpdateV9.Parameters.AddWithValue("Nfcolour", dr.Item("Nfcolour"))
                cmdTenderUpdateV9.Parameters.AddWithValue("Nbcolour", dr.Item("Nbcolour"))
                ' LineNumber is added last because it fills the WHERE placeholder, which is the
                ' final ? in the statement.
                cmdTenderUpdateV9.Parameters.AddWithValue("LineNumber", dr.Item("LineNumber"))

                ' The returned value is ignored. The attempt counts as successful when no
                ' exception is raised.
                cmdTenderUpdateV9.ExecuteScalar()
            Catch ex As Exception
                ' Keeps the UI responsive between attempts. Nothing else waits before the next
                ' try.
                Application.DoEvents()
                trys -= 1
                If trys > 0 Then Continue Do
                Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            ' Reached only after a successful execute, which ends the retry loop.
            Exit Do
        Loop
        Return True
    End Function
    ''' <summary>
    ''' Replaces the whole chalkboard file with the row's Chalkboard value. Any exception returns
    ''' False and nothing is logged.
    ''' </summary>
    Public Function Process_Chalkboard_Record(ByVal dr As DataRow, _
                                              ByVal rownum As Integer) As Boolean
        Try
            Dim objFile As FileStream
            ' Truncate needs an existing file, so CreateNew is used when the file is absent.
            ' FileShare.None keeps other openers out while it is written.
            If File.Exists("C:\Touch\Data\DAILYCHALKBOARD.RTF") Then
                objFile = New FileStream("C:\Touch\Data\DAILYCHALKBOARD.RTF", FileMode.Truncate, FileAccess.ReadWrite, FileShare.None)
            Else
                objFile = New FileStream("C:\Touch\Data\DAILYCHALKBOARD.RTF", FileMode.CreateNew, FileAccess.ReadWrite, FileShare.None)
            End If
            Dim objStreamWriter As StreamWriter = New StreamWriter(objFile)
            ' WriteLine adds a line terminator after the text.
            objStreamWriter.WriteLine(dr.Item("Chalkboard"))
            ' Closing the writer flushes its buffered text to the file.
            objStreamWriter.Close()
            objFile.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Makes one purge attempt with no retry, unlike the add and update functions. It relies on
    ''' cmdPostsalePurge already being built.
    ''' </summary>
    Public Function Purge_Postsale_Records() As Boolean
        Try
            cmdPostsalePurge.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to purge post sale records error=" & ex.Message)
            Return False
        End Try
        Return True
    End Function
    Public Function Process_Postsale_Record(ByVal dr As DataRow, _
                                             ByVal rownum As Integer) As Boolean
        Dim trys As Integer = 20
        Do
            Try
                ' Only the Comment parameter changes for each row, so cmdPostsaleAdd must already
                ' exist with a parameter named Comment.
                cmdPostsaleAdd.Parameters("Comment").Value = dr.Item("Comment")
                cmdPostsaleAdd.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                trys -= 1
                ' As in the tender update, twenty failed attempts lead to the log entry and False.
                If trys > 0 Then Continue Do
                Log.Write_Log("Failed to add row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            Exit Do
        Loop
        Return True
    End Function
End Module
