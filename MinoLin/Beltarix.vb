' Prepares a reusable parameterized INSERT that writes one row into Touch_AllSales over the
' module's shared connection m_Conn. Init_Allsales_Commands builds the statement text, declares
' each parameter with its SQL type and stores the result in cmdAllSalesInsert; no parameter values
' are assigned here. The order of calls matters: m_Conn must be set before Init_Allsales_Commands
' runs, and the command must be initialised before any code fills its parameter values and
' executes it.
Partial Module Beltarix

    ''' <summary>
    ''' Stays Nothing until Init_Allsales_Commands runs, so using it earlier raises a
    ''' NullReferenceException; after that the one command object can be reused for many rows, with
    ''' only its parameter values changing between executions.
    ''' </summary>
    Private cmdAllSalesInsert As SqlClient.SqlCommand

    ''' <summary>
    ''' Only builds the command; it neither opens the connection nor executes anything, and each
    ''' call replaces the stored command with a fresh one whose parameters have no values.
    ''' </summary>
    Private Sub Init_Allsales_Commands()

        ' The command captures whatever connection object m_Conn refers to at this moment, so
        ' assigning a different connection to m_Conn later does not change the one this command
        ' uses. Each @name placeholder in the VALUES list is matched to a parameter by name, not
        ' by position, so adding a column means editing the column list, the VALUES list and the
        ' Parameters.Add calls together.
        cmdAllSalesInsert = New SqlClient.SqlCommand(
                "INSERT INTO Touch_AllSales ([TILLIDX], [TYPE], [BRANCH], [TERMINAL], [TRANSNO], [OPERATOR], [Date], [TIME], [PLU], [DESC], [QTY], [UNITQTY], [COST], [VATCODE], [VATAMOUNT], [UNITPRICE], [TOTALPRICE], [REFDREASON], [DISCAMOUNT], [DISCREASON], [MIXAMOUNT], [MIXMATCH], [SHIFTDISC], [SHIFTTABLE], [FREETEXT1], [FREETEXT2], [FREETEXT3], [CHANGE], [TENDER1], [TENDER2], [TENDER3], [TENDER4], [TENDER5], [TENDER6], [TENDER7], [TENDER8], [TENDER9], [TENDER10], [TENDER11], [TENDER12], [ACCCODE], [ACCREF], [CUSTCODE], [CADDRESSID], [LOYPOINTS], [CHARGE], [SHEET], [CONDIMENT1], [CONDIMENT2], [CONDIMENT3], [REMOTEPRN], [PRINTED], [FIRST], [REPORTDATE], [COVERS], [SERIALNUM], [Q1], [Q2], [Q3], [QTYDES], [PRICECHG], [CD_NO], [EXPORT1], [EXPORT2], [RATE_START], [LEXPORT], [NSTDPRICE], [ISTATUS], [NNSREASON], [LUNCEXPORT], [DDYSLDATE], [NCASHBACK], [NROUNDING], [LPRINTED], [NVOREASON], [CUOV], [CTRANSREF], [LSHIFT], [NLINENO], [IPRICELVL], [LCOMPLETED], [NMMQTY], [LFLAG], [CMMATCHID], [NDEPOSIT], [LRECIPE], [NSEAT], [NCOURSE], [CCERTNO], [LRECHEAD], [CGENERIC], [NPLUSPER], [CUNIQUEID], [NORDERLINE], [NWIDTH], [NLENGTH], [CTAXCODES], [CDEPOREF], [NREDMPTS], [LMARKUP], [DTFINAL], [DTLASTEDIT], [CUKEY], [CTSUFFIX], [CEODID], [LRECITEM], [NTAXSHIFT], [LREFUNDED], [LOYCODE], [LSTKUPDTD]) " &
                "Values (@TILLIDX, @TYPE, @BRANCH, @TERMINAL, @TRANSNO, @OPERATOR, @Date, @TIME, @PLU, @DESC, @QTY, @UNITQTY, @COST, @VATCODE, @VATAMOUNT, @UNITPRICE, @TOTALPRICE, @REFDREASON, @DISCAMOUNT, @DISCREASON, @MIXAMOUNT, @MIXMATCH, @SHIFTDISC, @SHIFTTABLE, @FREETEXT1, @FREETEXT2, @FREETEXT3, @CHANGE, @TENDER1, @TENDER2, @TENDER3, @TENDER4, @TENDER5, @TENDER6, @TENDER7, @TENDER8, @TENDER9, @TENDER10, @TENDER11, @TENDER12, @ACCCODE, @ACCREF, @CUSTCODE, @CADDRESSID, @LOYPOINTS, @CHARGE, @SHEET, @CONDIMENT1, @CONDIMENT2, @CONDIMENT3, @REMOTEPRN, @PRINTED, @FIRST, @REPORTDATE, @COVERS, @SERIALNUM, @Q1, @Q2, @Q3, @QTYDES, @PRICECHG, @CD_NO, @EXPORT1, @EXPORT2, @RATE_START, @LEXPORT, @NSTDPRICE, @ISTATUS, @NNSREASON, @LUNCEXPORT, @DDYSLDATE, @NCASHBACK, @NROUNDING, @LPRINTED, @NVOREASON, @CUOV, @CTRANSREF, @LSHIFT, @NLINENO, @IPRICELVL, @LCOMPLETED, @NMMQTY, @LFLAG, @CMMATCHID, @NDEPOSIT, @LRECIPE, @NSEAT, @NCOURSE, @CCERTNO, @LRECHEAD, @CGENERIC, @NPLUSPER, @CUNIQUEID, @NORDERLINE, @NWIDTH, @NLENGTH, @CTAXCODES, @CDEPOREF, @NREDMPTS, @LMARKUP, @DTFINAL, @DTLASTEDIT, @CUKEY, @CTSUFFIX, @CEODID, @LRECITEM, @NTAXSHIFT, @LREFUNDED, @LOYCODE, @LSTKUPDTD)",
                m_Conn)
        ' The declared types decide how SqlClient converts each Value. A parameter whose Value is
        ' still Nothing when the command runs makes SqlClient report that it was not supplied, so
        ' a SQL NULL must be passed as DBNull.Value. This first parameter expects a Guid.
        cmdAllSalesInsert.Parameters.Add("@TILLIDX", SqlDbType.UniqueIdentifier)
        ' Char is fixed length, so a one-character value is stored padded with a trailing space to
        ' two characters.
        cmdAllSalesInsert.Parameters.Add("@TYPE", SqlDbType.Char, 2)
        ' SmallInt accepts -32768 to 32767; a value such as 40000 makes the command fail when it
        ' executes rather than being stored.
        cmdAllSalesInsert.Parameters.Add("@BRANCH", SqlDbType.SmallInt)
        cmdAllSalesInsert.Parameters.Add("@TERMINAL", SqlDbType.SmallInt)
        ' BigInt lets transaction numbers go past the Int limit of 2147483647.
        cmdAllSalesInsert.Parameters.Add("@TRANSNO", SqlDbType.BigInt)
        ' For VarChar the size is the most characters sent, and SqlClient cuts a longer string to
        ' that length without an error, so a 25-character operator name is stored as its first 20
        ' characters.
        cmdAllSalesInsert.Parameters.Add("@OPERATOR", SqlDbType.VarChar, 20)
        ' Date keeps only the calendar day and drops any time part of the value; the time of day
        ' travels separately as text in @TIME.
        cmdAllSalesInsert.Parameters.Add("@DATE", SqlDbType.Date)
        ' Limited to five characters, so a value like "12:30:45" reaches the table as "12:30".
        cmdAllSalesInsert.Parameters.Add("@TIME", SqlDbType.VarChar, 5)
        cmdAllSalesInsert.Parameters.Add("@PLU", SqlDbType.VarChar, 16)
        cmdAllSalesInsert.Parameters.Add("@DESC", SqlDbType.VarChar, 30)
        cmdAllSalesInsert.Parameters.Add("@QTY", SqlDbType.Decimal, 8, 4)
        cmdAllSalesInsert.Parameters.Add("@UNITQTY", SqlDbType.Decimal, 8, 4)
        cmdAllSalesInsert.Parameters.Add("@COST", SqlDbType.Decimal, 12, 4)
        cmdAllSalesInsert.Parameters.Add("@VATCODE", SqlDbType.SmallInt)
        cmdAllSalesInsert.Parameters.Add("@VATAMOUNT", SqlDbType.Decimal, 12, 2)
        cmdAllSalesInsert.Parameters.Add("@UNITPRICE", SqlDbType.Decimal, 12, 2)
        cmdAllSalesInsert.Parameters.Add("@TOTALPRICE", SqlDbType.Decimal, 12, 2)
        cmdAllSalesInsert.Parameters.Add("@REFDREASON", SqlDbType.SmallInt)
        cmdAllSalesInsert.Parameters.Add("@DISCAMOUNT", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@DISCREASON", SqlDbType.SmallInt)
        cmdAllSalesInsert.Parameters.Add("@MIXAMOUNT", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@MIXMATCH", SqlDbType.SmallInt)
        cmdAllSalesInsert.Parameters.Add("@SHIFTDISC", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@SHIFTTABLE", SqlDbType.SmallInt)
        cmdAllSalesInsert.Parameters.Add("@FREETEXT1", SqlDbType.VarChar, 30)
        cmdAllSalesInsert.Parameters.Add("@FREETEXT2", SqlDbType.VarChar, 30)
        cmdAllSalesInsert.Parameters.Add("@FREETEXT3", SqlDbType.VarChar, 30)
        cmdAllSalesInsert.Parameters.Add("@CHANGE", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER1", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER2", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER3", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER4", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER5", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER6", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER7", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER8", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER9", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER10", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER11", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@TENDER12", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@ACCCODE", SqlDbType.VarChar, 20)
        cmdAllSalesInsert.Parameters.Add("@ACCREF", SqlDbType.VarChar, 20)
        cmdAllSalesInsert.Parameters.Add("@CUSTCODE", SqlDbType.VarChar, 20)
        cmdAllSalesInsert.Parameters.Add("@CADDRESSID", SqlDbType.VarChar, 10)
        cmdAllSalesInsert.Parameters.Add("@LOYPOINTS", SqlDbType.Decimal, 10, 0)
        cmdAllSalesInsert.Parameters.Add("@CHARGE", SqlDbType.SmallInt)
        cmdAllSalesInsert.Parameters.Add("@SHEET", SqlDbType.BigInt)
        cmdAllSalesInsert.Parameters.Add("@CONDIMENT1", SqlDbType.VarChar, 20)
        cmdAllSalesInsert.Parameters.Add("@CONDIMENT2", SqlDbType.VarChar, 20)
        cmdAllSalesInsert.Parameters.Add("@CONDIMENT3", SqlDbType.VarChar, 20)
        cmdAllSalesInsert.Parameters.Add("@REMOTEPRN", SqlDbType.SmallInt)
        ' Bit takes a Boolean, stored as 1 for True and 0 for False.
        cmdAllSalesInsert.Parameters.Add("@PRINTED", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@FIRST", SqlDbType.Bit)
        ' Also a Date, so any time of day in the value passed here is lost as well.
        cmdAllSalesInsert.Parameters.Add("@REPORTDATE", SqlDbType.Date)
        cmdAllSalesInsert.Parameters.Add("@COVERS", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@SERIALNUM", SqlDbType.VarChar, 48)
        cmdAllSalesInsert.Parameters.Add("@Q1", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@Q2", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@Q3", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@QTYDES", SqlDbType.VarChar, 8)
        cmdAllSalesInsert.Parameters.Add("@PRICECHG", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@CD_NO", SqlDbType.SmallInt)
        ' DateTime, unlike the Date parameters, keeps both the day and the time of day.
        cmdAllSalesInsert.Parameters.Add("@EXPORT1", SqlDbType.DateTime)
        cmdAllSalesInsert.Parameters.Add("@EXPORT2", SqlDbType.DateTime)
        cmdAllSalesInsert.Parameters.Add("@RATE_START", SqlDbType.DateTime)
        cmdAllSalesInsert.Parameters.Add("@LEXPORT", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@NSTDPRICE", SqlDbType.Decimal, 10, 2)
        cmdAllSalesInsert.Parameters.Add("@ISTATUS", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@NNSREASON", SqlDbType.SmallInt)
        cmdAllSalesInsert.Parameters.Add("@LUNCEXPORT", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@DDYSLDATE", SqlDbType.Date)
        cmdAllSalesInsert.Parameters.Add("@NCASHBACK", SqlDbType.Decimal, 10, 2)
        cmdAllSalesInsert.Parameters.Add("@NROUNDING", SqlDbType.Decimal, 6, 2)
        cmdAllSalesInsert.Parameters.Add("@LPRINTED", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@NVOREASON", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@CUOV", SqlDbType.VarChar, 3)
        cmdAllSalesInsert.Parameters.Add("@CTRANSREF", SqlDbType.VarChar, 10)
        cmdAllSalesInsert.Parameters.Add("@LSHIFT", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@NLINENO", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@IPRICELVL", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@LCOMPLETED", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@NMMQTY", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@LFLAG", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@CMMATCHID", SqlDbType.VarChar, 10)
        cmdAllSalesInsert.Parameters.Add("@NDEPOSIT", SqlDbType.Decimal, 8, 2)
        cmdAllSalesInsert.Parameters.Add("@LRECIPE", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@NSEAT", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@NCOURSE", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@CCERTNO", SqlDbType.VarChar, 11)
        cmdAllSalesInsert.Parameters.Add("@LRECHEAD", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@CGENERIC", SqlDbType.VarChar, 2)
        cmdAllSalesInsert.Parameters.Add("@NPLUSPER", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@CUNIQUEID", SqlDbType.VarChar, 10)
        cmdAllSalesInsert.Parameters.Add("@NORDERLINE", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@NWIDTH", SqlDbType.Decimal, 7, 2)
        cmdAllSalesInsert.Parameters.Add("@NLENGTH", SqlDbType.Decimal, 7, 2)
        cmdAllSalesInsert.Parameters.Add("@CTAXCODES", SqlDbType.VarChar, 10)
        cmdAllSalesInsert.Parameters.Add("@CDEPOREF", SqlDbType.VarChar, 10)
        cmdAllSalesInsert.Parameters.Add("@NREDMPTS", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@LMARKUP", SqlDbType.Bit)
        ' SQL Server DateTime only covers the years 1753 to 9999, so a .NET DateTime.MinValue
        ' fails when the command executes; an unset moment has to be sent as DBNull.Value.
        cmdAllSalesInsert.Parameters.Add("@DTFINAL", SqlDbType.DateTime)
        cmdAllSalesInsert.Parameters.Add("@DTLASTEDIT", SqlDbType.DateTime)
        cmdAllSalesInsert.Parameters.Add("@CUKEY", SqlDbType.VarChar, 16)
        cmdAllSalesInsert.Parameters.Add("@CTSUFFIX", SqlDbType.VarChar, 2)
        cmdAllSalesInsert.Parameters.Add("@CEODID", SqlDbType.VarChar, 10)
        cmdAllSalesInsert.Parameters.Add("@LRECITEM", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@NTAXSHIFT", SqlDbType.Int)
        cmdAllSalesInsert.Parameters.Add("@LREFUNDED", SqlDbType.Bit)
        cmdAllSalesInsert.Parameters.Add("@LOYCODE", SqlDbType.VarChar, 20)
        ' With this last parameter added, the command is complete; callers must still give every
        ' parameter a value before each execution.
        cmdAllSalesInsert.Parameters.Add("@LSTKUPDTD", SqlDbType.Bit)

    End Sub

End Module
