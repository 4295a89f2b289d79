' Refreshes till setting data by reading Touch_ tables from SQL Server into DataSets and passing
' each row, with a 1-based row number, to a per-record handler; it also records PLU sales through
' a prepared insert command. Every job builds a SqlDataAdapter on m_ConnectionString, fills, logs
' the row count, sometimes purges existing target records, then loops with KeepAlive between rows.
' A job returns False once a fill throws or a handler or purge returns False. It returns True
' otherwise, even when a row-count check skips the table. The receipt, chalkboard and charge sheet
' jobs are limited to one till by joining Till_ECR on a TillId.
Imports System.Data.SqlClient
Imports System.Management
Imports Microsoft.Win32
Imports System.Reflection
Imports Newtonsoft.Json

Partial Module Beltarix

#Region "Constants"

    ''' <summary>
    ''' Push_Sales_Record looks up each of its parameters by name, so this command must already hold
    ''' every one of them before the first call. It runs between an Open and a Close of m_Conn on
    ''' each call.
    ''' </summary>
    Dim cmdPluSalesInsert As SqlCommand

    ''' <summary>
    ''' Set only when an insert fails on a NULL CUNIQUEID; other failures leave the previous message
    ''' in place. It starts empty, because Post_To_Failed sends it as a parameter and SqlClient
    ''' refuses a parameter whose value is Nothing.
    ''' </summary>
    Dim strFailedMessage As String = ""
#End Region

