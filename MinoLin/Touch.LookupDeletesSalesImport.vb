' Deletes lookup rows for DataRows passed in, and imports till sales files from the live feed
' folder. Each delete method runs a find command and uses its scalar result as a count. It runs
' the matching delete command only when that count is above zero, and logs and returns False on
' any error. Process_Sales lists the IS*.dbf files and matches each to a till. It then imports the
' file through Import_Sales_File into GlobalData.LocalCopy, saves the local copy, moves the file,
' pushes records and sends mail. The module-level file collections are filled with the current
' file's name just before each Perform_File_Moves call and replaced right after.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.VisualBasic
Imports Newtonsoft.Json

Partial Module Touch

    ''' <summary>
    ''' Process_Sales adds the current file to one of these just before each Perform_File_Moves call
    ''' and replaces both with new collections straight after, so at each call they hold at most
    ''' that one file.
    ''' </summary>
    Dim Failed_Files As Collection
    Dim Completed_Files As Collection

    ''' <summary>
    ''' Looks the row up by its upper-cased id, then deletes by id_code, trying the delete up to 20
    ''' times. Returns False if the lookup or the last attempt fails, and True otherwise, including
    ''' when nothing was found.
    ''' </summary>
    Public Function Process_CustomerSearch_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer
        Dim intRetries As Integer

        Dim pm As OleDbParameter

        pm = cmdCustomerSearchFind.Parameters("id")
        pm.Value = UCase(dr("id"))

        ' Each failed delete takes one off; the 20th failure brings this to 0 and ends the
        ' retries.
        intRetries = 20

        Try
            ' The scalar result is converted to Integer under late binding, so a DBNull result
            ' throws here and is reported as a failed find, while Nothing gives 0.
            count = cmdCustomerSearchFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for cust search error=" & ex.Message)
            Return False
        End Try

        ' The count never changes inside the loop. The body runs once on success, leaving through
        ' Exit While, and is re-entered only through GoTo Retry after a failed delete.
        While count > 0
            Try
                cmdCustomerSearchDelete.Parameters("id").Value = dr("id_code")
                cmdCustomerSearchDelete.ExecuteScalar()
            Catch ex As Exception
                ' Lets the UI pump messages between attempts; there is no other delay before the
                ' retry.
                Application.DoEvents()
                intRetries = intRetries - 1
                If intRetries <= 0 Then
                    Log.Write_Log("Failed to delete cust search error=" & ex.Message)
                    Return False
                Else
                    ' Jumps to the label at the end of the loop body, skipping Exit While, so the
                    ' While test runs again and the delete is retried.
                    GoTo Retry
                End If
            End Try
            Exit While
