Imports System.Data.SqlClient

Partial Module Inno
    ''' <summary>
    ''' Every connection and data adapter in this module is built from this string, so it must be
    ''' set before the connection test or any waiting check runs.
    ''' </summary>
    Private m_ConnectionString As String
    Private m_Conn As SqlConnection
    Private cmdCustomerAddressInsert As SqlCommand
    Private cmdCustomerCardInsert As SqlCommand
    Private cmdCustomerInsert As SqlCommand
    Private cmdJobInsert As SqlCommand
    ''' <summary>
    ''' Holds the rows from whichever waiting check ran last.
    ''' </summary>
    Private m_ds As DataSet

    ''' <summary>
    ''' Every command is bound to the connection object held in m_Conn when it is built, so m_Conn
    ''' must be assigned first. Replacing m_Conn later leaves these commands on the old connection.
    ''' Parameters are declared without values, and callers must set each Value before executing.
    ''' </summary>
    Private Sub Init_Customer_Commands()
        ' SqlClient binds parameters by name, so each @name in the VALUES list needs a matching
        ' Add below. The Adds do not have to follow the column order.
        cmdCustomerCardInsert = New SqlCommand("INSERT INTO Touch_Customer_Card ([CUNIQUEID], [CUSTOMERCUNIQUEID], [CNUMBER], [CNAME], [CPHOTO]) VALUES (@CUNIQUEID,@CUSTOMERCUNIQUEID, @CNUMBER, @CNAME, @CPHOTO)", m_Conn)
        ' Card and address strings are sent as NChar, while the customer insert uses VarChar. A
        ' string longer than the declared size is truncated to that size when sent.
        cmdCustomerCardInsert.Parameters.Add("@CUNIQUEID", SqlDbType.NChar, 10)
        cmdCustomerCardInsert.Parameters.Add("@CUSTOMERCUNIQUEID", SqlDbType.NChar, 10)
        cmdCustomerCardInsert.Parameters.Add("@CNUMBER", SqlDbType.NChar, 30)
        cmdCustomerCardInsert.Parameters.Add("@CNAME", SqlDbType.NChar, 30)
        cmdCustomerCardInsert.Parameters.Add("@CPHOTO", SqlDbType.NChar, 30)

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
        ' Date parameters carry only the calendar day, so any time of day on FirstDate,
        ' ExpiryDate, lastsale and the other Date fields is dropped. Only dsignedin and dlastedit
        ' are DateTime and keep the time.
        cmdCustomerInsert.Parameters.Add("@FirstDate", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@ExpiryDate", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@lastsale", SqlDbType.Date)
        cmdCustomerInsert.Parameters.Add("@salesvalue", SqlDbType.Decimal, 12, 2)
        cmdCustomerInsert.Parameters.Add("@salescount", SqlDbType.BigInt)
        cmdCustomerInsert.Parameters.Add("@stop", SqlDbType.Bit)
        cmdCustomerInsert.Parameters.Add("@followon", SqlDbType.VarChar, 20)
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

        ' Job_Id and Till_Id take Guid values. Jobs_Waiting filters on Actioned, so a job inserted
        ' with Actioned False is picked up by the next check for the same till.
        cmdJobInsert = New SqlCommand("INSERT INTO CES_SYNC_V3 ([Job_Id], [Till_Id], [Job_Type], [Job_date], [Actioned]) VALUES (@Job_Id, @Till_Id, @Job_Type, @Job_date, @Actioned)", m_Conn)
        cmdJobInsert.Parameters.Add("@Job_Id", SqlDbType.UniqueIdentifier)
        cmdJobInsert.Parameters.Add("@Till_Id", SqlDbType.UniqueIdentifier)
        cmdJobInsert.Parameters.Add("@Job_Type", SqlDbType.NVarChar, 20)
        cmdJobInsert.Parameters.Add("@Job_Date", SqlDbType.DateTime)
        cmdJobInsert.Parameters.Add("@Actioned", SqlDbType.Bit)
    End Sub

    ''' <summary>
    ''' Opens a separate short-lived connection only to prove the connection string works. m_Conn is
    ''' neither opened nor changed. Any exception gives False with a fixed log message, so the
    ''' underlying error text is not recorded.
    ''' </summary>
    Public Function Test_Connection() As Boolean
        Try
            Using l_conn As New SqlConnection(m_ConnectionString)
                l_conn.Open()
                l_conn.Close()
                l_conn.Dispose()
            End Using
            Return True
        Catch ex As Exception
            Log.Write_Log("Inno connection invalid")
        End Try
        Return False
    End Function

    Public Function Jobs_Waiting() As Boolean
        ' SQL Server converts the string 'False' to bit 0, so only jobs not yet actioned match.
        ' Because Till_ID is fixed by the filter, the sort is effectively oldest Job_Date first.
        Dim l_da As New SqlDataAdapter("SELECT * FROM CES_SYNC_V3 WHERE Actioned='False' AND Till_ID=@TillId ORDER BY Till_ID, Job_Date", m_ConnectionString)
        ' The till id is passed as a parameter rather than joined into the SQL text, so the config
        ' value cannot change the shape of the query.
        l_da.SelectCommand.Parameters.AddWithValue("@TillId", cfgSettings.Read_Config_Value("Touch/TillId", ""))
        ' Each of the three waiting checks replaces m_ds with a new DataSet, so only the table
        ' from the most recent check survives. Read its rows before calling another check.
        m_ds = New DataSet
        ' Fill opens and closes its own connection from the connection string and does not use
        ' m_Conn. A connection or query failure throws out of this function, because nothing here
        ' catches it. The same holds for the delete and stock checks.
        l_da.Fill(m_ds, "CES_SYNC")

        If m_ds.Tables("CES_SYNC").Rows.Count > 0 Then
            ' Duplicate removal runs only when pending rows were found, and only straight after
            ' m_ds has been refilled with this till's unactioned jobs.
            Remove_Duplicate_Jobs()
            Return True
        Else
            Return False
        End If

    End Function

    Public Function Deletes_Waiting() As Boolean
        ' There is no Actioned filter here, unlike the sync check, so every row for this till
        ' counts as waiting.
        Dim l_da As New SqlDataAdapter("SELECT * FROM CES_DELETE_V3 WHERE Till_ID=@TillId ORDER BY Till_ID, Job_Date", m_ConnectionString)
        l_da.SelectCommand.Parameters.AddWithValue("@TillId", cfgSettings.Read_Config_Value("Touch/TillId", ""))
        m_ds = New DataSet
        l_da.Fill(m_ds, "CES_DELETE")

        If m_ds.Tables("CES_DELETE").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function Stocks_Waiting() As Boolean
        ' Stock jobs are matched on TillCode rather than Till_ID, but against the same configured
        ' till id value.
        Dim l_da As New SqlDataAdapter("SELECT * FROM CES_STOCK_V3 WHERE TillCode=@TillId ORDER BY Job_Date", m_ConnectionString)
        l_da.SelectCommand.Parameters.AddWithValue("@TillId", cfgSettings.Read_Config_Value("Touch/TillId", ""))
        m_ds = New DataSet
        l_da.Fill(m_ds, "CES_STOCK")

        If m_ds.Tables("CES_STOCK").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Module
