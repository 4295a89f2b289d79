Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.VisualBasic
Imports Newtonsoft.Json

Partial Module Touch

    Dim Failed_Files As Collection
    Dim Completed_Files As Collection

    ''' <summary>
    ''' Returns True when no row matches, so nothing to delete counts as success. The find checks
    ''' column id in upper case, while the delete is keyed on id_code as stored.
    ''' </summary>
    Public Function Process_CustomerSearch_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer
        Dim intRetries As Integer

        Dim pm As OleDbParameter

        pm = cmdCustomerSearchFind.Parameters("id")
        pm.Value = UCase(dr("id"))

        ' Up to 20 delete attempts in all; after the 20th failure the error is logged and False
        ' returned.
        intRetries = 20

        Try
            ' A DBNull result fails the Integer conversion inside this Try and returns False.
            count = cmdCustomerSearchFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for cust search error=" & ex.Message)
            Return False
        End Try

        ' count is not re-read between attempts. GoTo Retry jumps past Exit While, so the loop
        ' runs again while count stays above zero. A single successful delete leaves the loop.
        While count > 0
            Try
                cmdCustomerSearchDelete.Parameters("id").Value = dr("id_code")
                cmdCustomerSearchDelete.ExecuteScalar()
            Catch ex As Exception
                ' DoEvents keeps the tray form responsive between retries.
                Application.DoEvents()
                intRetries = intRetries - 1
                If intRetries <= 0 Then
                    Log.Write_Log("Failed to delete cust search error=" & ex.Message)
                    Return False
                Else
                    GoTo Retry
                End If
            End Try
            Exit While
Retry:
        End While
        Return True
    End Function
    ''' <summary>
    ''' One attempt only; no retry loop as in the customer search delete.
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

        ' Stock rows for the location go first. If that delete fails, the location row is left in
        ' place.
        If count > 0 Then
            Try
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
    Public Function Process_Hotcode_Delete(ByVal dr As DataRow) As Boolean
        Dim count As Integer

        Dim pm As OleDbParameter

        ' The find matches the upper-cased code, but the delete below uses ID_CODE as stored.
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
    ''' Currency, comm name, loyalty and VAT shift deletes pass the value unchanged to both find and
    ''' delete. Like the others, they return True when nothing matches.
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

    Public Function Sales_Waiting() As Boolean
        If Not Directory.Exists("C:\Touch\Beltarix\Livefeed") Then
            Return False
        End If
        Dim di As DirectoryInfo = New DirectoryInfo("C:\Touch\Beltarix\Livefeed")
        ' Any .dbf file makes this True, but Process_Sales only picks up IS*.dbf. Other .dbf files
        ' report sales waiting without ever being processed.
        Dim fi() As FileInfo = di.GetFiles("*.dbf")
        If fi.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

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
        ' GetFiles throws if the folder is missing; Sales_Waiting is the check for that.
        fi = di.GetFiles("IS*.dbf")
        ' If the local copy cannot be loaded, no file is touched and all stay in the folder for
        ' the next run.
        If Not GlobalData.Load_LocalCopy() Then
            Exit Sub
        End If

        '*
        '* Read the MSMFOLDER.ini file
        '*
        IniFile.Get_Msm_Folder()

        Beltarix.bHasFailed = False
        For Each file In fi
            ' Mid is 1-based, so this takes characters 4 to 10, e.g. "ISx1234567.dbf" gives
            ' "1234567".
            If Identify_Till(Mid(file.Name, 4, 7)) Then
                If Import_Sales_File(file.Name) Then
                    Try
                        ' The local copy is saved before the file is moved. If the save fails, the
                        ' file stays in the live feed and the run stops.
                        GlobalData.LocalCopy.WriteXml(GlobalData.GlobalDataPath & "\" & "LocalDataStore.xml")
                    Catch ex As Exception
                        Log.Write_Log("Failed to save local data: " & ex.Message)
                        Exit Sub
                    End Try
                    Completed_Files.Add(file.Name)
                    ' The collections are reset after every move, so each Perform_File_Moves call
                    ' handles exactly one file.
                    Perform_File_Moves()

                    Failed_Files = New Collection
                    Completed_Files = New Collection

                    ' Pushing happens after the file has already been moved to completed. A push
                    ' failure stops the run and leaves the remaining files in the folder.
                    If Not Beltarix.Push_Sales_Records() Then
                        Exit Sub
                    End If
                Else
                    Failed_Files.Add(file.Name)
                    '* Perform file moves
                    Perform_File_Moves()
                    Failed_Files = New Collection
                    Completed_Files = New Collection

                    ' The next save writes whatever the local copy holds, so it starts from a
                    ' fresh load rather than the state this failed import left.
                    If Not GlobalData.Load_LocalCopy() Then
                        Exit Sub
                    End If
                End If
            Else
                ' No import ran for an unidentified till, so the local copy is not reloaded here.
                Log.Write_Log("Unidentified POS (" & file.Name & ")")
                Failed_Files.Add(file.Name)
                '* Perform file moves
                Perform_File_Moves()
                Failed_Files = New Collection
                Completed_Files = New Collection
            End If
        Next
    End Sub

End Module