Retry:
        End While
        Return True
    End Function
    ''' <summary>
    ''' Same find-then-delete pattern with a single attempt: a failed delete is logged and gives
    ''' False, and a zero count gives True without deleting.
    ''' </summary>
    Public Function Process_CustomerSearchFull_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer

        Dim pm As OleDbParameter

        pm = cmdCustomerSearchFullFind.Parameters("id")
        pm.Value = UCase(dr("id"))

        Try
            count = cmdCustomerSearchFullFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for cust search full error=" & ex.Message)
            Return False
        End Try

        If count > 0 Then
            Try
                cmdCustomerSearchFullDelete.Parameters("id").Value = dr("id_code")
                cmdCustomerSearchFullDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete cust search full error=" & ex.Message)
                Return False
            End Try
        End If

        Return True
    End Function
    ''' <summary>
    ''' Finds the location by its upper-cased unique id and, if it exists, deletes the stock rows
    ''' keyed by that id before the location row itself.
    ''' </summary>
    Public Function Process_Location_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer
        Dim intRetries As Integer

        Dim pm As OleDbParameter

        pm = cmdLocationFind.Parameters("cuniqueid")
        pm.Value = UCase(dr("Cuniqueid"))

        intRetries = 20

        Try
            count = cmdLocationFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for location error=" & ex.Message)
            Return False
        End Try

        If count > 0 Then
            Try
                ' Stocks go first; if this delete fails the method returns before the location
                ' delete runs.
                cmdLocationDeleteStocks.Parameters("CLOCID").Value = dr("cuniqueid")
                cmdLocationDeleteStocks.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete location stocks error=" & ex.Message)
                Return False
            End Try
            Try
                cmdLocationDelete.Parameters("cuniqueid").Value = dr("cuniqueid")
                cmdLocationDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete location error=" & ex.Message)
                Return False
            End Try
        End If

        Return True
    End Function
    ''' <summary>
    ''' Hot codes are found by ID_CODE upper-cased. Returns True when none is found or the delete
    ''' succeeds.
    ''' </summary>
    Public Function Process_Hotcode_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer

        Dim pm As OleDbParameter

        pm = cmdHotcodeFind.Parameters("HOTCODE")
        pm.Value = UCase(dr("ID_CODE"))

        Try
            count = cmdHotcodeFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for hotcode error=" & ex.Message)
            Return False
        End Try

        If count > 0 Then
            Try
                cmdHotcodeDelete.Parameters("HOTCODE").Value = dr("ID_CODE")
                cmdHotcodeDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete hotcode error=" & ex.Message)
                Return False
            End Try
        End If

        Return True
    End Function
    ''' <summary>
    ''' Here the find value is ID_Code as it stands, not upper-cased. False comes only from a thrown
    ''' find or delete.
    ''' </summary>
    Public Function Process_Currency_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer

        cmdCurrencyFind.Parameters("Currency").Value = dr("ID_Code")

        Try
            count = cmdCurrencyFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for currency error=" & ex.Message)
            Return False
        End Try

        If count > 0 Then
            Try
                cmdCurrencyDelete.Parameters("Currency").Value = dr("ID_CODE")
                cmdCurrencyDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete currency error=" & ex.Message)
                Return False
            End Try
        End If

        Return True
    End Function
    ''' <summary>
    ''' Same single-attempt pattern as the currency delete, keyed on ID_Code for both commands.
    ''' </summary>
    Public Function Process_CommName_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer

        cmdCommNameFind.Parameters("Comm_Name").Value = dr("ID_Code")

        Try
            count = cmdCommNameFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for comm name error=" & ex.Message)
            Return False
        End Try

        If count > 0 Then
            Try
                cmdCommNameDelete.Parameters("Comm_Name").Value = dr("ID_Code")
                cmdCommNameDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete comm name error=" & ex.Message)
                Return False
            End Try
        End If

        Return True
    End Function
    ''' <summary>
    ''' Keyed on CUNIQUEID for find and delete; a zero count returns True with nothing deleted.
    ''' </summary>
    Public Function Process_Loyalty_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer

        cmdLoyaltyFind.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")

        Try
            count = cmdLoyaltyFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for loyalty error=" & ex.Message)
            Return False
        End Try

        If count > 0 Then
            Try
                cmdLoyaltyDelete.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")
                cmdLoyaltyDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete loyalty error=" & ex.Message)
                Return False
            End Try
        End If

        Return True
    End Function
    ''' <summary>
    ''' Same shape as the loyalty delete, using the VAT shift commands and CUNIQUEID.
    ''' </summary>
    Public Function Process_VATShift_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer

        cmdVATShiftFind.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")

        Try
            count = cmdVATShiftFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for VAT Shift error=" & ex.Message)
            Return False
        End Try

        If count > 0 Then
            Try
                cmdVATShiftDelete.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")
                cmdVATShiftDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete VAT Shift error=" & ex.Message)
                Return False
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True when the live feed folder exists and holds any .dbf file. This is wider than
    ''' the IS*.dbf pattern Process_Sales reads, so other .dbf files alone also give True.
    ''' </summary>
    Public Function Sales_Waiting() As Boolean
        If Not Directory.Exists("C:\Touch\Beltarix\Livefeed") Then
            Return False
        End If
        Dim di As DirectoryInfo = New DirectoryInfo("C:\Touch\Beltarix\Livefeed")
        Dim fi() As FileInfo = di.GetFiles("*.dbf")
        If fi.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Handles each listed file in turn, importing it only once its till is identified. A failed
    ''' import is moved, reported by mail and its partial rows dropped by reloading the local copy.
    ''' A save or push failure ends the whole run, leaving the remaining files for a later call.
    ''' </summary>
    Public Sub Process_Sales()
        Dim fi() As FileInfo
        Dim file As FileInfo

        Beltarix.bHasFailed = False

        Failed_Files = New Collection
        Completed_Files = New Collection

        '*
        '* Work out the sales files that need to be processed
        '*

        Dim di As DirectoryInfo = New DirectoryInfo("C:\Touch\Beltarix\LIVEFEED")
        ' The file list is taken before the local copy is loaded; if loading fails, nothing is
        ' processed.
        fi = di.GetFiles("IS*.dbf")
        If Not GlobalData.Load_LocalCopy() Then
            Exit Sub
        End If

        '*
        '* Read the MSMFOLDER.ini file
        '*
        IniFile.Get_Msm_Folder()

        Beltarix.bHasFailed = False
        For Each file In fi
            ' Mid is 1-based, so the till is identified from the 7 characters starting at the 4th;
            ' for a name such as ISx1234567.dbf that is 1234567.
            If Identify_Till(Mid(file.Name, 4, 7)) Then
                If Import_Sales_File(file.Name) Then
                    Try
                        ' Saved before the file is moved, so if saving fails the run stops with
                        ' this file still in the live feed folder and its records not pushed.
                        GlobalData.LocalCopy.WriteXml(GlobalData.GlobalDataPath & "\" & "LocalDataStore.xml")
                    Catch ex As Exception
                        Log.Write_Log("Failed to save local data: " & ex.Message)
                        Exit Sub
                    End Try
                    Completed_Files.Add(file.Name)
                    Perform_File_Moves()

                    Failed_Files = New Collection
                    Completed_Files = New Collection

                    ' A push failure stops the run after this file has already been moved; files
                    ' later in the list wait for the next run.
                    If Not Beltarix.Push_Sales_Records() Then
                        Exit Sub
                    End If
                    ' This method clears bHasFailed only before the loop, not per file.
                    Email.Send_Mail(file.Name, Not Beltarix.bHasFailed)
                Else
                    Failed_Files.Add(file.Name)
                    '* Perform file moves
                    Perform_File_Moves()
                    Failed_Files = New Collection
                    Completed_Files = New Collection
                    Email.Send_Mail(file.Name, False)

                    ' Reloading throws away the rows the failed import had already put into the
                    ' local copy, so the next file starts from the saved state.
                    If Not GlobalData.Load_LocalCopy() Then
                        Exit Sub
                    End If
                End If
            Else
                ' An unknown till gets no import, no mail and no reload, only the move to the
                ' failed list.
                Log.Write_Log("Unidentified POS (" & file.Name & ")")
                Failed_Files.Add(file.Name)
                '* Perform file moves
                Perform_File_Moves()
                Failed_Files = New Collection
                Completed_Files = New Collection
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads one IS*.dbf sales file from the live feed folder into GlobalData.LocalCopy, for the till
    ''' that Identify_Till has just matched (m_strBeltarixTillCode, BranchCode, TerminalCode). Every
    ''' line is kept whole in Touch_Allsales. A line with a PLU also becomes a PLU sales record; a line
    ''' without one gives, for each tender it carries, a transaction record and an operator record
    ''' whose item number is the tender number. Records the server already holds are skipped.
    ''' Returns False on the first failure, so that Process_Sales moves the file to Failed and reloads
    ''' the local copy, which drops the lines added so far.
    ''' </summary>
    Public Function Import_Sales_File(ByVal fileName As String) As Boolean
        Dim cnin As OleDbCommand
        Dim drin As OleDbDataReader
        Dim ok As Boolean = True
        Dim nLines As Integer = 0
        Dim salesDate As DateTime
        Dim useTi As Boolean
        Dim uniqueId As String, recordKey As String, transNo As String, operatorId As String
        Dim tender As Decimal

        ' Started once per file; each line read below calls KeepAlive.
        Call Log.Start_KeepAlive()
        Log.Write_Log("Importing sales file " & fileName)

        If Not Open_Connection_Sales() Then
            Return False
        End If

        ' The sales connection's Data Source is the live feed folder, so the file is read as the
        ' table named after it.
        cnin = New OleDbCommand("SELECT * FROM `" & Path.GetFileNameWithoutExtension(fileName) & "`", m_connSales)

        Try
            drin = cnin.ExecuteReader()
            ' The loop ends at the end of the file or at the first line that leaves ok False, so
            ' no later line is read after a failure.
            While ok AndAlso drin.Read()
                nLines += 1
                Log.KeepAlive()

                ' Every line is stored whole before it is split by kind. A failure here leaves
                ' through Exit While, skipping the log further down so the line is logged once.
                If Not Beltarix.Add_All_Sales_Record(m_strBeltarixTillCode, drin) Then
                    Log.Write_Log("Failed to store sales line " & nLines.ToString & " of " & fileName)
                    ok = False
                    Exit While
                End If

                ' DTLASTEDIT is the exact time of the line (Ti), while TIME holds only "HH:mm". A
                ' line without a TIME takes the exact time, as General/SalesDateMode makes every
                ' line do; a line without a DTLASTEDIT gives its DATE in its place.
                useTi = Trim("" & drin("TIME")) = ""
                ' When DTLASTEDIT is null, DATE fills both date arguments.
                salesDate = Make_Sales_Date(If(IsDBNull(drin("DTLASTEDIT")), CDate(drin("DATE")), CDate(drin("DTLASTEDIT"))), CDate(drin("DATE")), "" & drin("TIME"), useTi)
                uniqueId = Trim("" & drin("CUNIQUEID"))
                ' CLng gives the transaction number as whole-number text; a null TRANSNO throws
                ' and ends the import through the Catch below.
                transNo = CLng(drin("TRANSNO")).ToString
                operatorId = Trim("" & drin("OPERATOR"))

                If Trim("" & drin("PLU")) <> "" Then
                    recordKey = Make_RecordKey_Plu(uniqueId, salesDate)
                    ' Check_For_Duplicate gives the server's count for the key, or -1 when it cannot
                    ' be asked; a count above 0 means the line was sent before.
                    Select Case Beltarix.Check_For_Duplicate(1, recordKey)
                        ' -1 fails the line. A count above 0 matches no Case, so ok stays True and
                        ' the line is skipped as already sent.
                        Case -1
                            ok = False
                        Case 0
                            ok = Beltarix.Add_Sales_Record(m_strBeltarixTillCode, salesDate, Trim("" & drin("PLU")), drin("QTY"), drin("TOTALPRICE"),
                                                           Trim("" & drin("DESC")), drin("VATCODE").ToString, drin("REFDREASON"), drin("DISCAMOUNT"), drin("DISCREASON"),
                                                           drin("MIXAMOUNT"), drin("MIXMATCH"), Trim("" & drin("SERIALNUM")), Trim("" & drin("CMMATCHID")), Trim("" & drin("FREETEXT3")),
                                                           operatorId, recordKey, transNo, drin("NVOREASON"))
                    End Select
                Else
                    ' Columns TENDER1 to TENDER12 are read. Only non-zero amounts, negative ones
                    ' included, make records, each keyed by its tender number; a null tender
                    ' throws.
                    For nTender As Integer = 1 To 12
                        tender = drin("TENDER" & nTender.ToString)
                        If tender <> 0 Then
                            recordKey = Make_RecordKey_TranOp(uniqueId, salesDate, nTender)
                            ' The transaction and operator records share one key but are checked
                            ' separately, so one can be added while the other is skipped as a
                            ' duplicate.
                            Select Case Beltarix.Check_For_Duplicate(2, recordKey)
                                Case -1
                                    ok = False
                                Case 0
                                    ok = Beltarix.Add_Transaction_Record(m_strBeltarixTillCode, salesDate, nTender, 1, tender, recordKey, transNo)
                            End Select
                            ' A failed transaction check or add stops before the operator record
                            ' for the same tender and leaves the remaining tenders unread.
                            If Not ok Then Exit For
                            Select Case Beltarix.Check_For_Duplicate(0, recordKey)
                                Case -1
                                    ok = False
                                Case 0
                                    ok = Beltarix.Add_Operator_Record(m_strBeltarixTillCode, salesDate, nTender, 1, tender, operatorId, recordKey, transNo)
                            End Select
                            If Not ok Then Exit For
                        End If
                    Next
                End If

                ' Reached for failures from the PLU or tender branches; the While test then ends
                ' the loop.
                If Not ok Then
                    Log.Write_Log("Failed to import sales line " & nLines.ToString & " of " & fileName)
                End If
            End While
            drin.Close()
        Catch ex As Exception
            ' Any exception, including a null in a converted column, ends the import with False
            ' after closing the connection.
            Close_Connection_Sales()
            Log.Write_Log("Unable to read sales file " & fileName & " error=" & ex.Message)
            Return False
        End Try
        Close_Connection_Sales()

        ' A failed line leaves the rows of earlier lines in the local copy; Process_Sales drops
        ' them by reloading it.
        If Not ok Then
            Return False
        End If

        Log.Write_Log("Imported sales file " & fileName & " (" & nLines.ToString & " lines)")
        Return True
    End Function

End Module
