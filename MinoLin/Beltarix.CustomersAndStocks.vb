' Moves customer, customer-address and stock-level data from DataRows into the database and
' through the stock record handler on Touch. The two customer functions copy one DataRow's columns
' into the parameters of shared, prebuilt insert commands and run them, logging and returning
' False when execution fails. Process_Stocks walks rows already loaded into the CES_STOCK table of
' m_ds, hands each to Touch.Process_Stock_Record and then purges its job. Process_All_Stocks_Job
' reads current levels per sell item and location straight from SQL and feeds them to the same
' handler. Both stock routines start the keep-alive once, ping it on every row and stop at the
' first -1 from the handler.
Imports System.IO.StringWriter
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Data
Imports System.Data.SqlClient

Partial Module Beltarix


    ''' <summary>
    ''' Fills the module-level cmdCustomerAddressInsert from one address row and runs it once; True
    ''' means the insert raised no exception. The command and its parameter names must already
    ''' exist: a missing parameter or row column throws from these assignments, which sit outside
    ''' the Try and so reach the caller instead of returning False. Values are copied as they are,
    ''' so a DBNull column is sent to the database as NULL.
    ''' </summary>
    Private Function Add_Customer_Address(ByVal dr As DataRow) As Boolean

        ' The owning customer's key comes from the CCUSTID column, not from the CUNIQUEID column
        ' used for the next parameter.
        cmdCustomerAddressInsert.Parameters("@CUSTOMERCUNIQUEID").Value() = dr("CCUSTID")
        cmdCustomerAddressInsert.Parameters("@CUNIQUEID").Value() = dr("CUNIQUEID")
        cmdCustomerAddressInsert.Parameters("@CADDRESS1").Value() = dr("CADDRESS1")
        cmdCustomerAddressInsert.Parameters("@CADDRESS2").Value() = dr("CADDRESS2")
        cmdCustomerAddressInsert.Parameters("@CADDRESS3").Value() = dr("CADDRESS3")
        cmdCustomerAddressInsert.Parameters("@CTOWN").Value() = dr("CTOWN")
        cmdCustomerAddressInsert.Parameters("@CCOUNTY").Value() = dr("CCOUNTY")
        cmdCustomerAddressInsert.Parameters("@CCOUNTRY").Value() = dr("CCOUNTRY")
        cmdCustomerAddressInsert.Parameters("@CPOSTCODE").Value() = dr("CPOSTCODE")
        cmdCustomerAddressInsert.Parameters("@CMOBILE").Value() = dr("CMOBILE")
        cmdCustomerAddressInsert.Parameters("@CTEL").Value() = dr("CTEL")
        cmdCustomerAddressInsert.Parameters("@CTEL2").Value() = dr("CTEL2")
        cmdCustomerAddressInsert.Parameters("@CFAX").Value() = dr("CFAX")
        cmdCustomerAddressInsert.Parameters("@TEL").Value() = dr("TEL")
        cmdCustomerAddressInsert.Parameters("@TEL2").Value() = dr("TEL2")
        cmdCustomerAddressInsert.Parameters("@FAX").Value() = dr("FAX")
        cmdCustomerAddressInsert.Parameters("@EMAIL").Value() = dr("EMAIL")
        cmdCustomerAddressInsert.Parameters("@CPHONEAREA").Value() = dr("CPHONEAREA")
        cmdCustomerAddressInsert.Parameters("@CMOBAREA").Value() = dr("CMOBAREA")
        cmdCustomerAddressInsert.Parameters("@CPHONEARE2").Value() = dr("CPHONEARE2")
        cmdCustomerAddressInsert.Parameters("@CFAXAREA").Value() = dr("CFAXAREA")
        cmdCustomerAddressInsert.Parameters("@CPHONECTY").Value() = dr("CPHONECTY")
        cmdCustomerAddressInsert.Parameters("@CPHONECTY2").Value() = dr("CPHONECTY2")
        cmdCustomerAddressInsert.Parameters("@CMOBCTY").Value() = dr("CMOBCTY")
        cmdCustomerAddressInsert.Parameters("@CFAXCTY").Value() = dr("CFAXCTY")

        ' ExecuteScalar only runs the statement here; its return value is discarded. Any execution
        ' error, such as a closed connection, is logged as two lines and turned into False, and
        ' the parameters keep this row's values until the next call overwrites them.
        Try
            cmdCustomerAddressInsert.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to Add Customer Address record")
            Log.Write_Log("Message: " & ex.Message)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Same pattern as Add_Customer_Address for a customer row, binding over a hundred columns into
    ''' the shared cmdCustomerInsert. Parameter and column names do not always match, so each pair
    ''' must be changed together with both the command text and the source table.
    ''' </summary>
    Private Function Add_Customer(ByVal dr As DataRow) As Boolean

        cmdCustomerInsert.Parameters("@id").Value() = dr("id")
        cmdCustomerInsert.Parameters("@name").Value() = dr("name")
        cmdCustomerInsert.Parameters("@addr1").Value() = dr("addr1")
        cmdCustomerInsert.Parameters("@addr2").Value() = dr("addr2")
        cmdCustomerInsert.Parameters("@town").Value() = dr("town")
        cmdCustomerInsert.Parameters("@county").Value() = dr("county")
        cmdCustomerInsert.Parameters("@postcode").Value() = dr("postcode")
        ' One of the renamed mappings: the telephone parameter is fed from the tel column.
        cmdCustomerInsert.Parameters("@telephone").Value() = dr("tel")
        cmdCustomerInsert.Parameters("@firstdate").Value() = dr("firstdate")
        cmdCustomerInsert.Parameters("@expirydate").Value() = dr("expirydate")
        cmdCustomerInsert.Parameters("@lastsale").Value() = dr("lastsale")
        cmdCustomerInsert.Parameters("@salesvalue").Value() = dr("salesvalue")
        cmdCustomerInsert.Parameters("@salescount").Value() = dr("salescount")
        cmdCustomerInsert.Parameters("@stop").Value() = dr("stop")
        cmdCustomerInsert.Parameters("@followon").Value() = dr("followon")
        cmdCustomerInsert.Parameters("@comments").Value() = dr("comments")
        cmdCustomerInsert.Parameters("@loypoints").Value() = dr("loypoints")
        cmdCustomerInsert.Parameters("@pointstod").Value() = dr("pointstod")
        cmdCustomerInsert.Parameters("@redeemtod").Value() = dr("redeemtod")
        cmdCustomerInsert.Parameters("@redeemval").Value() = dr("redeemval")
        cmdCustomerInsert.Parameters("@fax").Value() = dr("fax")
        cmdCustomerInsert.Parameters("@email").Value() = dr("email")
        cmdCustomerInsert.Parameters("@sunpts").Value() = dr("sunpts")
        cmdCustomerInsert.Parameters("@suntod").Value() = dr("suntod")
        cmdCustomerInsert.Parameters("@monpts").Value() = dr("monpts")
        cmdCustomerInsert.Parameters("@montod").Value() = dr("montod")
        cmdCustomerInsert.Parameters("@tuepts").Value() = dr("tuepts")
        cmdCustomerInsert.Parameters("@tuetod").Value() = dr("tuetod")
        cmdCustomerInsert.Parameters("@wedpts").Value() = dr("wedpts")
        cmdCustomerInsert.Parameters("@wedtod").Value() = dr("wedtod")
        cmdCustomerInsert.Parameters("@thrpts").Value() = dr("thrpts")
        cmdCustomerInsert.Parameters("@thrtod").Value() = dr("thrtod")
        cmdCustomerInsert.Parameters("@fripts").Value() = dr("fripts")
        cmdCustomerInsert.Parameters("@fritod").Value() = dr("fritod")
        cmdCustomerInsert.Parameters("@satpts").Value() = dr("satpts")
        cmdCustomerInsert.Parameters("@sattod").Value() = dr("sattod")
        cmdCustomerInsert.Parameters("@photo").Value() = dr("photo")
        cmdCustomerInsert.Parameters("@weekmax").Value() = dr("weekmax")
        cmdCustomerInsert.Parameters("@poffset").Value() = dr("poffset")
        cmdCustomerInsert.Parameters("@card_info").Value() = dr("card_info")
        cmdCustomerInsert.Parameters("@ndiscount").Value() = dr("ndiscount")
        cmdCustomerInsert.Parameters("@tel2").Value() = dr("tel2")
        cmdCustomerInsert.Parameters("@lmailflag").Value() = dr("lmailflag")
        cmdCustomerInsert.Parameters("@dhisbday").Value() = dr("dhisbday")
        cmdCustomerInsert.Parameters("@dherbday").Value() = dr("dherbday")
        cmdCustomerInsert.Parameters("@dwedding").Value() = dr("dwedding")
        ' The group parameter takes its value from the ccustgrp column; search by the column name
        ' when tracing this field back to its source.
        cmdCustomerInsert.Parameters("@CustomerGroupCuniqueid").Value() = dr("ccustgrp")
        cmdCustomerInsert.Parameters("@lexported").Value() = dr("lexported")
        cmdCustomerInsert.Parameters("@lnewcust").Value() = dr("lnewcust")
        cmdCustomerInsert.Parameters("@laccount").Value() = dr("laccount")
        cmdCustomerInsert.Parameters("@dsignedin").Value() = dr("dsignedin")
        cmdCustomerInsert.Parameters("@luncexport").Value() = dr("luncexport")
        cmdCustomerInsert.Parameters("@cmobile").Value() = dr("cmobile")
        cmdCustomerInsert.Parameters("@ccensus").Value() = dr("ccensus")
        cmdCustomerInsert.Parameters("@caddr3").Value() = dr("caddr3")
        cmdCustomerInsert.Parameters("@ccountry").Value() = dr("ccountry")
        cmdCustomerInsert.Parameters("@cstatepc").Value() = dr("cstatepc")
        cmdCustomerInsert.Parameters("@ctitle").Value() = dr("ctitle")
        cmdCustomerInsert.Parameters("@cfname").Value() = dr("cfname")
        cmdCustomerInsert.Parameters("@cmname").Value() = dr("cmname")
        cmdCustomerInsert.Parameters("@clname").Value() = dr("clname")
        cmdCustomerInsert.Parameters("@cknownas").Value() = dr("cknownas")
        cmdCustomerInsert.Parameters("@csalutaio").Value() = dr("csalutatio")
        cmdCustomerInsert.Parameters("@nhisage").Value() = dr("nhisage")
        cmdCustomerInsert.Parameters("@nherage").Value() = dr("nherage")
        cmdCustomerInsert.Parameters("@cpartner").Value() = dr("cpartner")
        cmdCustomerInsert.Parameters("@cpnumber").Value() = dr("cpnumber")
        cmdCustomerInsert.Parameters("@cinterests").Value() = dr("cinterests")
        cmdCustomerInsert.Parameters("@ccontactby").Value() = dr("ccontactby")
        cmdCustomerInsert.Parameters("@cudf1").Value() = dr("cudf1")
        cmdCustomerInsert.Parameters("@cduf2").Value() = dr("cudf2")
        cmdCustomerInsert.Parameters("@cduf3").Value() = dr("cudf3")
        cmdCustomerInsert.Parameters("@cudfms1").Value() = dr("cudfms1")
        cmdCustomerInsert.Parameters("@cphonecty").Value() = dr("cphonecty")
        cmdCustomerInsert.Parameters("@cphonearea").Value() = dr("cphonearea")
        cmdCustomerInsert.Parameters("@cphonecty2").Value() = dr("cphonecty2")
        cmdCustomerInsert.Parameters("@cphonearea2").Value() = dr("cphoneare2")
        cmdCustomerInsert.Parameters("@cfaxcty").Value() = dr("cfaxcty")
        cmdCustomerInsert.Parameters("@cfaxarea").Value() = dr("cfaxarea")
        cmdCustomerInsert.Parameters("@cmobcty").Value() = dr("cmobcty")
        cmdCustomerInsert.Parameters("@cmobarea").Value() = dr("cmobarea")
        cmdCustomerInsert.Parameters("@cgender").Value() = dr("cgender")
        cmdCustomerInsert.Parameters("@cfinger").Value() = dr("cfinger")
        cmdCustomerInsert.Parameters("@dhisref").Value() = dr("dhisref")
        cmdCustomerInsert.Parameters("@dherref").Value() = dr("dherref")
        cmdCustomerInsert.Parameters("@dlastedit").Value() = dr("dlastedit")
        cmdCustomerInsert.Parameters("@lexmpt").Value() = dr("lexempt")
        cmdCustomerInsert.Parameters("@cudf4").Value() = dr("cudf4")
        cmdCustomerInsert.Parameters("@cudfms2").Value() = dr("cudfms2")
        cmdCustomerInsert.Parameters("@nmoneyheld").Value() = dr("nmoneyheld")
        cmdCustomerInsert.Parameters("@chisbdayd").Value() = dr("chisbdayd")
        cmdCustomerInsert.Parameters("@chisbdaym").Value() = dr("chisbdaym")
        cmdCustomerInsert.Parameters("@chisbdayy").Value() = dr("chisbdayy")
        cmdCustomerInsert.Parameters("@cherbdayd").Value() = dr("cherbdayd")
        cmdCustomerInsert.Parameters("@cherbdaym").Value() = dr("cherbdaym")
        cmdCustomerInsert.Parameters("@cherbdayy").Value() = dr("cherbdayy")
        cmdCustomerInsert.Parameters("@cweddayd").Value() = dr("cweddayd")
        cmdCustomerInsert.Parameters("@cweddaym").Value() = dr("cweddaym")
        cmdCustomerInsert.Parameters("@cweddayy").Value() = dr("cweddayy")
        cmdCustomerInsert.Parameters("@ltextmsg").Value() = dr("ltextmsg")
        cmdCustomerInsert.Parameters("@nagerange").Value() = dr("nagerange")
        cmdCustomerInsert.Parameters("@ngender").Value() = dr("ngender")
        cmdCustomerInsert.Parameters("@lemailmsg").Value() = dr("lemailmsg")
        cmdCustomerInsert.Parameters("@caddressid").Value() = dr("caddressid")
        cmdCustomerInsert.Parameters("@ncreditlmt").Value() = dr("ncreditlmt")
        cmdCustomerInsert.Parameters("@ccompany").Value() = dr("ccompany")
        cmdCustomerInsert.Parameters("@cuniqueid").Value() = dr("cuniqueid")
        cmdCustomerInsert.Parameters("@linscomp").Value() = dr("linscomp")
        cmdCustomerInsert.Parameters("@lnodelnote").Value() = dr("lnodelnote")
        cmdCustomerInsert.Parameters("@npaycount").Value() = dr("npaycount")
        cmdCustomerInsert.Parameters("@npayvalue").Value() = dr("npayvalue")
        cmdCustomerInsert.Parameters("@dlastpay").Value() = dr("dlastpay")
        cmdCustomerInsert.Parameters("@noverride").Value() = dr("noverride")
        cmdCustomerInsert.Parameters("@npaycred").Value() = dr("npaycred")
        cmdCustomerInsert.Parameters("@nminpay").Value() = dr("nminpay")
        cmdCustomerInsert.Parameters("@lvoucher").Value() = dr("lvoucher")
        cmdCustomerInsert.Parameters("@lemailstmt").Value() = dr("lemailstmt")
        cmdCustomerInsert.Parameters("@cdelpluid").Value() = dr("cdelpluid")
        cmdCustomerInsert.Parameters("@nstatus").Value() = dr("nstatus")
        cmdCustomerInsert.Parameters("@ndailychge").Value() = dr("ndailychge")


        ' As in the address insert, only execution errors are caught; False carries no detail
        ' about which value was rejected, and the logged message is the only record of it.
        Try
            cmdCustomerInsert.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to Add Customer record")
            Log.Write_Log("Message: " & ex.Message)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Works through stock jobs already loaded into m_ds.Tables("CES_STOCK"), which must be filled
    ''' before the call. Each row gets a 1-based position i, is passed to Touch.Process_Stock_Record
    ''' and is then purged by its Job_Id. A -1 from the handler stops the loop before that row is
    ''' purged, so it and every later row stay unpurged; exceptions are not caught here and reach
    ''' the caller.
    ''' </summary>
    Public Sub Process_Stocks()
        Dim i As Integer

        Call Log.Start_KeepAlive()

        i = 1

        ' The logged count is the whole table, taken before any row is handled.
        Log.Write_Log("Processing (" & m_ds.Tables("CES_STOCK").Rows.Count().ToString & ") waiting stocks")

        For Each dr As DataRow In m_ds.Tables("CES_STOCK").Rows

            ' Pinged once per row so a long run keeps reporting activity after Start_KeepAlive.
            Log.KeepAlive()

            ' Any return value other than -1, including 0, counts as success and lets the row be
            ' purged.
            If Touch.Process_Stock_Record(dr, i) = -1 Then
                Exit For
            End If

            Call Purge_Stock(dr("Job_Id"))

            i = i + 1

        Next

    End Sub

    ''' <summary>
    ''' Rebuilds stock levels from the live database rather than from queued jobs: every row read is
    ''' passed to the same handler as a 'SET' job. Returns True when every row was handled or there
    ''' were none, and False on a -1 from the handler or on any exception during the fill or the
    ''' loop. The local DataSet is disposed on each of the three exit paths.
    ''' </summary>
    Public Function Process_All_Stocks_Job() As Boolean
        Dim da As SqlDataAdapter
        Dim dsMaintainStock As DataSet
        Dim intMaintainStock As Integer

        Call Log.Start_KeepAlive()

        ' Starts at 1 because it is both the handler's row number and the numerator of the
        ' progress percentage.
        intMaintainStock = 1

        ' Reading Stock Table //
        da = New SqlDataAdapter("select Status_Current_Stock_By_Location.CurrentStockLevel as value, Touch_Sell.cuniqueid, Touch_Location.CUNIQUEID as Location_Id,Touch_Location.NBranch as NBranch, 'SET' as JOb_Type From Touch_Sell Inner Join Prog_Stock_Sell on Touch_Sell.StockSellIdx = Prog_Stock_Sell.StockSellIdx Inner Join Status_Current_Stock_By_Location on Prog_Stock_Sell.StockIdx = Status_Current_Stock_By_Location.StockIdx Inner Join Touch_Location On Status_Current_Stock_By_Location.LocationIdx = Touch_Location.LocationIdx", m_ConnectionString)

        ' The query above returns, per row, value (the current stock level), the sell item's
        ' cuniqueid, Location_Id, NBranch and a constant JOb_Type of 'SET'; its inner joins drop
        ' sell items with no stock record or location. The read timeout comes from the
        ' Timeouts/ReadCommand setting in seconds, defaulting to 300.
        da.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dsMaintainStock = New DataSet()
        ' Add Stock Table to a DataSet

        Try
            ' Fill opens and closes the connection itself from m_ConnectionString, so nothing has
            ' to be open beforehand; a timeout or SQL error lands in the Catch.
            da.Fill(dsMaintainStock, "Stocks")

            Log.Write_Log("loaded Stock Levels (" & dsMaintainStock.Tables("Stocks").Rows.Count().ToString & ") records")

            ' The table is looked up under different casings of "Stocks"; DataSet table names
            ' match case-insensitively when only one table fits, so each lookup resolves to the
            ' table just filled.
            If dsMaintainStock.Tables("stocks").Rows.Count > 0 Then
                For Each dr As DataRow In dsMaintainStock.Tables("STOCKs").Rows
                    Log.KeepAlive()
                    ' Progress uses floating division, then rounds to a whole percent: with 3
                    ' rows, the first shows 1/3*100 = 33.3 as "33" and the last shows "100".
                    Form1.NotifyIcon1.Text = "Beltarix Pos Integration Processing (Levels) (" & Format(intMaintainStock / dsMaintainStock.Tables("STOCKs").Rows.Count * 100, "0") & "%)"
                    ' A -1 from the record handler ends the pass early and returns False, so the
                    ' job stays queued.
                    If Touch.Process_Stock_Record(dr, intMaintainStock) = -1 Then
                        dsMaintainStock.Dispose()
                        Return False
                    End If
                    intMaintainStock = intMaintainStock + 1
                Next
            End If

            dsMaintainStock.Dispose()
        Catch ex As Exception
            Log.Write_Log("Failed to load tax records")
            ' Disposed on the error path too; False is returned whether the fill or a handler call
            ' failed, and the single logged line leaves out ex.Message.
            dsMaintainStock.Dispose()
            Return False
        End Try

        ' Reached only when the fill succeeded and no row returned -1, including when the query
        ' returned no rows.
        Return True

    End Function

End Module
