' Sets up access to the central SQL Server database and checks it for work waiting for this till.
' It builds a connection string from saved settings, one shared connection, and a set of
' parameterised insert, update and delete commands. Init_Beltarix must run first, because it sets
' m_ConnectionString and m_Conn and binds every command to m_Conn. Nothing here opens m_Conn, so
' callers must open it before executing any of these commands. Test_Connection and the three queue
' checks open their own short-lived connections from m_ConnectionString. Each queue check replaces
' m_ds with a new DataSet holding only its own table, so a caller must use those rows before
' running another check.
Imports System.Data.SqlClient

Partial Module Beltarix
    ''' <summary>
    ''' Set only by Init_Beltarix. Test_Connection, the three queue checks and daFailedRecords each
    ''' build their own connection from it, so they do not depend on the state of m_Conn.
    ''' </summary>
    Private m_ConnectionString As String
    ''' <summary>
    ''' Shared by every prepared command in this module. It is created but never opened here, and
    ''' SqlCommand execution needs an open connection, so it must be open before any cmd* field
    ''' runs.
    ''' </summary>
    Private m_Conn As SqlConnection
    ''' <summary>
    ''' The parameters are declared with type and size but hold no values. A caller must set every
    ''' Value before it executes, or the missing ones are sent as absent.
    ''' </summary>
    Private cmdCustomerAddressInsert As SqlCommand
    Private cmdCustomerCardInsert As SqlCommand
    Private cmdCustomerInsert As SqlCommand
    Private cmdJobInsert As SqlCommand
    ''' <summary>
    ''' Holds the result of the most recent Jobs_Waiting, Deletes_Waiting or Stocks_Waiting call.
    ''' Each call replaces it, so after Stocks_Waiting there is no CES_SYNC table left in it.
    ''' </summary>
    Private m_ds As DataSet

    ''' <summary>
    ''' Builds the four customer-related commands against m_Conn, so it must run after m_Conn is
    ''' assigned. Init_Beltarix calls it right after creating the connection. None of the commands
    ''' is executed here.
    ''' </summary>
    Private Sub Init_Customer_Commands()
        ' Inserts one card row linked to its customer by CUSTOMERCUNIQUEID. The parameters use
        ' NChar, so a value shorter than its size is padded with spaces and a value longer than
        ' its size is cut to that size.
        cmdCustomerCardInsert = New SqlCommand("INSERT INTO Touch_Customer_Card ([CUNIQUEID], [CUSTOMERCUNIQUEID], [CNUMBER], [CNAME], [CPHOTO]) VALUES (@CUNIQUEID,@CUSTOMERCUNIQUEID, @CNUMBER, @CNAME, @CPHOTO)", m_Conn)
        cmdCustomerCardInsert.Parameters.Add("@CUNIQUEID", SqlDbType.NChar, 10)
        cmdCustomerCardInsert.Parameters.Add("@CUSTOMERCUNIQUEID", SqlDbType.NChar, 10)
        cmdCustomerCardInsert.Parameters.Add("@CNUMBER", SqlDbType.NChar, 30)
        cmdCustomerCardInsert.Parameters.Add("@CNAME", SqlDbType.NChar, 30)
        cmdCustomerCardInsert.Parameters.Add("@CPHOTO", SqlDbType.NChar, 30)

        ' Inserts one address row for a customer. SqlClient binds parameters by name, not by
        ' position, so the order of the Add calls below does not have to match the VALUES list.
        ' The names do have to match.
        cmdCustomerAddressInsert = New SqlCommand("INSERT INTO Touch_Customer_Address ([CUSTOMERCUNIQUEID], [CUNIQUEID], [CADDRESS1], [CADDRESS2], [CADDRESS3], [CTOWN], [CCOUNTY], [CCOUNTRY], [CPOSTCODE], [CMOBILE], [CTEL], [CTEL2], [CFAX], [TEL], [TEL2], [FAX], [EMAIL], [CPHONEAREA], [CMOBAREA], [CPHONEARE2], [CFAXAREA], [CPHONECTY], [CPHONECTY2], [CMOBCTY], [CFAXCTY]) VALUES  (@CUSTOMERCUNIQUEID, @CUNIQUEID, @CADDRESS1, @CADDRESS2, @CADDRESS3, @CTOWN, @CCOUNTY, @CCOUNTRY, @CPOSTCODE, @CMOBILE, @CTEL, @CTEL2, @CFAX, @TEL, @TEL2, @FAX, @EMAIL, @CPHONEAREA, @CMOBAREA, @CPHONEARE2, @CFAXAREA, @CPHONECTY, @CPHONECTY2, @CMOBCTY, @CFAXCTY) ", m_Conn)
        cmdCustomerAddressInsert.Parameters.Add("@CUSTOMERCUNIQUEID", SqlDbType.NChar, 10)
        cmdCustomerAddressInsert.Parameters.Add("@CUNIQUEID", SqlDbType.NChar, 10)
        cmdCustomerAddressInsert.Parameters.Add("@CADDRESS1", SqlDbType.NChar, 30)
        cmdCustomerAddressInsert.Parameters.Add("@CADDRESS2", SqlDbType.NChar, 30)
        cmdCustomerAddressInsert.Parameters.Add("@CADDRESS3", SqlDbType.NChar, 30)
        cmdCustomerAddressInsert.Parameters.Add("@CTOWN", SqlDbType.NChar, 30)
        cmdCustomerAddressInsert.Parameters.Add("@CCOUNTY", SqlDbType.NChar, 30)
        cmdCustomerAddressInsert.Parameters.Add("@CCOUNTRY", SqlDbType.NChar, 30)
        cmdCustomerAddressInsert.Parameters.Add("@CPOSTCODE", SqlDbType.NChar, 12)
        cmdCustomerAddressInsert.Parameters.Add("@CMOBILE", SqlDbType.NChar, 20)
        cmdCustomerAddressInsert.Parameters.Add("@CTEL", SqlDbType.NChar, 20)
        cmdCustomerAddressInsert.Parameters.Add("@CTEL2", SqlDbType.NChar, 20)
        cmdCustomerAddressInsert.Parameters.Add("@CFAX", SqlDbType.NChar, 20)
        cmdCustomerAddressInsert.Parameters.Add("@TEL", SqlDbType.NChar, 20)
        cmdCustomerAddressInsert.Parameters.Add("@TEL2", SqlDbType.NChar, 20)
        cmdCustomerAddressInsert.Parameters.Add("@FAX", SqlDbType.NChar, 20)
        cmdCustomerAddressInsert.Parameters.Add("@EMAIL", SqlDbType.NChar, 50)
        cmdCustomerAddressInsert.Parameters.Add("@CPHONEAREA", SqlDbType.NChar, 8)
        cmdCustomerAddressInsert.Parameters.Add("@CMOBAREA", SqlDbType.NChar, 8)
        cmdCustomerAddressInsert.Parameters.Add("@CPHONEARE2", SqlDbType.NChar, 8)
        cmdCustomerAddressInsert.Parameters.Add("@CFAXAREA", SqlDbType.NChar, 8)
        cmdCustomerAddressInsert.Parameters.Add("@CPHONECTY", SqlDbType.NChar, 6)
        cmdCustomerAddressInsert.Parameters.Add("@CPHONECTY2", SqlDbType.NChar, 6)
        cmdCustomerAddressInsert.Parameters.Add("@CMOBCTY", SqlDbType.NChar, 6)
        cmdCustomerAddressInsert.Parameters.Add("@CFAXCTY", SqlDbType.NChar, 6)

        ' Inserts a full customer record of more than a hundred columns in one statement. Every
        ' placeholder in VALUES needs a matching Add below. If one is missing, the server rejects
        ' the batch with an undeclared-variable error when the command runs.
        cmdCustomerInsert = New SqlCommand("INSERT INTO Touch_Customer ([cuniqueid], [ID], [Name], [Addr1], [Addr2], [Town], [County], [Postcode], [Telephone], [FirstDate], [ExpiryDate],[lastsale], [salesvalue], [salescount], [stop], [followon], [comments], [loypoints], [pointstod], [redeemtod], [redeemval], [fax], [email],  [sunpts], [suntod],  [monpts], [montod],  [tuepts], [tuetod], [wedpts], [wedtod], [thrpts], [thrtod], [fripts], [fritod], [satpts], [sattod], [photo], [weekmax], [poffset], [card_info], [ndiscount], [Tel2], [lmailflag], [dhisbday], [dherbday], [dwedding], [CustomerGroupCuniqueid], [lexported],[lnewcust], [laccount], [dsignedin], [luncexport], [cmobile], [ccensus], [caddr3], [ccountry], [cstatepc], [ctitle], [cfname], [cmname], [clname], [cknownas], [csalutaio], [nhisage], [nherage], [cpartner], [cpnumber], [cinterests], [ccontactby], [cudf1], [cduf2], [cduf3], [cudfms1], [cphonecty], [cphonearea], [cphonecty2], [cphonearea2],[cfaxcty], [cfaxarea], [cmobcty], [cmobarea], [cgender], [cfinger], [dhisref], [dherref], [dlastedit], [lexmpt], [cudf4], [cudfms2], [nmoneyheld], [chisbdayd], [chisbdaym], [chisbdayy], [cherbdayd], [cherbdaym],[cherbdayy], [ltextmsg], [nagerange], [ngender], [lemailmsg], [caddressid], [ncreditlmt], [ccompany], [linscomp], [lnodelnote], [npaycount], [npayvalue], [dlastpay], [noverride], [npaycred], [nminpay], [lvoucher], [lemailstmt], [cdelpluid], [nstatus], [ndailychge], [cweddayd], [cweddaym], [cweddayy]) VALUES (@cuniqueid, @ID, @Name, @Addr1, @Addr2, @Town, @County, @Postcode, @Telephone, @FirstDate, @ExpiryDate,@lastsale, @salesvalue, @salescount, @stop, @followon, @comments, @loypoints, @pointstod, @redeemtod, @redeemval, @fax, @email,  @sunpts, @suntod,  @monpts, @montod,  @tuepts, @tuetod, @wedpts, @wedtod, @thrpts, @thrtod, @fripts, @fritod, @satpts, @sattod, @photo, @weekmax, @poffset, @card_info, @ndiscount, @Tel2, @lmailflag, @dhisbday, @dherbday, @dwedding, @CustomerGroupCuniqueid, @lexported,@lnewcust, @laccount, @dsignedin, @luncexport, @cmobile, @ccensus, @caddr3, @ccountry, @cstatepc, @ctitle, @cfname, @cmname, @clname, @cknownas, @csalutaio, @nhisage, @nherage, @cpartner, @cpnumber, @cinterests, @ccontactby, @cudf1, @cduf2, @cduf3, @cudfms1, @cphonecty, @cphonearea, @cphonecty2, @cphonearea2,@cfaxcty, @cfaxarea, @cmobcty, @cmobarea, @cgender, @cfinger, @dhisref, @dherref, @dlastedit, @lexmpt, @cudf4, @cudfms2, @nmoneyheld, @chisbdayd, @chisbdaym, @chisbdayy, @cherbdayd, @cherbdaym,@cherbdayy, @ltextmsg, @nagerange, @ngender, @lemailmsg, @caddressid, @ncreditlmt, @ccompany, @linscomp, @lnodelnote, @npaycount, @npayvalue, @dlastpay, @noverride,@npaycred, @nminpay, @lvoucher, @lemailstmt, @cdelpluid, @nstatus, @ndailychge, @cweddayd, @cweddaym, @cweddayy)", m_Conn)
        cmdCustomerInsert.Parameters.Add("@cuniqueid", SqlDbType.VarChar, 10)
        cmdCustomerInsert.Parameters.Add("@ID", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@Name", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@Addr1", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@Addr2", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@Town", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@County", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@Postcode", SqlDbType.VarChar, 12)
        cmdCustomerInsert.Parameters.Add("@Telephone", SqlDbType.VarChar, 20)
        ' Parameters typed Date keep only the calendar day. The DateTime ones, dsignedin and
        ' dlastedit, also keep the time.
        cmdCustomerInsert.Parameters.Add("@FirstDate", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@ExpiryDate", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@lastsale", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@salesvalue", SqlDbType.Decimal, 12, 2)
        cmdCustomerInsert.Parameters.Add("@salescount", SqlDbType.BigInt)
        cmdCustomerInsert.Parameters.Add("@stop", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@followon", SqlDbType.VarChar, 20)
        ' No size is given here, so SqlClient infers the length from the value assigned at run
        ' time rather than capping it.
        cmdCustomerInsert.Parameters.Add("@comments", SqlDbType.VarChar)
        cmdCustomerInsert.Parameters.Add("@loypoints", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@pointstod", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@redeemtod", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@redeemval", SqlDbType.Decimal, 12, 2)
        cmdCustomerInsert.Parameters.Add("@fax", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@email", SqlDbType.VarChar, 56)
        cmdCustomerInsert.Parameters.Add("@sunpts", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@suntod", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@monpts", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@montod", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@tuepts", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@tuetod", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@wedpts", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@wedtod", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@thrpts", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@thrtod", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@fripts", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@fritod", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@satpts", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@sattod", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@photo", SqlDbType.VarChar, 64)
        cmdCustomerInsert.Parameters.Add("@weekmax", SqlDbType.Decimal, 6, 0)
        cmdCustomerInsert.Parameters.Add("@poffset", SqlDbType.Decimal, 1, 0)
        cmdCustomerInsert.Parameters.Add("@card_info", SqlDbType.VarChar, 56)
        cmdCustomerInsert.Parameters.Add("@ndiscount", SqlDbType.Decimal, 6, 2)
        cmdCustomerInsert.Parameters.Add("@Tel2", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@lmailflag", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@dhisbday", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@dherbday", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@dwedding", SqlDbType.Date)
        ' This is Char, not VarChar, so a group id shorter than 10 characters is padded with
        ' spaces to 10.
        cmdCustomerInsert.Parameters.Add("@CustomerGroupCuniqueid", SqlDbType.Char, 10)
        cmdCustomerInsert.Parameters.Add("@lexported", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@lnewcust", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@laccount", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@dsignedin", SqlDbType.DateTime)
        cmdCustomerInsert.Parameters.Add("@luncexport", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@cmobile", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@ccensus", SqlDbType.VarChar, 4)
        cmdCustomerInsert.Parameters.Add("@caddr3", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@ccountry", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@cstatepc", SqlDbType.VarChar, 5)
        cmdCustomerInsert.Parameters.Add("@ctitle", SqlDbType.VarChar, 15)
        cmdCustomerInsert.Parameters.Add("@cfname", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@cmname", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@clname", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@cknownas", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@csalutaio", SqlDbType.VarChar, 10)
        cmdCustomerInsert.Parameters.Add("@nhisage", SqlDbType.Decimal, 3, 0)
        cmdCustomerInsert.Parameters.Add("@nherage", SqlDbType.Decimal, 3, 0)
        cmdCustomerInsert.Parameters.Add("@cpartner", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@cpnumber", SqlDbType.VarChar, 15)
        cmdCustomerInsert.Parameters.Add("@cinterests", SqlDbType.VarChar, 40)
        cmdCustomerInsert.Parameters.Add("@ccontactby", SqlDbType.VarChar, 15)
        cmdCustomerInsert.Parameters.Add("@cudf1", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@cduf2", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@cduf3", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@cudfms1", SqlDbType.VarChar, 40)
        cmdCustomerInsert.Parameters.Add("@cphonecty", SqlDbType.VarChar, 6)
        cmdCustomerInsert.Parameters.Add("@cphonearea", SqlDbType.VarChar, 8)
        cmdCustomerInsert.Parameters.Add("@cphonecty2", SqlDbType.VarChar, 6)
        cmdCustomerInsert.Parameters.Add("@cphonearea2", SqlDbType.VarChar, 8)
        cmdCustomerInsert.Parameters.Add("@cfaxcty", SqlDbType.VarChar, 6)
        cmdCustomerInsert.Parameters.Add("@cfaxarea", SqlDbType.VarChar, 8)
        cmdCustomerInsert.Parameters.Add("@cmobcty", SqlDbType.VarChar, 6)
        cmdCustomerInsert.Parameters.Add("@cmobarea", SqlDbType.VarChar, 8)
        cmdCustomerInsert.Parameters.Add("@cgender", SqlDbType.VarChar, 1)
        cmdCustomerInsert.Parameters.Add("@cfinger", SqlDbType.VarChar, 10)
        cmdCustomerInsert.Parameters.Add("@dhisref", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@dherref", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@dlastedit", SqlDbType.DateTime)
        cmdCustomerInsert.Parameters.Add("@lexmpt", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@cudf4", SqlDbType.VarChar, 20)
        cmdCustomerInsert.Parameters.Add("@cudfms2", SqlDbType.VarChar, 40)
        cmdCustomerInsert.Parameters.Add("@nmoneyheld", SqlDbType.Decimal, 12, 2)
        cmdCustomerInsert.Parameters.Add("@chisbdayd", SqlDbType.VarChar, 2)
        cmdCustomerInsert.Parameters.Add("@chisbdaym", SqlDbType.VarChar, 2)
        cmdCustomerInsert.Parameters.Add("@chisbdayy", SqlDbType.VarChar, 4)
        cmdCustomerInsert.Parameters.Add("@cherbdayd", SqlDbType.VarChar, 2)
        cmdCustomerInsert.Parameters.Add("@cherbdaym", SqlDbType.VarChar, 2)
        cmdCustomerInsert.Parameters.Add("@cherbdayy", SqlDbType.VarChar, 4)
        cmdCustomerInsert.Parameters.Add("@ltextmsg", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@nagerange", SqlDbType.Decimal, 1, 0)
        cmdCustomerInsert.Parameters.Add("@ngender", SqlDbType.Decimal, 1, 0)
        cmdCustomerInsert.Parameters.Add("@lemailmsg", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@caddressid", SqlDbType.VarChar, 10)
        cmdCustomerInsert.Parameters.Add("@ncreditlmt", SqlDbType.Decimal, 12, 2)
        cmdCustomerInsert.Parameters.Add("@ccompany", SqlDbType.VarChar, 30)
        cmdCustomerInsert.Parameters.Add("@linscomp", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@lnodelnote", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@npaycount", SqlDbType.Decimal, 18, 0)
        cmdCustomerInsert.Parameters.Add("@npayvalue", SqlDbType.Decimal, 12, 3)
        cmdCustomerInsert.Parameters.Add("@dlastpay", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@noverride", SqlDbType.Decimal, 3, 0)
        cmdCustomerInsert.Parameters.Add("@npaycred", SqlDbType.Decimal, 2, 0)
        cmdCustomerInsert.Parameters.Add("@nminpay", SqlDbType.Decimal, 10, 2)
        cmdCustomerInsert.Parameters.Add("@lvoucher", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@lemailstmt", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@cdelpluid", SqlDbType.VarChar, 15)
        cmdCustomerInsert.Parameters.Add("@nstatus", SqlDbType.Decimal, 1, 0)
        cmdCustomerInsert.Parameters.Add("@ndailychge", SqlDbType.Decimal, 12, 2)
        cmdCustomerInsert.Parameters.Add("@cweddayd", SqlDbType.VarChar, 2)
        cmdCustomerInsert.Parameters.Add("@cweddaym", SqlDbType.VarChar, 2)
        cmdCustomerInsert.Parameters.Add("@cweddayy", SqlDbType.VarChar, 4)

        ' Queues one sync job row directly. It uses the same five columns that cmdCustomerSync
        ' fills through its INSERT…SELECT.
        cmdJobInsert = New SqlCommand("INSERT INTO CES_SYNC_V3 ([Job_Id], [Till_Id], [Job_Type], [Job_date], [Actioned]) VALUES (@Job_Id, @Till_Id, @Job_Type, @Job_date, @Actioned)", m_Conn)
        cmdJobInsert.Parameters.Add("@Job_Id", SqlDbType.UniqueIdentifier)
        cmdJobInsert.Parameters.Add("@Till_Id", SqlDbType.UniqueIdentifier)
        cmdJobInsert.Parameters.Add("@Job_Type", SqlDbType.NVarChar, 20)
        cmdJobInsert.Parameters.Add("@Job_Date", SqlDbType.DateTime)
        ' This is a bit column. A new job is written as not yet actioned, which is what
        ' Jobs_Waiting later selects on.
        cmdJobInsert.Parameters.Add("@Actioned", SqlDbType.Bit)
    End Sub

    ''' <summary>
    ''' Builds the connection string from the Beltarix settings, the shared connection and every
    ''' command of this module, and the list of job types whose repeats are dropped. Nothing is
    ''' opened here. Returns False, after logging, when any of it cannot be built.
    ''' </summary>
    Public Function Init_Beltarix() As Boolean
        ' Any exception from here to the end of the job list lands in the Catch. Fields assigned
        ' before the failure stay set. For example, if Init_Allsales_Commands throws, m_Conn and
        ' the customer commands exist but the purge and sales commands do not.
        Try
            ' Built as Verify.Test_Connection_Sql builds its string, from the keys FormConfigSql
            ' saves.
            m_ConnectionString = "Data Source=""" & cfgSettings.Read_Config_Value("Beltarix/Address", "localhost\garbevan") & """;" & _
                                 IIf(cfgSettings.Read_Config_Value("Beltarix/Trusted", False), _
                                         "Integrated Security=True;", _
                                         "User Id=""" & cfgSettings.Read_Config_Value("Beltarix/Username", "TRAYAPP") & """;Password=""" & _
                                         cfgSettings.Read_Coded_Value("Beltarix/Password", "PASSWORD_PLACEHOLDER") & """;") & _
                                 "Database=" & Chr(34) & cfgSettings.Read_Config_Value("Beltarix/Catalog", "InnovateCentral") & Chr(34)

            ' m_Conn comes first, because every command below is bound to it when built.
            m_Conn = New SqlConnection(m_ConnectionString)

            ' The customer commands are built first, then the other command sets. Both calls
            ' depend only on m_Conn already being assigned on the line above.
            Init_Customer_Commands()
            Init_Allsales_Commands()

            ' Queue purges remove one job by its Job_Id once it has been actioned.
            cmdJobPurge = New SqlCommand("DELETE FROM CES_SYNC_V3 WHERE Job_Id=@Idx", m_Conn)
            ' This is a uniqueidentifier parameter, so the caller must assign a Guid, or a string
            ' the server can convert to one, before running the purge.
            cmdJobPurge.Parameters.Add("@Idx", SqlDbType.UniqueIdentifier)
            ' CES_DELETE_V3 and CES_STOCK_V3 get the same single-row delete by Job_Id. Each has
            ' its own command and its own @Idx parameter object.
            cmdDeletePurge = New SqlCommand("DELETE FROM CES_DELETE_V3 WHERE Job_Id=@Idx", m_Conn)
            cmdDeletePurge.Parameters.Add("@Idx", SqlDbType.UniqueIdentifier)
            cmdStockPurge = New SqlCommand("DELETE FROM CES_STOCK_V3 WHERE Job_Id=@Idx", m_Conn)
            cmdStockPurge.Parameters.Add("@Idx", SqlDbType.UniqueIdentifier)

            ' Till_ECR stamps: the last update sent to the till, and the heartbeat with its period in
            ' seconds.
            cmdUpdateDate = New SqlCommand("UPDATE Till_ECR SET UpdateDate=GETDATE() WHERE TillIdx=@TillCode", m_Conn)
            ' The till is matched on TillIdx. If the caller's till code matches no row, the UPDATE
            ' affects zero rows and raises no error.
            cmdUpdateDate.Parameters.Add("@TillCode", SqlDbType.UniqueIdentifier)
            cmdUpdateHeartbeat = New SqlCommand("UPDATE Till_ECR SET Heartbeat=GETDATE(), HeartbeatPeriod=@Period WHERE TillIdx=@Till_Code", m_Conn)
            cmdUpdateHeartbeat.Parameters.Add("@Till_Code", SqlDbType.UniqueIdentifier)
            cmdUpdateHeartbeat.Parameters.Add("@Period", SqlDbType.Int)

            ' New customers from this till are sent to every other till as a CUSTOMER job, in the
            ' same columns cmdJobInsert fills.
            cmdCustomerSync = New SqlCommand("INSERT INTO CES_SYNC_V3 ([Job_Id], [Till_Id], [Job_Type], [Job_date], [Actioned]) SELECT NEWID(), TillIdx, 'CUSTOMER', GETDATE(), 0 FROM Till_ECR WHERE ECR_TYPE=7 AND TillIdx<>@Till_Code", m_Conn)
            ' This is the only parameter. Tills of ECR_TYPE 7, other than the one passed in, each
            ' get one new job row with its own NEWID(). For example, with four such tills
            ' including this one, three rows are added.
            cmdCustomerSync.Parameters.Add("@Till_Code", SqlDbType.UniqueIdentifier)

            ' PLU sales go to the same columns as PluSalesInputTableAdapter's INSERT; a line that
            ' cannot be posted goes to the failed table with the server's message.
            Dim strPluColumns As String = "[RecordKey], [Till_Code], [PLU], [SalesDate], [Quantity], [Value], [Desc], [VatCode], [RefundReason], [DiscountAmount], [DiscountReason], [MixAmount], [MixMatch], [SerialNumber], [CMIXMATCHID], [Freetext3], [OperatorId], [TransactionNumber], [VoidReason]"
            Dim strPluValues As String = "@RecordKey, @TillCode, @Plu, @SalesDate, @Qty, @Val, @Desc, @VatCode, @RefundReason, @DiscountAmount, @DiscountReason, @MixAmount, @MixMatch, @SerialNumber, @CMIXMATCHID, @FREETEXT3, @OPERATORID, @TransactionNumber, @VoidReason"
            cmdPluSalesInsert = New SqlCommand("INSERT INTO Touch_Plu_Sales_Input_V4 (" & strPluColumns & ") VALUES (" & strPluValues & ")", m_Conn)
            cmdFailedPlu = New SqlCommand("INSERT INTO Failed_Touch_Plu_Sales (" & strPluColumns & ", [ErrorMessage]) VALUES (" & strPluValues & ", @ErrorMessage)", m_Conn)
            ' The shared list is added to each command in turn. Add creates a separate
            ' SqlParameter on each command, so a caller must fill values on both when a line moves
            ' from the sales insert to the failed insert.
            For Each cmd As SqlCommand In New SqlCommand() {cmdPluSalesInsert, cmdFailedPlu}
                ' Char and VarChar parameters without a size take their length from the value
                ' assigned at execution.
                cmd.Parameters.Add("@RecordKey", SqlDbType.Char)
                cmd.Parameters.Add("@TillCode", SqlDbType.UniqueIdentifier)
                cmd.Parameters.Add("@Plu", SqlDbType.VarChar)
                cmd.Parameters.Add("@SalesDate", SqlDbType.DateTime)
                cmd.Parameters.Add("@Qty", SqlDbType.Decimal, 11, 4)
                cmd.Parameters.Add("@Val", SqlDbType.Money)
                cmd.Parameters.Add("@Desc", SqlDbType.VarChar)
                cmd.Parameters.Add("@VatCode", SqlDbType.Int)
                cmd.Parameters.Add("@RefundReason", SqlDbType.Int)
                cmd.Parameters.Add("@DiscountAmount", SqlDbType.Money)
                cmd.Parameters.Add("@DiscountReason", SqlDbType.Int)
                cmd.Parameters.Add("@MixAmount", SqlDbType.Money)
                cmd.Parameters.Add("@MixMatch", SqlDbType.Int)
                cmd.Parameters.Add("@SerialNumber", SqlDbType.VarChar)
                cmd.Parameters.Add("@CMIXMATCHID", SqlDbType.VarChar)
                cmd.Parameters.Add("@FREETEXT3", SqlDbType.NChar)
                cmd.Parameters.Add("@OPERATORID", SqlDbType.VarChar)
                cmd.Parameters.Add("@TransactionNumber", SqlDbType.VarChar)
                cmd.Parameters.Add("@VoidReason", SqlDbType.Int)
            Next
            ' Only the failed-sales insert carries this extra parameter, which matches the extra
            ' [ErrorMessage] column in its statement.
            cmdFailedPlu.Parameters.Add("@ErrorMessage", SqlDbType.VarChar)

            ' The failed-record adapter gets its SELECT text from Failed_Tills or
            ' Distinct_Failed_Tills before each fill.
            daFailedRecords = New SqlDataAdapter("", m_ConnectionString)
            ' Removes a failed line by its RecordKey. A key that is not present deletes nothing
            ' and raises no error.
            cmdFailedDelete = New SqlCommand("DELETE FROM Failed_Touch_Plu_Sales WHERE RecordKey=@RecordKey", m_Conn)
            cmdFailedDelete.Parameters.Add("@RecordKey", SqlDbType.Char)
            ' Returns one row with the number of Touch_Sell rows that have this barcode. A result
            ' of 0 means the barcode is not in that table.
            cmdCheckBarcode = New SqlCommand("SELECT COUNT(*) FROM Touch_Sell WHERE Barcode=@Barcode", m_Conn)
            cmdCheckBarcode.Parameters.Add("@Barcode", SqlDbType.VarChar)

            cmdTransactionSalesInsert = New SqlCommand("INSERT INTO Touch_Transaction_Sales_Input_V3 ([RecordKey], [TillCode], [SubItemNumber], [SalesDate], [Quantity], [Value], [TransactionNumber]) VALUES (@RecordKey, @TillCode, @SubItemNumber, @SalesDate, @Qty, @Val, @TransactionNumber)", m_Conn)
            cmdOperatorSalesInsert = New SqlCommand("INSERT INTO Touch_Operator_Sales_Input_V3 ([RecordKey], [TillCode], [OperatorId], [SubItemNumber], [SalesDate], [Quantity], [Value], [TransactionNumber]) VALUES (@RecordKey, @TillCode, @OperatorId, @SubItemNumber, @SalesDate, @Qty, @Val, @TransactionNumber)", m_Conn)
            ' The transaction and operator sales inserts share these seven parameters, so this
            ' loop declares them once for both.
            For Each cmd As SqlCommand In New SqlCommand() {cmdTransactionSalesInsert, cmdOperatorSalesInsert}
                cmd.Parameters.Add("@RecordKey", SqlDbType.Char)
                cmd.Parameters.Add("@TillCode", SqlDbType.UniqueIdentifier)
                cmd.Parameters.Add("@SubItemNumber", SqlDbType.Int)
                cmd.Parameters.Add("@SalesDate", SqlDbType.DateTime)
                cmd.Parameters.Add("@Qty", SqlDbType.Decimal, 11, 4)
                cmd.Parameters.Add("@Val", SqlDbType.Money)
                cmd.Parameters.Add("@TransactionNumber", SqlDbType.VarChar)
            Next
            ' Without this extra Add, the operator insert would fail at execution because its
            ' statement uses @OperatorId and the transaction insert does not.
            cmdOperatorSalesInsert.Parameters.Add("@OperatorId", SqlDbType.VarChar)

            ' Inserts one row per tender declared at an end of day. The CUNIQUEID and cEodId
            ' values are capped at 10 characters by their parameter sizes.
            cmdEODInsert = New SqlCommand("INSERT INTO Touch_EODTenderDeclarations ([CUNIQUEID], [TillIdx], [dtDateTime], [nBranch], [nTerminal], [cOperator], [nEodref], [nTender], [cTender], [nDeclared], [nExpected], [lTotals], [dtLastedit], [cEodId], [dDated]) VALUES (@CUNIQUEID, @TillIdx, @dtDateTime, @nBranch, @nTerminal, @cOperator, @nEodref, @nTender, @cTender, @nDeclared, @nExpected, @lTotals, @dtLastedit, @cEodId, @dDated)", m_Conn)
            cmdEODInsert.Parameters.Add("@CUNIQUEID", SqlDbType.VarChar, 10)
            cmdEODInsert.Parameters.Add("@TillIdx", SqlDbType.UniqueIdentifier)
            cmdEODInsert.Parameters.Add("@dtDateTime", SqlDbType.DateTime)
            cmdEODInsert.Parameters.Add("@nBranch", SqlDbType.Int)
            cmdEODInsert.Parameters.Add("@nTerminal", SqlDbType.Int)
            cmdEODInsert.Parameters.Add("@cOperator", SqlDbType.VarChar, 20)
            cmdEODInsert.Parameters.Add("@nEodref", SqlDbType.Int)
            cmdEODInsert.Parameters.Add("@nTender", SqlDbType.Int)
            cmdEODInsert.Parameters.Add("@cTender", SqlDbType.VarChar, 20)
            cmdEODInsert.Parameters.Add("@nDeclared", SqlDbType.Decimal, 12, 2)
            cmdEODInsert.Parameters.Add("@nExpected", SqlDbType.Decimal, 12, 2)
            cmdEODInsert.Parameters.Add("@lTotals", SqlDbType.Bit)
            cmdEODInsert.Parameters.Add("@dtLastedit", SqlDbType.DateTime)
            cmdEODInsert.Parameters.Add("@cEodId", SqlDbType.VarChar, 10)
            cmdEODInsert.Parameters.Add("@dDated", SqlDbType.Date)

            ' DENDDATE stays NULL for a shift that is not complete. Process_TAT sends every shift on
            ' each run, so a shift already sent is updated (its end is only known later), not added again.
            cmdOperatorTimeAndAttendance = New SqlCommand("UPDATE Touch_OperatorsTimeAndAttendance SET [COPERATOR]=@COPERATOR, [DSTARTDATE]=@DSTARTDATE, [DENDDATE]=@DENDDATE, [LCOMPLETE]=@LCOMPLETE, [LAUTOOFF]=@LAUTOOFF, [DTLASTEDIT]=@DTLASTEDIT WHERE [CUNIQUEID]=@CUNIQUEID AND [TillIdx]=@TillIdx; " &
                "INSERT INTO Touch_OperatorsTimeAndAttendance ([CUNIQUEID], [TillIdx], [COPERATOR], [DSTARTDATE], [DENDDATE], [LCOMPLETE], [LAUTOOFF], [DTLASTEDIT]) SELECT @CUNIQUEID, @TillIdx, @COPERATOR, @DSTARTDATE, @DENDDATE, @LCOMPLETE, @LAUTOOFF, @DTLASTEDIT " &
                "WHERE NOT EXISTS (SELECT 1 FROM Touch_OperatorsTimeAndAttendance WHERE [CUNIQUEID]=@CUNIQUEID AND [TillIdx]=@TillIdx)", m_Conn)
            ' CUNIQUEID and TillIdx together are the key that both the UPDATE and the NOT EXISTS
            ' test use. On the first send of a shift, the UPDATE touches nothing and the INSERT
            ' adds the row with DENDDATE NULL. On a later send of the same shift, the UPDATE
            ' writes the end date and the INSERT adds nothing.
            cmdOperatorTimeAndAttendance.Parameters.Add("@CUNIQUEID", SqlDbType.VarChar, 10)
            cmdOperatorTimeAndAttendance.Parameters.Add("@TillIdx", SqlDbType.UniqueIdentifier)
            cmdOperatorTimeAndAttendance.Parameters.Add("@COPERATOR", SqlDbType.VarChar, 20)
            cmdOperatorTimeAndAttendance.Parameters.Add("@DSTARTDATE", SqlDbType.DateTime)
            ' To record an open shift with no end date, the caller must assign DBNull.Value. A
            ' .NET Nothing leaves the parameter without a value.
            cmdOperatorTimeAndAttendance.Parameters.Add("@DENDDATE", SqlDbType.DateTime)
            cmdOperatorTimeAndAttendance.Parameters.Add("@LCOMPLETE", SqlDbType.Bit)
            cmdOperatorTimeAndAttendance.Parameters.Add("@LAUTOOFF", SqlDbType.Bit)
            cmdOperatorTimeAndAttendance.Parameters.Add("@DTLASTEDIT", SqlDbType.DateTime)

            ' Every job type Process_Jobs handles reloads its whole table, so one waiting job of a
            ' type is enough and Remove_Duplicate_Jobs purges the rest.
            JOBNAMES = New String() {"TAX", "SUPPLIER", "DEPARTMENT", "GROUP", "PLU", "UPDATE", "QUESTION", "CONDIMENT", "SALESUNIT", "PRICESHIFT", "SCREEN", "OPENPRICE", "OPERATOR", "MIXMATCH", "CUSTOMER", "CUSTOMERGRP", "CUSTOMERGROUP", "LOCATION", "REASON", "CURRENCY", "COMMISSION", "LOYALTY", "DISPLAY", "RECEIPT", "TENDER", "HOTCODE", "CHALKBOARD", "POSTSALE", "CHARGESHEET", "ENQUIRYDISPLAY", "STOCKLEVELS", "MENU"}
        Catch ex As Exception
            ' Both lines go to the log, but the False return is the only signal the caller gets.
            ' The exception itself is not rethrown.
            Log.Write_Log("Failed to initialise Beltarix connection")
            Log.Write_Log("Message: " & ex.Message)
            Return False
        End Try

        Return True
    End Function

    Public Function Test_Connection() As Boolean
        Try
            ' Opens a separate connection from the stored string, so the test neither opens nor
            ' disturbs m_Conn. Any failure to open is caught below and turns into False.
            Using l_conn As New SqlConnection(m_ConnectionString)
                l_conn.Open()
                l_conn.Close()
                l_conn.Dispose()
            End Using
            Return True
        Catch ex As Exception
            ' Only the fixed text is logged. The exception message is dropped, unlike in
            ' Init_Beltarix.
            Log.Write_Log("Inno connection invalid")
        End Try
        Return False
    End Function

    Public Function Jobs_Waiting() As Boolean
        ' The Fill opens and closes its own connection from m_ConnectionString, so m_Conn is not
        ' needed. The string 'False' is converted by SQL Server to bit 0, which matches jobs not
        ' yet actioned. Since the rows are filtered to one till, they effectively come back oldest
        ' Job_Date first.
        Dim l_da As New SqlDataAdapter("SELECT * FROM CES_SYNC_V3 WHERE Actioned='False' AND Till_ID=@TillId ORDER BY Till_ID, Job_Date", m_ConnectionString)
        ' AddWithValue takes its type from whatever the config read returns. The server then
        ' converts that value to compare it with Till_ID.
        l_da.SelectCommand.Parameters.AddWithValue("@TillId", cfgSettings.Read_Config_Value("Touch/TillId", ""))
        ' The old DataSet is discarded here. Any rows a caller was still holding from an earlier
        ' check are no longer reachable through m_ds.
        m_ds = New DataSet
        l_da.Fill(m_ds, "CES_SYNC")

        ' Remove_Duplicate_Jobs runs only when at least one job came back, and only after m_ds
        ' holds the new CES_SYNC table. With no jobs, it is skipped and the function returns
        ' False.
        If m_ds.Tables("CES_SYNC").Rows.Count > 0 Then
            Remove_Duplicate_Jobs()
            Return True
        Else
            Return False
        End If

    End Function

    Public Function Deletes_Waiting() As Boolean
        ' Unlike the job check, this query has no Actioned filter. Every CES_DELETE_V3 row for
        ' this till counts as waiting until a purge removes it by Job_Id.
        Dim l_da As New SqlDataAdapter("SELECT * FROM CES_DELETE_V3 WHERE Till_ID=@TillId ORDER BY Till_ID, Job_Date", m_ConnectionString)
        l_da.SelectCommand.Parameters.AddWithValue("@TillId", cfgSettings.Read_Config_Value("Touch/TillId", ""))
        m_ds = New DataSet
        ' The rows are stored under the table name CES_DELETE, which is the only table in m_ds
        ' after this call.
        l_da.Fill(m_ds, "CES_DELETE")

        ' No duplicate removal happens here. Repeated delete jobs for the same till are all
        ' returned, in Job_Date order.
        If m_ds.Tables("CES_DELETE").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function Stocks_Waiting() As Boolean
        ' Stock jobs are matched on a TillCode column rather than Till_ID. As with deletes, there
        ' is no Actioned filter, so a row counts as waiting until cmdStockPurge removes it.
        Dim l_da As New SqlDataAdapter("SELECT * FROM CES_STOCK_V3 WHERE TillCode=@TillId ORDER BY Job_Date", m_ConnectionString)
        l_da.SelectCommand.Parameters.AddWithValue("@TillId", cfgSettings.Read_Config_Value("Touch/TillId", ""))
        m_ds = New DataSet
        l_da.Fill(m_ds, "CES_STOCK")

        ' True only when at least one stock row exists for this till. The rows stay in m_ds under
        ' CES_STOCK until the next queue check replaces the DataSet.
        If m_ds.Tables("CES_STOCK").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Module
