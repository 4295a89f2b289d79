' Moves till sales held in a local XML store into the SQL Server database, and retries PLU sales
' the server rejected earlier. Push_Sales_Records loads the store and sends the PLU, transaction,
' clerk and all-sales tables in that order. Each row that is sent is deleted and the XML file is
' rewritten at once, so the saved store shows how far the push got. PLU rows the server rejects
' are parked in a failed table, and Push_Failed_Records inserts them later once their barcode
' exists. Check_Customers copies missing customers, cards and addresses from the OleDb Touch
' connection to the server. All server work shares m_Conn: Check_For_Duplicate and
' Check_Barcode_Exists open and close it themselves, while Check_Barcode_Exists_Failed,
' Does_Item_Exist and Add_Customer_Card expect the caller to have opened it.
Imports System.Xml


Partial Module Beltarix

    ''' <summary>
    ''' Its select text is replaced on every Push_Failed_Records call with the text returned by
    ''' Failed_Tills().
    ''' </summary>
    Private daFailedRecords As SqlClient.SqlDataAdapter
    Private cmdFailedDelete As SqlClient.SqlCommand
    Private cmdCheckBarcode As SqlClient.SqlCommand
    ''' <summary>
    ''' A new table is made on each Push_Failed_Records call, so rows from an earlier run are not
    ''' kept.
    ''' </summary>
    Private dtFailed As DataTable
    ''' <summary>
    ''' Job types whose duplicate CES_SYNC rows Remove_Duplicate_Jobs purges.
    ''' </summary>
    Private JOBNAMES() As String

    ''' <summary>
    ''' Returns False at the first row that cannot be sent or saved, and the rest stay in the store
    ''' for the next run; rows already sent stay deleted.
    ''' </summary>
    Function Push_Sales_Records() As Boolean


        If Load_LocalCopy() = False Then Return False

        Log.Write_Log("Posting sales to server")

        Dim SalesRow As DataRow
        ' One progress counter is shared by all four loops and logs a line every 1000 rows, so
        ' 2500 rows in total give two "Still Posting" lines.
        Dim count As Integer = 1000
        Dim result, i As Integer

        'Push Plu Sales Records


        For i = LocalCopy.PluSalesInput.Rows.Count - 1 To 0 Step -1

            ' Walking from the last index down means a row removed by Delete cannot shift the
            ' indices still to be visited.
            SalesRow = LocalCopy.PluSalesInput.Rows(i)

            result = Push_Sales_Record(SalesRow("Till_Code"), SalesRow("SalesDate"), SalesRow("Plu"), SalesRow("Quantity"), SalesRow("Value"), SalesRow("Desc"), SalesRow("Vatcode"), SalesRow("RefundReason"), SalesRow("DiscountAmount"), SalesRow("DiscountReason"), SalesRow("MIXAMOUNT"), SalesRow("MIXMATCH"), SalesRow("SERIALNUMBER"), SalesRow("CMIXMATCHID"), SalesRow("FREETEXT3"), SalesRow("OPERATORID"), SalesRow("Recordkey"), SalesRow("TransactionNumber"), SalesRow("VoidReason"))
            ' Zero or more means the server took the row. -2 sends it to the failed table. Any
            ' other negative value leaves the row in place and the loop goes on, unlike the other
            ' three loops, which stop.
            If result > -1 Then

                SalesRow.Delete()

                Try

                    ' The whole store is rewritten after every row, so a crash between rows loses
                    ' no deletions.
                    LocalCopy.WriteXml(GlobalDataPath & "\LocalDataStore.xml")

                Catch ex As Exception

                    Log.Write_Log("Failed to update local data (PLU): " & ex.Message)
                    Log.Write_Log("Sales posting to server failed")

                    Return False

                End Try

            ElseIf result = -2 Then

                'Post to Failed

                If Post_To_Failed(SalesRow("Till_Code"), SalesRow("SalesDate"), SalesRow("Plu"), SalesRow("Quantity"), SalesRow("Value"), SalesRow("Desc"), SalesRow("Vatcode"), SalesRow("RefundReason"), SalesRow("DiscountAmount"), SalesRow("DiscountReason"), SalesRow("MIXAMOUNT"), SalesRow("MIXMATCH"), SalesRow("SERIALNUMBER"), SalesRow("CMIXMATCHID"), SalesRow("FREETEXT3"), SalesRow("OPERATORID"), SalesRow("Recordkey"), SalesRow("TransactionNumber"), SalesRow("VoidReason"), strFailedMessage) <> -1 Then

                    ' The row is removed only after the failed table holds it; if Post_To_Failed
                    ' returns -1, the whole push stops with the row kept.
                    SalesRow.Delete()

                    Try

                        LocalCopy.WriteXml(GlobalDataPath & "\LocalDataStore.xml")

                    Catch ex As Exception

                        Log.Write_Log("Failed to update local data (PLU): " & ex.Message)
                        Log.Write_Log("Sales posting to server failed")

                        Return False

                    End Try

                Else

                    Return False

                End If

            End If

            count = count - 1

            If count = 0 Then

                count = 1000

                Log.Write_Log("Still Posting sales to server")

            End If

        Next

        'Push Transaction Sales Records

        For i = LocalCopy.TransactionSalesInput.Rows.Count - 1 To 0 Step -1

            SalesRow = LocalCopy.TransactionSalesInput.Rows(i)

            ' Here, and in the clerk and all-sales loops, any -1 result aborts the whole push,
            ' leaving this row and all earlier-indexed rows for the next run.
            If Push_Transaction_Record(SalesRow("TillCode"), SalesRow("SalesDate"), SalesRow("SubItemNumber"), SalesRow("Quantity"), SalesRow("Value"), SalesRow("Recordkey"), SalesRow("TransactionNumber")) <> -1 Then

                SalesRow.Delete()

                Try

                    LocalCopy.WriteXml(GlobalDataPath & "\LocalDataStore.xml")

                Catch ex As Exception

                    Log.Write_Log("Failed to update local data (Trn): " & ex.Message)
                    Log.Write_Log("Sales posting to server failed")

                    Return False

                End Try

            Else

                Return False

            End If

            count = count - 1

            If count = 0 Then

                count = 1000

                Log.Write_Log("Still Posting sales to server")

            End If

        Next

        'Push Clerk Sales Records

        For i = LocalCopy.ClerkSalesInput.Rows.Count - 1 To 0 Step -1

            SalesRow = LocalCopy.ClerkSalesInput.Rows(i)

            ' Clerk rows also carry OperatorId; otherwise they are handled exactly like
            ' transaction rows.
            If Push_Operator_Record(SalesRow("TillCode"), SalesRow("SalesDate"), SalesRow("SubItemNumber"), SalesRow("Quantity"), SalesRow("Value"), SalesRow("OperatorId"), SalesRow("Recordkey"), SalesRow("TransactionNumber")) <> -1 Then

                SalesRow.Delete()

                Try

                    LocalCopy.WriteXml(GlobalDataPath & "\LocalDataStore.xml")

                Catch ex As Exception

                    Log.Write_Log("Failed to update local data (Clk): " & ex.Message)
                    Log.Write_Log("Sales posting to server failed")

                    Return False

                End Try

            Else

                Return False

            End If

            count = count - 1

            If count = 0 Then

                count = 1000

                Log.Write_Log("Still Posting sales to server")

            End If

        Next

        'Push Allsales

        For i = LocalCopy.Touch_Allsales.Rows.Count - 1 To 0 Step -1

            SalesRow = LocalCopy.Touch_Allsales.Rows(i)

            ' The whole row is passed, so the helper picks its own columns.
            If Push_All_Sales_Record(SalesRow) <> -1 Then

                SalesRow.Delete()

                Try

                    LocalCopy.WriteXml(GlobalDataPath & "\LocalDataStore.xml")

                Catch ex As Exception

                    Log.Write_Log("Failed to update local data (All): " & ex.Message)
                    Log.Write_Log("Sales posting to server failed")

                    Return False

                End Try

            Else

                Return False

            End If

            count = count - 1

            If count = 0 Then

                count = 1000

                Log.Write_Log("Still Posting sales to server")

            End If

        Next

        Log.Write_Log("Sales posting to server completed")

        ' Reached only when every row in all four tables was sent or parked, apart from PLU rows
        ' with results other than -2.
        Return True

    End Function

    ''' <summary>
    ''' With checkdate True, the run happens at most once per calendar day. The yyyyMMdd strings
    ''' sort like dates, so "20240102" &gt; "20240101", and the default "19000101" lets the first
    ''' run through. The new date is saved before any processing, so a run that fails still uses up
    ''' the day.
    ''' </summary>
    Public Sub Push_Failed_Records(ByVal checkdate As Boolean)

        Dim lastPush As String

        'Only process Failed once per day

        lastPush = cfgSettings.Read_Config_Value("FailedPlus/LastPush", "19000101")

        If checkdate Then

            If Format(Date.Now, "yyyyMMdd") > lastPush Then

                cfgSettings.Write_Config_Value("FailedPlus", "LastPush", Format(Date.Now, "yyyyMMdd"))
                cfgSettings.Save_Config_File()

            Else

                Exit Sub

            End If

        End If

        'Get Failed records

        dtFailed = New DataTable

        Dim count As Integer

        Try

            ' The query text comes from Failed_Tills() and is set again on each call before the
            ' fill.
            daFailedRecords.SelectCommand.CommandText = Failed_Tills()
            daFailedRecords.Fill(dtFailed)

        Catch ex As Exception

            Log.Write_Log("Failed to load Failed PLU data records")
            Log.Write_Log("Error: " & ex.Message)

            Return

        End Try

        Log.Write_Log("Processing previous failed PLU records")

        Try

            ' Opened once for the whole loop, because Check_Barcode_Exists_Failed and
            ' Does_Item_Exist run on this connection without opening it.
            m_Conn.Open()

        Catch ex As Exception

            Log.Write_Log("Failed to Open SQL Connection")
            Log.Write_Log("Message: " & ex.Message)

            Return

        End Try

        For count = 0 To dtFailed.Rows.Count - 1

            ' A row whose barcode is still unknown stays in the failed table, and bHasFailed is
            ' set for it.
            If Check_Barcode_Exists_Failed(dtFailed.Rows(count)("Plu")) Then

                ' cmdPluSalesInsert keeps its parameters between calls, so every value is
                ' overwritten here for each row.
                cmdPluSalesInsert.Parameters("@TillCode").Value = dtFailed.Rows(count)("Till_Code")
                cmdPluSalesInsert.Parameters("@Plu").Value = dtFailed.Rows(count)("Plu")
                cmdPluSalesInsert.Parameters("@SalesDate").Value = dtFailed.Rows(count)("SalesDate")
                cmdPluSalesInsert.Parameters("@Qty").Value = dtFailed.Rows(count)("Quantity")
                cmdPluSalesInsert.Parameters("@Val").Value = dtFailed.Rows(count)("Value")
                cmdPluSalesInsert.Parameters("@Desc").Value = dtFailed.Rows(count)("Desc")

                ' Additional columns to insert

                cmdPluSalesInsert.Parameters("@VatCode").Value = dtFailed.Rows(count)("VatCode")
                cmdPluSalesInsert.Parameters("@RefundReason").Value = dtFailed.Rows(count)("RefundReason")
                cmdPluSalesInsert.Parameters("@DiscountAmount").Value = dtFailed.Rows(count)("DiscountAmount")
                cmdPluSalesInsert.Parameters("@DiscountReason").Value = dtFailed.Rows(count)("DiscountReason")
                cmdPluSalesInsert.Parameters("@MixAmount").Value = dtFailed.Rows(count)("MixAmount")
                cmdPluSalesInsert.Parameters("@MixMatch").Value = dtFailed.Rows(count)("MixMatch")
                cmdPluSalesInsert.Parameters("@SerialNumber").Value = dtFailed.Rows(count)("SerialNumber")
                cmdPluSalesInsert.Parameters("@CMIXMATCHID").Value = dtFailed.Rows(count)("CMIXMATCHID")
                cmdPluSalesInsert.Parameters("@FREETEXT3").Value = dtFailed.Rows(count)("FreeText3")
                cmdPluSalesInsert.Parameters("@OPERATORID").Value = dtFailed.Rows(count)("OperatorID")
                cmdPluSalesInsert.Parameters("@RecordKey").Value = dtFailed.Rows(count)("RecordKey")
                cmdPluSalesInsert.Parameters("@TransactionNumber").Value = dtFailed.Rows(count)("TransactionNumber")
                cmdPluSalesInsert.Parameters("@VoidReason").Value = dtFailed.Rows(count)("VoidReason")


                Try

                    ' A record already on the server from an earlier run is not inserted again.
                    If Not Does_Item_Exist("SELECT COUNT(*) FROM Touch_Plu_Sales_Input_V4 WHERE RecordKey=@p0", dtFailed.Rows(count)("RecordKey")) Then

                        cmdPluSalesInsert.ExecuteScalar()

                    End If

                    ' The failed row is deleted whether it was inserted now or was already on the
                    ' server. Does_Item_Exist returns False on a query error, so in that case an
                    ' insert is tried.
                    cmdFailedDelete.Parameters("@RecordKey").Value = dtFailed.Rows(count)("RecordKey")
                    cmdFailedDelete.ExecuteNonQuery()

                Catch ex As Exception

                    ' Only this error ends the run. Any other exception skips the row, leaving it
                    ' in the failed store, and the loop carries on.
                    If ex.Message.StartsWith("Cannot insert the value NULL into column 'CUNIQUEID'") Then

                        bHasFailed = True
                        m_Conn.Close()
                        Log.Write_Log("Failed to process failed PLU records")

                        Return

                    End If

                End Try

            Else

                'Entry is still invalid

                bHasFailed = True

            End If

        Next

        ' Closed here after the loop; the early return above closes the connection itself.
        m_Conn.Close()

        Log.Write_Log("Processed failed PLU records")

    End Sub

    ''' <summary>
    ''' Mode 0 checks operator sales, 1 checks PLU sales and any other value checks transaction
    ''' sales. Returns the number of rows with that RecordKey, or -1 if the open or the query fails.
    ''' A Nothing key is sent as an empty string. It opens and closes m_Conn itself.
    ''' </summary>
    Public Function Check_For_Duplicate(ByVal Mode As Integer, ByVal RecordKey As String) As Integer

        Dim cmdKey As SqlClient.SqlCommand
        Dim Result As Integer

        Select Case Mode

            Case 0

                cmdKey = New SqlClient.SqlCommand("SELECT COUNT(*) FROM Touch_Operator_Sales_Input_V3 WHERE RecordKey=@RecordKey", m_Conn)

            Case 1

                cmdKey = New SqlClient.SqlCommand("SELECT COUNT(*) FROM Touch_Plu_Sales_Input_V4 WHERE RecordKey=@RecordKey", m_Conn)

            Case Else

                cmdKey = New SqlClient.SqlCommand("SELECT COUNT(*) FROM Touch_Transaction_Sales_Input_V3 WHERE RecordKey=@RecordKey", m_Conn)

        End Select

        cmdKey.Parameters.AddWithValue("@RecordKey", If(RecordKey, ""))

        Try

            m_Conn.Open()

        Catch ex As Exception

            m_Conn.Close()

            Return -1

        End Try

        Try

            ' The scalar COUNT result is converted to Integer on assignment.
            Result = cmdKey.ExecuteScalar()

        Catch ex As Exception

            m_Conn.Close()

            Return -1

        End Try

        m_Conn.Close()

        Return Result

    End Function

    ''' <summary>
    ''' True only when the count is exactly 1, so 0, 2 or more, or any error all give False. It
    ''' opens and closes m_Conn itself.
    ''' </summary>
    Public Function Check_Barcode_Exists(ByVal Barcode As String) As Boolean

        cmdCheckBarcode.Parameters("@Barcode").Value = Barcode

        Dim result As Integer

        Try

            m_Conn.Open()

        Catch ex As Exception

            m_Conn.Close()

            Return False

        End Try

        Try

            result = cmdCheckBarcode.ExecuteScalar()

        Catch ex As Exception

            m_Conn.Close()

            Return False

        End Try

        m_Conn.Close()

        Return IIf(result = 1, True, False)

    End Function

    ''' <summary>
    ''' Same test as Check_Barcode_Exists, but it runs on the already open m_Conn and leaves it
    ''' open; an error gives False.
    ''' </summary>
    Public Function Check_Barcode_Exists_Failed(ByVal Barcode As String) As Boolean

        cmdCheckBarcode.Parameters("@Barcode").Value = Barcode

        Dim result As Integer

        Try

            result = cmdCheckBarcode.ExecuteScalar()

        Catch ex As Exception

            Return False

        End Try

        Return IIf(result = 1, True, False)

    End Function

    ''' <summary>
    ''' For each job type, the first matching CES_SYNC row is kept and every later one is purged. A
    ''' row is deleted only when Purge_Job reports success, and AcceptChanges then commits those
    ''' deletions in the DataSet.
    ''' </summary>
    Private Sub Remove_Duplicate_Jobs()

        Dim i, k As Integer
        Dim jobs() As DataRow

        For i = 0 To JOBNAMES.Length - 1

            jobs = m_ds.Tables("CES_SYNC").Select("Job_Type='" & JOBNAMES(i) & "'")

            If jobs.Length > 1 Then

                For k = 1 To jobs.Length - 1

                    If Purge_Job(jobs(k)("Job_Id")) Then

                        jobs(k).Delete()

                    End If

                Next

            End If

        Next

        m_ds.Tables("CES_SYNC").AcceptChanges()

    End Sub

    ''' <summary>
    ''' Loads the three tables through the OleDb Touch connection (backtick-quoted names). A load
    ''' failure or a failure to open m_Conn returns silently with nothing copied.
    ''' </summary>
    Public Sub Check_Customers()

        Dim bNewCustomer As Boolean = False
        Dim ds As New DataSet
        Dim da As OleDb.OleDbDataAdapter

        Try

            da = New OleDb.OleDbDataAdapter("SELECT * from `Customer`", Touch.m_conn)
            da.Fill(ds, "CUSTOMER")
            da = New OleDb.OleDbDataAdapter("SELECT *  from `CustomerAddresses`", Touch.m_conn)
            da.Fill(ds, "CUSTOMERADDRESSES")
            da = New OleDb.OleDbDataAdapter("SELECT * from `CustomerCards`", Touch.m_conn)
            da.Fill(ds, "CUSTOMERCARDS")

        Catch ex As Exception

            Return

        End Try

        Try

            m_Conn.Open()

        Catch ex As Exception

            Return

        End Try

        Dim dr As DataRow

        For Each dr In ds.Tables("CUSTOMER").Rows

            ' Rows with a blank or whitespace-only CUNIQUEID are skipped.
            If dr("CUNIQUEID").Trim > "" Then

                If Not Does_Item_Exist("SELECT COUNT(*) FROM  Touch_Customer WHERE CUNIQUEID=@p0", dr("CUNIQUEID")) Then

                    ' Any failed insert closes the connection and ends the whole sync, so later
                    ' cards and addresses are not copied.
                    If Not Add_Customer(dr) Then

                        Log.Write_Log("Failed to add new Customer to database")

                        m_Conn.Close()

                        Exit Sub

                    Else

                        bNewCustomer = True

                    End If

                End If

            End If

        Next

        For Each dr In ds.Tables("CUSTOMERCARDS").Rows

            If dr("CUNIQUEID").Trim > "" Then

                ' Cards and addresses are matched on both their own CUNIQUEID and the owning
                ' customer id in CCUSTID.
                If Not Does_Item_Exist("SELECT COUNT(*) FROM  Touch_Customer_Card WHERE CUNIQUEID=@p0 AND CUSTOMERCUNIQUEID=@p1", dr("CUNIQUEID"), dr("CCUSTID")) Then

                    If Not Add_Customer_Card(dr) Then

                        Log.Write_Log("Failed to add new Customer Card to database")

                        m_Conn.Close()

                        Exit Sub

                    Else

                        bNewCustomer = True

                    End If

                End If

            End If

        Next

        For Each dr In ds.Tables("CUSTOMERADDRESSES").Rows

            If dr("CUNIQUEID").Trim > "" Then

                If Not Does_Item_Exist("SELECT COUNT(*) FROM  Touch_Customer_Address WHERE CUNIQUEID=@p0 AND CUSTOMERCUNIQUEID=@p1", dr("CUNIQUEID"), dr("CCUSTID")) Then

                    If Not Add_Customer_Address(dr) Then

                        Log.Write_Log("Failed to add new Customer Address to database")

                        m_Conn.Close()

                        Exit Sub

                    Else

                        bNewCustomer = True

                    End If

                End If

            End If

        Next

        'Do customer sync

        Try

            ' Customer_Sync runs only when at least one new row was added. The Touch/TillId
            ' setting must parse as a Guid, and Finally still closes the connection if it does
            ' not.
            If bNewCustomer Then

                Customer_Sync(New Guid(cfgSettings.Read_Config_Value("Touch/TillId", "")))

            End If

        Finally

            m_Conn.Close()

        End Try


    End Sub

    Private Function Does_Item_Exist(ByVal query As String, ByVal ParamArray values() As Object) As Boolean

        Dim cmdCheck As New SqlClient.SqlCommand(query, m_Conn)
        Dim iresult As Integer

        For p As Integer = 0 To values.Length - 1

            cmdCheck.Parameters.AddWithValue("@p" & p, values(p))

        Next

        Try

            iresult = cmdCheck.ExecuteScalar()

        Catch ex As Exception

            Return False

        End Try

        If iresult > 0 Then

            Return True

        Else

            Return False

        End If

    End Function

    ' EX2016144 the parameters in customer/customercard/customeraddress are created just once,
    ' not each time the function is run, set the values of the fields here
    Private Function Add_Customer_Card(ByVal dr As DataRow) As Boolean

        ' CPHOTO is always sent as an empty string. The scalar result is ignored; a failure is
        ' logged and returns False, which stops Check_Customers.
        cmdCustomerCardInsert.Parameters("@CUNIQUEID").Value = dr("CUNIQUEID")
        cmdCustomerCardInsert.Parameters("@CUSTOMERCUNIQUEID").Value = dr("CCUSTID")
        cmdCustomerCardInsert.Parameters("@CNUMBER").Value = dr("CNUMBER")
        cmdCustomerCardInsert.Parameters("@CNAME").Value = dr("CNAME")
        cmdCustomerCardInsert.Parameters("@CPHOTO").Value = ""

        Try

            cmdCustomerCardInsert.ExecuteScalar()

        Catch ex As Exception

            Log.Write_Log("Failed to Add Customer Card record")
            Log.Write_Log("Message: " & ex.Message)

            Return False

        End Try

        Return True

    End Function

End Module