#Region "Process details"

    ''' <summary>
    ''' Loads commission rates and then commission names, two separate phases that each start their
    ''' row number at 1. The names phase runs only if the rates phase did not return False. A
    ''' failure in either phase returns False at once.
    ''' </summary>
    Private Function Process_Commission_Job() As Boolean
        Dim sqldacommission As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the Commission Rate records
        sqldacommission = New SqlDataAdapter("SELECT * FROM Touch_COMMRATE", m_ConnectionString)
        ' The read timeout comes from the Timeouts/ReadCommand setting, with 300 passed alongside
        ' it; every job in this module reads the same key this way.
        sqldacommission.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldacommission.Fill(sqlds, "Touch_CommRate")

            Write_Log("loaded Commission Rate (" + sqlds.Tables("Touch_CommRate").Rows.Count.ToString + ") records")
            ' Process Commission Rate table
            If (sqlds.Tables("Touch_CommRate").Rows.Count = 10) Then
                For Each sqlrowl As DataRow In sqlds.Tables("Touch_CommRate").Rows
                    ' The first handler that returns False ends the whole job, so the records
                    ' after it in this table, and the entire names phase, are not processed.
                    If Not Process_CommRate_Record(sqlrowl, rowcount) Then
                        Return False
                    End If
                    KeepAlive()
                    rowcount += 1
                Next
            End If
        Catch Ex As Exception
            Write_Log("Failed to load Commission Rate records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try


        ' Numbering restarts, so the first name row is passed as 1 and not as 11.
        rowcount = 1

        ' Get the Commission Name records
        sqldacommission = New SqlDataAdapter("SELECT * FROM Touch_COMMNAME", m_ConnectionString)
        sqldacommission.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldacommission.Fill(sqlds, "Touch_CommName")

            Write_Log("loaded Commission Name (" + sqlds.Tables("Touch_CommName").Rows.Count.ToString + ") records")
            ' Process Commission Name table
            If (sqlds.Tables("Touch_CommName").Rows.Count > 0) Then
                For Each sqlrowl As DataRow In sqlds.Tables("Touch_CommName").Rows
                    If Not Process_CommName_Record(sqlrowl, rowcount) Then
                        Return False
                    End If
                    KeepAlive()
                    rowcount += 1
                Next
            End If
        Catch Ex As Exception
            Write_Log("Failed to load Commission Name records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        sqlds.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Passes every loyalty point profile row to Process_Loyalty_Job's handler in the order the
    ''' query returns them. An empty table gives True.
    ''' </summary>
    Private Function Process_Loyalty_Job() As Boolean
        Dim sqldaloyalty As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the Loyalty Profile records
        sqldaloyalty = New SqlDataAdapter("SELECT * FROM Touch_LoyaltyPointProfiles", m_ConnectionString)
        sqldaloyalty.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldaloyalty.Fill(sqlds, "Touch_LoyaltyPointProfiles")

            Write_Log("loaded Loyalty Profile (" + sqlds.Tables("Touch_LoyaltyPointProfiles").Rows.Count.ToString + ") records")
            ' Process Loyalty Profile table
            If (sqlds.Tables("Touch_LoyaltyPointProfiles").Rows.Count > 0) Then
                For Each sqlrowl As DataRow In sqlds.Tables("Touch_LoyaltyPointProfiles").Rows
                    If Not Process_Loyalty_Record(sqlrowl, rowcount) Then
                        Return False
                    End If
                    KeepAlive()
                    rowcount += 1
                Next
            End If
        Catch Ex As Exception
            Write_Log("Failed to load Loyalty Profile records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        sqlds.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Same single-table pattern for hotcodes. There is no fixed row count and no purge before the
    ''' handlers run.
    ''' </summary>
    Private Function Process_Hotcode_Job() As Boolean
        Dim sqldahotcode As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the Hotcode records
        sqldahotcode = New SqlDataAdapter("SELECT * FROM Touch_Hotcode", m_ConnectionString)
        sqldahotcode.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldahotcode.Fill(sqlds, "Touch_Hotcode")

            Write_Log("loaded Hotcode (" + sqlds.Tables("Touch_Hotcode").Rows.Count.ToString + ") records")
            ' Process Hotcode table
            If (sqlds.Tables("Touch_Hotcode").Rows.Count > 0) Then
                For Each sqlrowh As DataRow In sqlds.Tables("Touch_Hotcode").Rows
                    If Not Process_Hotcode_Record(sqlrowh, rowcount) Then
                        Return False
                    End If
                    KeepAlive()
                    rowcount += 1
                Next
            End If
        Catch Ex As Exception
            Write_Log("Failed to load Hotcode records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        sqlds.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Loads customer display lines; they are handled only when the table holds exactly 8 rows.
    ''' </summary>
    Private Function Process_Display_Job() As Boolean
        Dim sqldadisplay As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the display records
        sqldadisplay = New SqlDataAdapter("SELECT * FROM Touch_CustDisp", m_ConnectionString)
        sqldadisplay.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldadisplay.Fill(sqlds, "Touch_CustDisp")

            Write_Log("loaded Customer Display (" + sqlds.Tables("Touch_CustDisp").Rows.Count.ToString + ") records")
            ' Process Customer Display table
            If (sqlds.Tables("Touch_CustDisp").Rows.Count = 8) Then
                For Each sqlrowt As DataRow In sqlds.Tables("Touch_CustDisp").Rows
                    If Not Process_Display_Record(sqlrowt, rowcount) Then
                        Return False
                    End If
                    KeepAlive()
                    rowcount += 1
                Next
            End If
        Catch Ex As Exception
            Write_Log("Failed to load Customer Display records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Loads the receipt setting rows that belong to the given till. Because of the join with
    ''' Till_ECR, rows from other tills never reach the handler.
    ''' </summary>
    Private Function Process_Receipt_Job(ByVal TillId As Guid) As Boolean
        Dim sqldareceipt As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the receipt records
        sqldareceipt = New SqlDataAdapter("SELECT * FROM Touch_Receipt INNER JOIN Till_ECR ON Till_ECR.PrintMessageLink_TillIdx=Touch_Receipt.TillIdx WHERE Till_Ecr.TillIdx='" & TillId.ToString & "'", m_ConnectionString)
        sqldareceipt.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldareceipt.Fill(sqlds, "Touch_Receipt")

            Write_Log("loaded Receipt Setting (" + sqlds.Tables("Touch_Receipt").Rows.Count.ToString + ") records")
            ' Process Receipt table
            If (sqlds.Tables("Touch_Receipt").Rows.Count = 10) Then
                For Each sqlrowt As DataRow In sqlds.Tables("Touch_Receipt").Rows
                    If Not Process_Receipt_Record(sqlrowt, rowcount) Then
                        Return False
                    End If
                    KeepAlive()
                    rowcount += 1
                Next
            End If
        Catch Ex As Exception
            Write_Log("Failed to load Receipt Setting records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Loads the tender table and chooses a record handler by the configured tender version and the
    ''' columns that came back.
    ''' </summary>
    Private Function Process_Tender_Job() As Boolean
        Dim sqldatender As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the tender records
        sqldatender = New SqlDataAdapter("SELECT * FROM Touch_Tender", m_ConnectionString)
        sqldatender.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldatender.Fill(sqlds, "Touch_Tender")

            Write_Log("loaded Tender (" + sqlds.Tables("Touch_Tender").Rows.Count.ToString + ") records")
            ' Process Tender table
            If (sqlds.Tables("Touch_Tender").Rows.Count = 12) Then
                For Each sqlrowt As DataRow In sqlds.Tables("Touch_Tender").Rows
                    ' The version-9 handler is used only when nTouchTenderVersion is 9 and the
                    ' source table also has an Nbcolour column. Either condition missing falls
                    ' back to Process_Tender_Record.
                    Select Case nTouchTenderVersion
                        Case 9
                            ' The column check reads the table schema, so it gives the same answer
                            ' for every row of one run.
                            If sqlds.Tables("Touch_Tender").Columns.Contains("Nbcolour") Then
                                If Not Process_Tender_Record_V9(sqlrowt, rowcount) Then
                                    Return False
                                End If
                            Else
                                If Not Process_Tender_Record(sqlrowt, rowcount) Then
                                    Return False
                                End If
                            End If
                        Case Else
                            If Not Process_Tender_Record(sqlrowt, rowcount) Then
                                Return False
                            End If
                    End Select
                    KeepAlive()
                    rowcount += 1
                Next
            End If
        Catch Ex As Exception
            Write_Log("Failed to load Tender records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Loads the chalkboard row linked to the till through Till_ECR.CashierLink_TillIdx.
    ''' </summary>
    Private Function Process_Chalkboard_Job(ByVal TillId As Guid) As Boolean
        Dim sqldachalkboard As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the chalkboard records
        sqldachalkboard = New SqlDataAdapter("SELECT * FROM Touch_Chalkboard INNER JOIN Till_ECR ON Till_ECR.CashierLink_TillIdx=Touch_Chalkboard.TillIdx WHERE Till_Ecr.TillIdx='" & TillId.ToString & "'", m_ConnectionString)
        sqldachalkboard.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldachalkboard.Fill(sqlds, "Touch_Chalkboard")

            Write_Log("loaded Chalkboard (" + sqlds.Tables("Touch_Chalkboard").Rows.Count.ToString + ") records")
            ' Process chalkboard table
            If (sqlds.Tables("Touch_Chalkboard").Rows.Count = 1) Then
                For Each sqlrowc As DataRow In sqlds.Tables("Touch_Chalkboard").Rows
                    If Not Process_Chalkboard_Record(sqlrowc, rowcount) Then
                        Return False
                    End If
                    KeepAlive()
                    rowcount += 1
                Next
            End If
        Catch Ex As Exception
            Write_Log("Failed to load Chalkboard records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Replaces post sale records: it reads the source rows, purges the existing ones, then passes
    ''' every source row to the handler.
    ''' </summary>
    Private Function Process_Postsale_Job() As Boolean
        Dim sqldapostsale As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the postsale records
        sqldapostsale = New SqlDataAdapter("SELECT * FROM Touch_Postsale", m_ConnectionString)
        sqldapostsale.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldapostsale.Fill(sqlds, "Touch_Postsale")
            ' The log looks up "Touch_PostSale" while the table was filled as "Touch_Postsale".
            ' DataSet table lookup falls back to a case-insensitive match when only one table
            ' fits, so both names find the same table.
            Write_Log("loaded Post Sale (" + sqlds.Tables("Touch_PostSale").Rows.Count.ToString + ") records")

            ' The purge comes after a successful Fill, so a failed read returns False while the
            ' existing records are still in place. A handler failure after the purge leaves only
            ' the rows written so far.
            If Not Purge_Postsale_Records() Then
                Return False
            End If

            ' Process postsale table
            For Each sqlrowp As DataRow In sqlds.Tables("Touch_Postsale").Rows
                If Not Process_Postsale_Record(sqlrowp, rowcount) Then
                    Return False
                End If
                KeepAlive()
                rowcount += 1
            Next
        Catch Ex As Exception
            Write_Log("Failed to load Post Sale records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Runs three phases in a fixed order for one till: charges, charge sheet titles, then remote
    ''' records. Each phase joins Till_ECR on DisplayMessageLink_TillIdx, and a failure in any phase
    ''' returns False, so the later phases do not run.
    ''' </summary>
    Private Function Process_ChargeSheet_Job(ByVal TillId As Guid) As Boolean
        Dim sqldachargesheet As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the charge sheet records
        sqldachargesheet = New SqlDataAdapter("SELECT * FROM Touch_Charges  INNER JOIN Till_ECR ON Till_ECR.DisplayMessageLink_TillIdx=Touch_Charges.TillIdx WHERE Till_Ecr.TillIdx='" & TillId.ToString & "'", m_ConnectionString)
        sqldachargesheet.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldachargesheet.Fill(sqlds, "Touch_Charges")

            Write_Log("loaded Charge Sheets (" + sqlds.Tables("Touch_Charges").Rows.Count.ToString + ") records")
            ' Process charge sheet tables
            For Each sqlrowc As DataRow In sqlds.Tables("Touch_Charges").Rows
                If Not Process_ChargeSheet_Record(sqlrowc, rowcount) Then
                    Return False
                End If
                KeepAlive()
                rowcount += 1
            Next
        Catch Ex As Exception
            Write_Log("Failed to load Charge Sheet records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        ' Get the charge sheet titles - purge existing records first
        rowcount = 1
        ' This adapter replaces the earlier one, and the titles get a fresh DataSet and a row
        ' number that starts again at 1.
        sqldachargesheet = New SqlDataAdapter("SELECT * FROM Touch_ChargeSheetTitles INNER JOIN Till_ECR ON Till_ECR.DisplayMessageLink_TillIdx=Touch_ChargeSheetTitles.TillIdx WHERE Till_Ecr.TillIdx='" & TillId.ToString & "'", m_ConnectionString)
        sqldachargesheet.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldachargesheet.Fill(sqlds, "Touch_ChargeSheetTitles")
            Write_Log("loaded Charge Sheets Titles (" + sqlds.Tables("Touch_ChargeSheetTitles").Rows.Count.ToString + ") records")

            ' Titles are purged only after their fill succeeds, and before any title row is
            ' written.
            If Not Purge_ChargeSheetTitles_Records() Then
                Return False
            End If

            ' Process charge sheet titles tables
            For Each sqlrowc As DataRow In sqlds.Tables("Touch_ChargeSheetTitles").Rows
                If Not Process_ChargeSheetTitles_Record(sqlrowc, rowcount) Then
                    Return False
                End If
                KeepAlive()
                rowcount += 1
            Next
        Catch Ex As Exception
            Write_Log("Failed to load Charge Sheet Titles records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        ' Get the charge sheet wavesoft remotes - purge existing records first
        rowcount = 1
        sqldachargesheet = New SqlDataAdapter("SELECT * FROM Touch_ChargeWavesoft INNER JOIN Till_ECR ON Till_ECR.DisplayMessageLink_TillIdx=Touch_ChargeWavesoft.TillIdx WHERE Till_Ecr.TillIdx='" & TillId.ToString & "'", m_ConnectionString)
        sqldachargesheet.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            ' This table is filled as "Touch_Chargewavesoft" and looked up by that same spelling.
            ' Its purge follows the same fill-then-purge order as the titles.
            sqldachargesheet.Fill(sqlds, "Touch_Chargewavesoft")
            Write_Log("loaded Charge Sheets Remotes (" + sqlds.Tables("Touch_Chargewavesoft").Rows.Count.ToString + ") records")

            If Not Purge_ChargeSheetwavesoft_Records() Then
                Return False
            End If

            ' Process charge sheet wavesoft remotes tables
            For Each sqlrowc As DataRow In sqlds.Tables("Touch_Chargewavesoft").Rows
                If Not Process_ChargeSheetWavesoft_Record(sqlrowc, rowcount) Then
                    Return False
                End If
                KeepAlive()
                rowcount += 1
            Next
        Catch Ex As Exception
            Write_Log("Failed to load Charge Sheet remotes records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Passes enquiry display rows to their handler, using each row's own LineNumber in place of a
    ''' running count.
    ''' </summary>
    Private Function Process_EnquiryDisplay_Job() As Boolean
        Dim sqldaenquirydisplay As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the enquiry display records
        sqldaenquirydisplay = New SqlDataAdapter("SELECT * FROM Touch_Enquiry_Display", m_ConnectionString)
        sqldaenquirydisplay.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqldaenquirydisplay.Fill(sqlds, "Touch_Enquiry_Display")

            Write_Log("loaded Enquiry Display (" + sqlds.Tables("Touch_Enquiry_Display").Rows.Count.ToString + ") records")
            ' Process Enquiry Display table
            For Each sqlrowe As DataRow In sqlds.Tables("Touch_Enquiry_Display").Rows
                If sqlrowe("LineNumber") < 25 Then
                    ' The handler gets the stored line number, so LineNumber 3 is passed as 3
                    ' whatever its position in the result. The rowcount counter is incremented but
                    ' is not passed anywhere.
                    If Not Process_EnquiryDisplay_Record(sqlrowe, CInt(sqlrowe("LineNumber"))) Then
                        Return False
                    End If
                    KeepAlive()
                    rowcount += 1
                End If
            Next
        Catch Ex As Exception
            Write_Log("Failed to load Enquiry Display records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Replaces menu records with the contents of Touch_Menu: it fills first, then purges, then
    ''' writes each row with a row number counted from 1.
    ''' </summary>
    Private Function Process_Menu_Job() As Boolean
        Dim sqdamenu As SqlDataAdapter
        Dim sqlds As DataSet
        Dim rowcount As Integer

        rowcount = 1

        ' Get the menu records
        sqdamenu = New SqlDataAdapter("SELECT * FROM Touch_Menu", m_ConnectionString)
        sqdamenu.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        sqlds = New DataSet

        Try
            sqdamenu.Fill(sqlds, "Touch_Menu")
            Write_Log("loaded Menu (" + sqlds.Tables("Touch_Menu").Rows.Count.ToString + ") records")

            ' If the purge returns False, the job stops before writing any menu row. Existing menu
            ' data is then in whatever state the purge left it.
            If Not Purge_Menu_Records() Then
                Return False
            End If

            ' Process Menu table
            For Each sqlrowm As DataRow In sqlds.Tables("Touch_Menu").Rows
                If Not Process_Menu_Record(sqlrowm, rowcount) Then
                    Return False
                End If
                KeepAlive()
                rowcount += 1
            Next
        Catch Ex As Exception
            Write_Log("Failed to load Menu records error=" + Ex.Message)
            sqlds.Dispose()
            Return False
        End Try

        Return True
    End Function

#End Region

#Region "Insert Records"

    ''' <summary>
    ''' Writes one PLU sales line and reports the outcome as a code. It returns -2 when the barcode
    ''' is unknown or the insert fails on a NULL CUNIQUEID. It returns -1 when the connection cannot
    ''' be opened or the insert fails for any other reason. It returns 0 when a row is inserted or
    ''' the key already exists.
    ''' </summary>
    Public Function Push_Sales_Record(ByVal TillCode As String, _
                                 ByVal SalesDate As DateTime, _
                                 ByVal Plu As String, _
                                 ByVal Qty As Decimal, _
                                 ByVal Value As Decimal, _
                                 ByVal Desc As String, ByVal VatCode As String, _
                                 ByVal RefundReason As Integer, ByVal DiscountAmount As Decimal, _
                                 ByVal DiscountReason As Integer, ByVal MixAmount As Decimal, ByVal MixMatch As Integer, _
                                 ByVal SerialNumber As String, ByVal CMIXMATCHID As String, ByVal FreeText3 As String, ByVal OperatorID As String, _
                                 ByVal RecordKey As String, ByVal TransactionNumber As String, ByVal VoidReason As Integer) As Integer

        ' An unknown barcode returns -2 before any parameter is set or any connection is opened.
        If Not Check_Barcode_Exists(Plu) Then
            Return -2
        End If
        ' insert new plu sales record
        cmdPluSalesInsert.Parameters("@TillCode").Value = New Guid(TillCode)
        cmdPluSalesInsert.Parameters("@Plu").Value = Plu
        cmdPluSalesInsert.Parameters("@SalesDate").Value = SalesDate
        cmdPluSalesInsert.Parameters("@Qty").Value = Qty
        cmdPluSalesInsert.Parameters("@Val").Value = Value
        ' Desc is passed through Encode_String with 50 as the second argument for the stored
        ' value, and with 20 in the log lines below.
        cmdPluSalesInsert.Parameters("@Desc").Value = Encode_String(Desc, 50)
        cmdPluSalesInsert.Parameters("@VatCode").Value = VatCode

        cmdPluSalesInsert.Parameters("@RefundReason").Value = RefundReason
        cmdPluSalesInsert.Parameters("@DiscountAmount").Value = DiscountAmount
        cmdPluSalesInsert.Parameters("@DiscountReason").Value = DiscountReason
        cmdPluSalesInsert.Parameters("@MixAmount").Value = MixAmount
        cmdPluSalesInsert.Parameters("@MixMatch").Value = MixMatch

        cmdPluSalesInsert.Parameters("@SerialNumber").Value = SerialNumber
        cmdPluSalesInsert.Parameters("@CMIXMATCHID").Value = CMIXMATCHID
        cmdPluSalesInsert.Parameters("@FREETEXT3").Value = FreeText3
        cmdPluSalesInsert.Parameters("@OPERATORID").Value = OperatorID

        cmdPluSalesInsert.Parameters("@RecordKey").Value = RecordKey
        cmdPluSalesInsert.Parameters("@TransactionNumber").Value = TransactionNumber
        cmdPluSalesInsert.Parameters("@VoidReason").Value = VoidReason

        Try
            ' m_Conn must be closed on entry: opening a SqlConnection that is already open throws,
            ' and that is logged here and returns -1. Every path after a successful Open closes it
            ' again.
            m_Conn.Open()
        Catch Ex As Exception
            Write_Log("Failed to insert PLU sales record (" & TillCode & "),(" & Format(SalesDate, "yyyy-MM-dd HH-mm-ss") & "),(" & Plu & "),(" & Qty.ToString & "),(" & Value.ToString & "),(" & Encode_String(Desc, 20) & ")")
            Write_Log("Message: " & Ex.Message)
            Return -1
        End Try

        Try
            cmdPluSalesInsert.ExecuteScalar()
        Catch Ex As Exception
            ' A duplicate key is detected by the text of the SQL Server message. It is logged
            ' without the message and returns 0, the same code as a new insert, so resending a
            ' record already stored counts as success.
            If (Ex.Message.Contains("Violation of PRIMARY KEY")) Then
                Write_Log("Failed to insert PLU sales record (" & TillCode & "),(" & Format(SalesDate, "yyyy-MM-dd HH-mm-ss") & "),(" & Plu & "),(" & Qty.ToString & "),(" & Value.ToString & "),(" & Encode_String(Desc, 20) & ")")
                m_Conn.Close()
                Return 0
            Else
                Write_Log("Failed to insert PLU sales record (" & TillCode & "),(" & Format(SalesDate, "yyyy-MM-dd HH-mm-ss") & "),(" & Plu & "),(" & Qty.ToString & "),(" & Value.ToString & "),(" & Encode_String(Desc, 20) & ")")
                Write_Log("Message: " & Ex.Message)
                m_Conn.Close()

                ' Only this message prefix sets strFailedMessage and returns -2. Other insert
                ' errors return -1 and leave strFailedMessage unchanged.
                If Ex.Message.StartsWith("Cannot insert the value NULL into column 'CUNIQUEID'") Then
                    strFailedMessage = Ex.Message
                    Return -2
                Else
                    Return -1
                End If
            End If
        End Try

        ' The value from ExecuteScalar is not used; reaching this point without an exception is
        ' what counts as a successful insert.
        m_Conn.Close()
        Return 0
    End Function

#End Region

End Module
