' Helpers for importing till data: they match a till code to configured links, build sale
' timestamps and record keys, and move processed live feed files into Complete or Failed folders,
' with an optional copy to the MSM folder. They also probe table versions and pass EOD and
' time-and-attendance rows to Beltarix import routines. The record key functions read BranchCode
' and TerminalCode, which Identify_Till sets when it finds a match. Perform_File_Moves works
' through the Failed_Files and Completed_Files collections. Recover_Files returns failed files to
' the live feed.
Imports System.Management
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports SystemMetrics
Imports Newtonsoft.Json
Imports System.Net.Mail

Partial Module Touch
    ''' <summary>
    ''' Scalar commands used by Check_PLU_Version. Each needs a CFIELDNAME parameter and must be
    ''' created before that method runs, and its result of 1 or 0 picks the detected version.
    ''' </summary>
    Private cmdPluVersion As OleDbCommand
    Private cmdTenderVersion As OleDbCommand
    Private cmdOperatorVersion As OleDbCommand

    ''' <summary>
    ''' Each child of the TillLinks node holds "branch,terminal,code", and entries without exactly
    ''' three parts are skipped. For example, "5,12,ABC" formats to "005-012", so strTill "005-012"
    ''' sets the code to ABC, the branch to 5 and the terminal to 12. The first match wins, and the
    ''' function returns False when the node is missing or nothing matches.
    ''' </summary>
    Private Function Identify_Till(ByVal strTill As String) As Boolean

        If Not cfgSettings.Get_First_Node("TillLinks") Then Return False
        For intCount As Integer = 0 To cfgSettings.nodeConfig.ChildNodes.Count - 1
            Dim dList() As String = Split(cfgSettings.nodeConfig.ChildNodes(intCount).InnerText, ",")
            If dList.Length = 3 Then
                ' Val and the "000" format make padded and unpadded numbers compare alike: "5" and
                ' "005" both give "005".
                If Format(Val(dList(0)), "000") & "-" & Format(Val(dList(1)), "000") = strTill Then
                    m_strBeltarixTillCode = dList(2)
                    BranchCode = CInt(Val(dList(0)))
                    TerminalCode = CInt(Val(dList(1)))
                    Return True
                End If
            End If
        Next

        Return False
    End Function
    '
    ' Check if we should be using the Ti (Exact Time) , or just sst the time to the SalesDate Time
    Private Function Make_Sales_Date(ByVal ti As DateTime, ByVal SalesDate As DateTime, ByVal Salestime As String, ByVal UseTi As Boolean) As DateTime
        Dim saleTime As DateTime
        ' With SalesDateMode or UseTi, ti is rebuilt to whole seconds, which drops milliseconds.
        ' Otherwise the hour and minute come from characters 1-2 and 4-5 of Salestime, so "14:35"
        ' gives 14:35:00 on the SalesDate day.
        If cfgSettings.Read_Config_Value("General/SalesDateMode", False) Or UseTi Then
            saleTime = New Date(ti.Year, ti.Month, ti.Day, ti.Hour, ti.Minute, ti.Second)
        Else
            saleTime = New Date(SalesDate.Year, SalesDate.Month, SalesDate.Day, CInt(Val(Mid(Salestime, 1, 2))), CInt(Val(Mid(Salestime, 4, 2))), 0)
        End If
        Return saleTime
    End Function
    '
    '
    Public Sub Perform_File_Moves()
        Dim nFileCopy As Integer
        Dim nLoop As Integer

        ' The collections are 1-based. Each file is copied to MSM before it is moved, because the
        ' move takes it out of the live feed folder.
        nFileCopy = Failed_Files.Count
        For nLoop = 1 To nFileCopy
            Copy_File_To_MSM(CStr(Failed_Files.Item(nLoop)))
            Move_File_To_Failed(CStr(Failed_Files.Item(nLoop)))
        Next

        nFileCopy = Completed_Files.Count
        For nLoop = 1 To nFileCopy
            Copy_File_To_MSM(CStr(Completed_Files.Item(nLoop)))
            Move_File_To_Complete(CStr(Completed_Files.Item(nLoop)))
        Next
    End Sub
    ''' <summary>
    ''' An existing target is deleted first because File.Move throws when the destination already
    ''' exists.
    ''' </summary>
    Private Sub Move_File_To_Complete(filename As String)
        If System.IO.File.Exists(GlobalDataPath + "\Complete\" & filename) Then
            System.IO.File.Delete(GlobalDataPath + "\Complete\" & filename)
        End If
        System.IO.File.Move("C:\Touch\Beltarix\Livefeed\" & filename, GlobalDataPath + "\Complete\" & filename)
    End Sub
    Private Sub Move_File_To_Failed(filename As String)
        If System.IO.File.Exists(GlobalDataPath + "\Failed\" & filename) Then
            System.IO.File.Delete(GlobalDataPath + "\Failed\" & filename)
        End If
        System.IO.File.Move("C:\Touch\Beltarix\Livefeed\" & filename, GlobalDataPath + "\Failed\" & filename)
    End Sub
    Private Sub Copy_File_To_MSM(filename As String)
        ' Copies only when an MSM folder is set (MSMfolder is more than "\LIVEFEED") and is not the
        ' live feed folder. If it were the live feed folder, the delete below would remove the
        ' source file before the copy.
        If Not ((MSMfolder <> "\LIVEFEED") And (UCase(MSMfolder) <> "C:\TOUCH\BELTARIX\LIVEFEED")) Then Return
        ' File.Copy without overwrite throws on an existing target, so any old copy is removed
        ' first.
        If System.IO.File.Exists(MSMfolder & "\" & filename) Then
            System.IO.File.Delete(MSMfolder & "\" & filename)
        End If
        System.IO.File.Copy("C:\Touch\Beltarix\Livefeed\" & filename, MSMfolder & "\" & filename)

    End Sub
    ''' <summary>
    ''' GetRandomFileName returns an 8.3 name such as "abcdefgh.ijk". "_C" plus its first 8
    ''' characters gives a 10-character uppercase id with no dot.
    ''' </summary>
    Public Function Create_Foxpro_Guid() As String

        Return UCase(Strings.Mid("_C" & IO.Path.GetRandomFileName, 1, 10))
    End Function
    ''' <summary>
    ''' Moves every IS*.dbf file from Failed back into the live feed, replacing any file of the same
    ''' name there.
    ''' </summary>
    Public Sub Recover_Files()
        Dim d As New IO.DirectoryInfo(GlobalDataPath + "\Failed\")
        Dim Files() As IO.FileInfo = d.GetFiles("IS*.dbf")
        For Each FileInfo As IO.FileInfo In Files
            If System.IO.File.Exists("C:\Touch\Beltarix\Livefeed\" & FileInfo.Name) Then
                System.IO.File.Delete("C:\Touch\Beltarix\Livefeed\" & FileInfo.Name)
            End If
            System.IO.File.Move(GlobalDataPath + "\Failed\" & FileInfo.Name, "C:\Touch\Beltarix\Livefeed\" & FileInfo.Name)
        Next
    End Sub

    ''' <summary>
    ''' The key is 3-digit branch, 3-digit terminal, the unique id and a 14-digit timestamp. For
    ''' branch 5 and terminal 12 it starts "005012".
    ''' </summary>
    Public Function Make_RecordKey_Plu(ByVal CUniqueId As String, ByVal Salesdate As DateTime) As String
        Make_RecordKey_Plu = Format(BranchCode, "000") + Format(TerminalCode, "000") + CUniqueId + Format(Salesdate, "yyyyMMddHHmmss")
    End Function
    Public Function Make_RecordKey_TranOp(ByVal CUniqueId As String, ByVal Salesdate As DateTime, ByVal LineId As Integer) As String
        Make_RecordKey_TranOp = Format(BranchCode, "000") + Format(TerminalCode, "000") + CUniqueId + Format(Salesdate, "yyyyMMddHHmmss") + Format(LineId, "0000")
    End Function
    '
    ' run some checks to see if we can use the new version of innosetup
    Public Sub Check_PLU_Version()
        Dim ncommand As Integer = 0

        cmdPluVersion.Parameters("CFIELDNAME").Value = "LWGHTBCODE"
        Try
            ' If the command throws, ncommand stays 0 and the check falls to its default.
            ncommand = CInt(cmdPluVersion.ExecuteScalar)
        Catch ex As Exception
            Log.Write_Log("Failed to execute Version detection command error=" & ex.Message)
        End Try
        nTouchPluVersion = 0
        If ncommand = 1 Then
            nTouchPluVersion = 41
        End If
        '
        If System.IO.File.Exists("C:\Touch\Data\Stock_PriceLevels.dbf") Then
            nTouchPluVersion = 9
        End If

        '
        '
        ncommand = 0
        cmdTenderVersion.Parameters("CFIELDNAME").Value = "NBCOLOUR"
        Try
            ncommand = CInt(cmdTenderVersion.ExecuteScalar)
        Catch ex As Exception
            Log.Write_Log("Failed to execute Tender Version detection command error=" & ex.Message)
        End Try
        '
        nTouchTenderVersion = 0
        If ncommand = 1 Then
            nTouchTenderVersion = 9
        End If

        '
        ncommand = 0
        cmdOperatorVersion.Parameters("CFIELDNAME").Value = "LWAVESOFT"
        Try
            ncommand = CInt(cmdOperatorVersion.ExecuteScalar)
        Catch ex As Exception
            Log.Write_Log("Failed to execute Operator Version detection command error=" & ex.Message)
        End Try
        '
        nTouchOperatorVersion = 0
        ' Unlike the other two checks, this version becomes 9 when the result is 0, and that
        ' includes a failed command.
        If ncommand = 0 Then
            nTouchOperatorVersion = 9
        End If
    End Sub
    ''' <summary>
    ''' Reads tender declarations newest first and passes each row to Beltarix.Import_Eod_Record. A
    ''' rejected record ends the loop but still returns True; only an exception returns False after
    ''' closing the connection.
    ''' </summary>
    Public Function Process_Eod(ByVal tillidx As System.Guid) As Boolean
        Call Log.Start_KeepAlive()
        Log.Write_Log("Importing EOD")

        Dim cnin As New OleDbCommand("SELECT * FROM `EODTENDERDECLARATIONS` ORDER BY `DTDATETIME` DESC", m_conn)
        Dim drin As OleDbDataReader
        Dim ok As Boolean = True, EOD_EOF As Boolean = True

        Try
            Open_Connection()
            drin = cnin.ExecuteReader()
            EOD_EOF = drin.Read
            While EOD_EOF And ok
                ok = Beltarix.Import_Eod_Record(drin, tillidx)
                EOD_EOF = drin.Read
            End While
            drin.Close()
        Catch ex As Exception
            Close_Connection()
            Log.Write_Log("Unable to read EOD")
            Return False
        End Try
        Close_Connection()
        Log.Write_Log("Imported EOD")

        Return True

    End Function
    ''' <summary>
    ''' Same read loop as Process_Eod for time-and-attendance rows, in table order. A rejection
    ''' stops early and still returns True.
    ''' </summary>
    Public Function Process_TAT(ByVal tillidx As System.Guid) As Boolean
        Call Log.Start_KeepAlive()
        Log.Write_Log("Importing TAT")

        Dim cnin As New OleDbCommand("SELECT * FROM `OPERATORSTIMEANDATTENDANCE`", m_conn)
        Dim drin As OleDbDataReader
        Dim ok As Boolean = True, EOD_EOF As Boolean = True

        Try
            Open_Connection()
            drin = cnin.ExecuteReader()
            EOD_EOF = drin.Read
            While EOD_EOF And ok
                ok = Beltarix.Import_TAT_Record(drin, tillidx)
                EOD_EOF = drin.Read
            End While
            drin.Close()
        Catch ex As Exception
            Close_Connection()
            Log.Write_Log("Unable to read TAT")
            Return False
        End Try
        Close_Connection()
        Log.Write_Log("Imported TAT")

        Return True

    End Function


End Module
