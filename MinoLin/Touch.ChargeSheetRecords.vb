' Copies rows from DataRow sources into an OleDb database through commands held in module-level
' fields, and clears the charge sheet title and wavesoft tables before they are re-added. Each
' command must already exist with parameters under the names used here; these functions only fill
' in parameter values and execute. Charge sheet records are upserted: a find by NCHARGENO picks
' update or insert. Titles and wavesoft rows have only purge and add commands, so replacing them
' means purging and then adding again. Row writes retry up to twenty attempts, while finds and
' purges try once; every failure is logged and reported as False.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Management
Imports System.Drawing.Printing
Imports System.Math
Imports System.Data.OleDb
Imports Newtonsoft.Json

Partial Module Touch

    ''' <summary>
    ''' Find, insert and update commands for charge sheets. They are shared by every call, so each
    ''' call overwrites the parameter values left by the previous one.
    ''' </summary>
    Dim cmdChargesheetFind As OleDbCommand
    Dim cmdChargesheetInsert As OleDbCommand
    Dim cmdChargesheetUpdate As OleDbCommand
    ''' <summary>
    ''' Upserts one charge sheet row keyed on NCHARGENO and returns True on success. The rownum is
    ''' used only in log messages. The find runs once, and only the chosen write is retried. Only
    ''' one branch runs per call, so that branch gets the full twenty attempts.
    ''' </summary>
    Function Process_ChargeSheet_Record(dr As System.Data.DataRow, rownum As Integer) As Boolean
        ' This line is outside the Try, so a missing column in dr or a missing parameter name
        ' throws to the caller instead of being logged and returned as False.
        cmdChargesheetFind.Parameters("NCHARGENO").Value = dr("NCHARGENO")
        Dim lfound As Integer
        Dim ltrys As Integer
        ' Attempt budget. Each failure subtracts one, and the function gives up when the count
        ' reaches zero. Starting at 20, the first nineteen failures retry and the twentieth is
        ' logged, so there are at most twenty attempts.
        ltrys = 20
        Try
            ' CInt of a Nothing result gives 0, which leads to an insert. A DBNull result cannot
            ' be converted, so it lands in the Catch and the row is reported as failed without a
            ' retry.
            lfound = CInt(cmdChargesheetFind.ExecuteScalar())
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Process_ChargeSheet_Record = False
            Exit Function
        End Try

        ' Any value above zero means the charge number already exists, so the row is updated in
        ' place. Zero or a negative value means the row is inserted.
        If lfound > 0 Then
            Do
                Try
                    ' OleDb binds parameters by their position in the collection, not by these
                    ' names. The names only locate each parameter object, so the positions set up
                    ' when the command was built must match its placeholders.
                    cmdChargesheetUpdate.Parameters("TITLE").Value = dr("TITLE")
                    cmdChargesheetUpdate.Parameters("COUNT").Value = dr("COUNT")
                    cmdChargesheetUpdate.Parameters("REFLINES").Value = dr("REFLINES")
                    cmdChargesheetUpdate.Parameters("FINALREC").Value = dr("FINALREC")
                    cmdChargesheetUpdate.Parameters("RECONENTRY").Value = dr("RECONENTRY")
                    cmdChargesheetUpdate.Parameters("SIGNATURE").Value = dr("SIGNATURE")
                    cmdChargesheetUpdate.Parameters("ENDOFDAY").Value = dr("ENDOFDAY")
                    cmdChargesheetUpdate.Parameters("COVERS").Value = dr("COVERS")
                    cmdChargesheetUpdate.Parameters("AUTODEL").Value = dr("AUTODEL")
                    cmdChargesheetUpdate.Parameters("COMMENT1").Value = dr("COMMENT1")
                    cmdChargesheetUpdate.Parameters("COMMENT2").Value = dr("COMMENT2")
                    cmdChargesheetUpdate.Parameters("COMMENT3").Value = dr("COMMENT3")
                    cmdChargesheetUpdate.Parameters("BOOKING").Value = dr("BOOKING")
                    cmdChargesheetUpdate.Parameters("HOURSDAY").Value = dr("HOURSDAY")
                    cmdChargesheetUpdate.Parameters("BLOCKS").Value = dr("BLOCKS")
                    cmdChargesheetUpdate.Parameters("STARTTIME").Value = dr("STARTTIME")
                    cmdChargesheetUpdate.Parameters("ENDTIME").Value = dr("ENDTIME")
                    cmdChargesheetUpdate.Parameters("A4RECEIPT").Value = dr("A4RECEIPT")
                    cmdChargesheetUpdate.Parameters("DURATION").Value = dr("DURATION")
                    cmdChargesheetUpdate.Parameters("DEFGRID").Value = dr("DEFGRID")
                    cmdChargesheetUpdate.Parameters("PROMPT1").Value = dr("PROMPT1")
                    cmdChargesheetUpdate.Parameters("PROMPT2").Value = dr("PROMPT2")
                    cmdChargesheetUpdate.Parameters("PROMPT3").Value = dr("PROMPT3")
                    cmdChargesheetUpdate.Parameters("PROMPT4").Value = dr("PROMPT4")
                    cmdChargesheetUpdate.Parameters("PROMPT5").Value = dr("PROMPT5")
                    cmdChargesheetUpdate.Parameters("PROMPT6").Value = dr("PROMPT6")
                    cmdChargesheetUpdate.Parameters("PROMPT7").Value = dr("PROMPT7")
                    cmdChargesheetUpdate.Parameters("PROMPT8").Value = dr("PROMPT8")
                    cmdChargesheetUpdate.Parameters("PROMPT9").Value = dr("PROMPT9")
                    cmdChargesheetUpdate.Parameters("CUSTDATA").Value = dr("CUSTDATA")
                    cmdChargesheetUpdate.Parameters("DEPOSIT").Value = dr("DEPOSIT")
                    cmdChargesheetUpdate.Parameters("BOOK_RECE").Value = dr("BOOK_RECE")
                    cmdChargesheetUpdate.Parameters("COMPREFS").Value = dr("COMPREFS")
                    cmdChargesheetUpdate.Parameters("A4CONFIRM").Value = dr("A4CONFIRM")
                    cmdChargesheetUpdate.Parameters("LCOMPCHG").Value = dr("LCOMPCHG")
                    cmdChargesheetUpdate.Parameters("CPLU").Value = dr("CPLU")
                    cmdChargesheetUpdate.Parameters("LDAILYCHG").Value = dr("LDAILYCHG")
                    cmdChargesheetUpdate.Parameters("CDAILYPLU").Value = dr("CDAILYPLU")
                    cmdChargesheetUpdate.Parameters("LCOMPCUST").Value = dr("LCOMPCUST")
                    cmdChargesheetUpdate.Parameters("LUSESEATS").Value = dr("LUSESEATS")
                    cmdChargesheetUpdate.Parameters("NMAXSEATS").Value = dr("NMAXSEATS")
                    cmdChargesheetUpdate.Parameters("LDRYCLEAN").Value = dr("LDRYCLEAN")
                    cmdChargesheetUpdate.Parameters("LWAVESOFT").Value = dr("LWAVESOFT")
                    ' NCHARGENO is the same key the find used, so the update targets the row that
                    ' was just found.
                    cmdChargesheetUpdate.Parameters("NCHARGENO").Value = dr("NCHARGENO")
                    ' ExecuteScalar is used only to run the statement, and its result is
                    ' discarded.
                    cmdChargesheetUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' Lets the UI process pending messages between attempts. There is no other
                    ' delay, so retries follow one another immediately. Every parameter is
                    ' assigned again on each pass with the same values.
                    Application.DoEvents()
                    ltrys = ltrys - 1
                    If ltrys > 0 Then
                        ' Skips the Exit Do below, so the loop only ends through success or
                        ' through the failure exit.
                        Continue Do ' give it another go
                    Else
                        Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                        Process_ChargeSheet_Record = False
                        Exit Function
                    End If
                End Try
                ' Reached only when the update executed without throwing.
                Exit Do
            Loop
        Else
            ' The charge number was not found, so the whole row is inserted. The retry rules are
            ' the same as for the update branch.
            Do
                Try
                    cmdChargesheetInsert.Parameters("TITLE").Value = dr("TITLE")
                    cmdChargesheetInsert.Parameters("COUNT").Value = dr("COUNT")
                    cmdChargesheetInsert.Parameters("REFLINES").Value = dr("REFLINES")
                    cmdChargesheetInsert.Parameters("FINALREC").Value = dr("FINALREC")
                    cmdChargesheetInsert.Parameters("RECONENTRY").Value = dr("RECONENTRY")
                    cmdChargesheetInsert.Parameters("SIGNATURE").Value = dr("SIGNATURE")
                    cmdChargesheetInsert.Parameters("ENDOFDAY").Value = dr("ENDOFDAY")
                    cmdChargesheetInsert.Parameters("COVERS").Value = dr("COVERS")
                    cmdChargesheetInsert.Parameters("AUTODEL").Value = dr("AUTODEL")
                    cmdChargesheetInsert.Parameters("COMMENT1").Value = dr("COMMENT1")
                    cmdChargesheetInsert.Parameters("COMMENT2").Value = dr("COMMENT2")
                    cmdChargesheetInsert.Parameters("COMMENT3").Value = dr("COMMENT3")
                    cmdChargesheetInsert.Parameters("BOOKING").Value = dr("BOOKING")
                    cmdChargesheetInsert.Parameters("HOURSDAY").Value = dr("HOURSDAY")
                    cmdChargesheetInsert.Parameters("BLOCKS").Value = dr("BLOCKS")
                    cmdChargesheetInsert.Parameters("STARTTIME").Value = dr("STARTTIME")
                    cmdChargesheetInsert.Parameters("ENDTIME").Value = dr("ENDTIME")
                    cmdChargesheetInsert.Parameters("A4RECEIPT").Value = dr("A4RECEIPT")
                    cmdChargesheetInsert.Parameters("DURATION").Value = dr("DURATION")
                    cmdChargesheetInsert.Parameters("DEFGRID").Value = dr("DEFGRID")
                    cmdChargesheetInsert.Parameters("PROMPT1").Value = dr("PROMPT1")
                    cmdChargesheetInsert.Parameters("PROMPT2").Value = dr("PROMPT2")
                    cmdChargesheetInsert.Parameters("PROMPT3").Value = dr("PROMPT3")
                    cmdChargesheetInsert.Parameters("PROMPT4").Value = dr("PROMPT4")
                    cmdChargesheetInsert.Parameters("PROMPT5").Value = dr("PROMPT5")
                    cmdChargesheetInsert.Parameters("PROMPT6").Value = dr("PROMPT6")
                    cmdChargesheetInsert.Parameters("PROMPT7").Value = dr("PROMPT7")
                    cmdChargesheetInsert.Parameters("PROMPT8").Value = dr("PROMPT8")
                    cmdChargesheetInsert.Parameters("PROMPT9").Value = dr("PROMPT9")
                    cmdChargesheetInsert.Parameters("CUSTDATA").Value = dr("CUSTDATA")
                    cmdChargesheetInsert.Parameters("DEPOSIT").Value = dr("DEPOSIT")
                    cmdChargesheetInsert.Parameters("BOOK_RECE").Value = dr("BOOK_RECE")
                    cmdChargesheetInsert.Parameters("COMPREFS").Value = dr("COMPREFS")
                    cmdChargesheetInsert.Parameters("A4CONFIRM").Value = dr("A4CONFIRM")
                    cmdChargesheetInsert.Parameters("LCOMPCHG").Value = dr("LCOMPCHG")
                    cmdChargesheetInsert.Parameters("CPLU").Value = dr("CPLU")
                    cmdChargesheetInsert.Parameters("LDAILYCHG").Value = dr("LDAILYCHG")
                    cmdChargesheetInsert.Parameters("CDAILYPLU").Value = dr("CDAILYPLU")
                    cmdChargesheetInsert.Parameters("LCOMPCUST").Value = dr("LCOMPCUST")
                    cmdChargesheetInsert.Parameters("LUSESEATS").Value = dr("LUSESEATS")
                    cmdChargesheetInsert.Parameters("NMAXSEATS").Value = dr("NMAXSEATS")
                    cmdChargesheetInsert.Parameters("LDRYCLEAN").Value = dr("LDRYCLEAN")
                    cmdChargesheetInsert.Parameters("LWAVESOFT").Value = dr("LWAVESOFT")
                    ' Supplies the key column for the new row. The insert relies on the find
                    ' having returned zero just before, with no check in between.
                    cmdChargesheetInsert.Parameters("NCHARGENO").Value = dr("NCHARGENO")
                    cmdChargesheetInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    ltrys = ltrys - 1
                    If ltrys > 0 Then
                        Continue Do ' give it another go
                    Else
                        Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                        Process_ChargeSheet_Record = False
                        Exit Function
                    End If
                End Try
                Exit Do
            Loop
        End If
        ' Reached only after one branch succeeded; each failure path exits earlier with False.
        Process_ChargeSheet_Record = True
    End Function

    ''' <summary>
    ''' Command that clears the charge sheet titles table, used before the titles are re-added.
    ''' </summary>
    Dim cmdChargeSheetTitlesPurge As OleDbCommand
    ''' <summary>
    ''' Runs the purge once, with no retry, unlike the row writes. On failure it logs the error and
    ''' returns False.
    ''' </summary>
    Function Purge_ChargeSheetTitles_Records() As Boolean
        Try
            cmdChargeSheetTitlesPurge.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to purge charge sheet titles records error=" & ex.Message)
            Purge_ChargeSheetTitles_Records = False
            Exit Function
        End Try
        Purge_ChargeSheetTitles_Records = True
    End Function

    ''' <summary>
    ''' Add command for charge sheet titles. No find or update exists for this table.
    ''' </summary>
    Dim cmdChargeSheetTitlesAdd As OleDbCommand
    ''' <summary>
    ''' Adds one title row and returns True on success. Nothing checks for an existing row, so
    ''' calling this twice with the same row executes the add twice. Up to twenty attempts are made,
    ''' as in the charge sheet writes.
    ''' </summary>
    Function Process_ChargeSheetTitles_Record(dr As System.Data.DataRow, rownum As Integer) As Boolean
        Dim ltrys As Integer
        ltrys = 20
        Do
            Try
                cmdChargeSheetTitlesAdd.Parameters("cuniqueid").Value = dr("cuniqueid")
                cmdChargeSheetTitlesAdd.Parameters("ncharge").Value = dr("ncharge")
                cmdChargeSheetTitlesAdd.Parameters("nsheet").Value = dr("nsheet")
                cmdChargeSheetTitlesAdd.Parameters("ctitle").Value = dr("ctitle")
                cmdChargeSheetTitlesAdd.Parameters("iduration").Value = dr("iduration")
                cmdChargeSheetTitlesAdd.Parameters("ctsuffix").Value = dr("ctsuffix")
                ' The last-edit time is taken from the local clock rather than from the source
                ' row. It is set on every attempt, so a retried add stores the time of the attempt
                ' that succeeded.
                cmdChargeSheetTitlesAdd.Parameters("dtlastedit").Value = DateTime.Now
                cmdChargeSheetTitlesAdd.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                ltrys = ltrys - 1
                If ltrys > 0 Then
                    Continue Do ' give it another go
                Else
                    Log.Write_Log("Failed to add row " & rownum.ToString & " error=" & ex.Message)
                    Process_ChargeSheetTitles_Record = False
                    Exit Function
                End If
            End Try
            Exit Do
        Loop
        Process_ChargeSheetTitles_Record = True
    End Function

    ''' <summary>
    ''' Command that clears the charge sheet wavesoft table. Its log message calls these records
    ''' remotes.
    ''' </summary>
    Dim cmdChargeSheetWavesoftPurge As OleDbCommand
    ''' <summary>
    ''' Single-attempt purge, the same pattern as the titles purge: it logs any error and returns
    ''' False.
    ''' </summary>
    Function Purge_ChargeSheetwavesoft_Records() As Boolean
        Try
            cmdChargeSheetWavesoftPurge.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to purge charge sheet remotes records error=" & ex.Message)
            Purge_ChargeSheetwavesoft_Records = False
            Exit Function
        End Try
        Purge_ChargeSheetwavesoft_Records = True
    End Function

    ''' <summary>
    ''' Add command for wavesoft rows, which map charge numbers to remote ranges as the nfrom, nto
    ''' and nremote fields suggest.
    ''' </summary>
    Dim cmdChargeSheetWavesoftAdd As OleDbCommand
    ''' <summary>
    ''' Adds one wavesoft row with the same twenty-attempt retry and no duplicate check.
    ''' </summary>
    Function Process_ChargeSheetWavesoft_Record(dr As System.Data.DataRow, rownum As Integer) As Boolean
        Dim ltrys As Integer
        ltrys = 20
        Do
            Try
                cmdChargeSheetWavesoftAdd.Parameters("cuniqueid").Value = dr("cuniqueid")
                ' The source column is nchargeno here, while the parameter keeps the name ncharge
                ' used by the titles table.
                cmdChargeSheetWavesoftAdd.Parameters("ncharge").Value = dr("nchargeno")
                cmdChargeSheetWavesoftAdd.Parameters("nfrom").Value = dr("nfrom")
                cmdChargeSheetWavesoftAdd.Parameters("nto").Value = dr("nto")
                cmdChargeSheetWavesoftAdd.Parameters("nremote").Value = dr("nremote")
                cmdChargeSheetWavesoftAdd.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                ltrys = ltrys - 1
                If ltrys > 0 Then
                    Continue Do ' give it another go
                Else
                    Log.Write_Log("Failed to add row " & rownum.ToString & " error=" & ex.Message)
                    Process_ChargeSheetWavesoft_Record = False
                    Exit Function
                End If
            End Try
            Exit Do
        Loop
        Process_ChargeSheetWavesoft_Record = True
    End Function


    ''' <summary>
    ''' Updates the Display value of one enquiry display record through cmdEnquiryDisplayUpdate.
    ''' Unlike the other functions, the record number comes from rownum, not from the row. The
    ''' caller's row numbering must therefore match the target's RECNO values: row 3 updates RECNO
    ''' 3.
    ''' </summary>
    Function Process_EnquiryDisplay_Record(dr As System.Data.DataRow, rownum As Integer) As Boolean
        Dim ltrys As Integer
        ltrys = 20
        Do
            Try
                cmdEnquiryDisplayUpdate.Parameters("Display").Value = dr("Display")
                ' RECNO comes from the rownum argument, so passing a different count, such as one
                ' starting at zero instead of one, would update the wrong records.
                cmdEnquiryDisplayUpdate.Parameters("RECNO").Value = rownum
                cmdEnquiryDisplayUpdate.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                ltrys = ltrys - 1
                If ltrys > 0 Then
                    Continue Do ' give it another go
                Else
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Process_EnquiryDisplay_Record = False
                    Exit Function
                End If
            End Try
            Exit Do
        Loop
        Process_EnquiryDisplay_Record = True
    End Function

    ''' <summary>
    ''' Clears menu records through cmdMenuPurge with a single attempt, logging any error and
    ''' returning False.
    ''' </summary>
    Function Purge_Menu_Records() As Boolean
        Try
            cmdMenuPurge.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to purge menu records error=" & ex.Message)
            Purge_Menu_Records = False
            Exit Function
        End Try
        Purge_Menu_Records = True
    End Function

End Module
