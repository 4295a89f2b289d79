Partial Module Touch

    ''' <summary>
    ''' Builds every product-table command once against m_conn, so callers only fill in parameter
    ''' values and execute. Nothing runs here; no statement reaches the database until a caller
    ''' executes it. Each command keeps the connection object it was given here. If m_conn is later
    ''' replaced by a new connection object, these commands still point at the old one, so this
    ''' method must be run again.
    ''' </summary>
    Private Sub Init_PLU_Commands()
        ' Every statement in this method uses OLE DB positional placeholders. Each ? is filled by
        ' the parameter at the same position, not by name, so the names added below are only
        ' labels. Backticks quote table and column names so that words such as desc, min, max,
        ' stop and stock are read as columns and not as keywords or functions. This delete removes
        ' every row whose cuniqueid equals the value. No match is not an error; ExecuteNonQuery
        ' then returns 0.
        cmdPluDelete = New OleDb.OleDbCommand("DELETE FROM `stock` WHERE `cuniqueid`=?", m_conn)
        ' Size 0 leaves the length to be taken from the value assigned before execution, so an id
        ' of any length is sent in full.
        cmdPluDelete.Parameters.Add("cuniqueid", OleDb.OleDbType.Char, 0)

        ' Deletes by product code, not by unique id. If several rows share the same plu, all of
        ' them are removed by one call.
        cmdPLUDeleteID = New OleDb.OleDbCommand("DELETE FROM `stock` WHERE `plu`=?", m_conn)
        ' The single placeholder in this delete takes this parameter by position. Nothing here
        ' trims or changes the case of the value, so the caller must pass the code in the form
        ' stored in the plu column.
        cmdPLUDeleteID.Parameters.Add("plu", OleDb.OleDbType.Char, 0)

        ' Returns a count, not the row. ExecuteScalar gives 0 when no row has this unique id, and
        ' a result above 1 means the id occurs more than once in stock. The provider picks the
        ' numeric type of the count, so convert the scalar rather than casting it straight to
        ' Integer.
        cmdPLUFind = New OleDb.OleDbCommand("SELECT COUNT(*) FROM `stock` WHERE `cuniqueid`=?", m_conn)
        ' The count query's only placeholder. The id is compared exactly as assigned, so a caller
        ' checking before cmdPLUInsert should assign the same text it will give that command's
        ' cuniqueid parameter.
        cmdPLUFind.Parameters.Add("cuniqueid", OleDb.OleDbType.Char, 0)

        ' Same existence check keyed by product code. A count above 1 means several rows carry
        ' this plu, and the delete and update by plu would then affect all of them.
        cmdPLUFindID = New OleDb.OleDbCommand("SELECT COUNT(*) FROM `stock` WHERE `plu`=?", m_conn)
        ' This is the only parameter. A count of 0 here means cmdPLUUpdateID, run with the same
        ' plu, would change no rows.
        cmdPLUFindID.Parameters.Add("plu", OleDb.OleDbType.Char, 0)

        ' Full-row update located by cuniqueid. plu is in the SET list, so this command can change
        ' a product's code while keeping its unique id. cuniqueid itself is never written by it.
        ' The SET list has 139 placeholders and the WHERE clause one more, matching the 140
        ' parameters below in exactly this order. Adding, removing or moving a column here needs
        ' the same change in the parameter list at the same position, or values land in the wrong
        ' columns.
        cmdPLUUpdate = New OleDb.OleDbCommand("UPDATE `stock` SET `plu`=?, `dept`=?, `cost`=?, `vatcode`=?,`vatrate`=?, `qty1`=?, `price1`=?, `qty2`=?, `price2`=?, `qty3`=?, `price3`=?, `qty4`=?, `price4`=?, `qty5`=?, `price5`=?, `qty6`=?, `price6`=?, `stock`=?, `caseqty`=?, `min`=?, `max`=?, `stop`=?, `mixmatch`=?, `pshift1`=?, `pshift2`=?, `pshift3`=?, `pshift4`=?, `pshift5`=?, `pshift6`=?, `followon`=?, `bonus`=?, `kitchen`=?, `opalert`=?, `prnalert`=?, `comment1`=?, `comment2`=?, `comment3`=?, `location`=?, `condiment1`=?, `condiment2`=?, `condiment3`=?, `qtydes1`=?, `qtydes2`=?, `qtydes3`=?, `qtydes4`=?, `qtydes5`=?, `qtydes6`=?, `lastsold`=?, `lastrece`=?, `lastorder`=?, `serialmin`=?, `serialmax`=?, `opcomment`=?, `question1`=?, `question2`=?, `question3`=?, `comprece`=?, `opening`=?, `stockin`=?, `stockout`=?, `avgcost`=?, `lasttake`=?, `maxdisc`=?, `loypoints`=?, `compstock`=?, `postsale`=?, `takeout`=?, `nonstock`=?, `custpts`=?, `photo`=?, `remtext1`=?, `remtext2`=?, `loyex`=?, `redonrem`=?, `shelf_lab`=?, `prod_lab`=?, `sales_qty`=?, `casecost`=?, `saleslabel`=?, `labelprn`=?, `cwmgroup`=?, `cwmplu`=?, `nuovqty`=?, `cuovlabel`=?, `nweight`=?, `lweighable`=?, `cgroupid`=?, `nonorder`=?, `lghost`=?, `nghostsell`=?, `nghostmsel`=?, `cmasterplu`=?, `lmodifier`=?, `cdefloc`=?, `letopup`=?, `lrecipe`=?, `lonfly`=?, `luncexport`=?, `ltracking`=?, `ndcstubs`=?, `lrepair`=?, `nrepmargin`=?, `ldcmeasure`=?, `nwsfcolour`=?, `nwsbcolour`=?, `lwsexclude`=?, `lsageexcl`=?, `nwsseq`=?, `lusepict`=?, `lnontax`=?, `ltrainee`=?, `lnoreturn`=?, `lwsconsol`=?, `lascondi`=?, `lusedmm`=?, `ctheme`=?, `nrcpremote`=?, `mrcpinst`=?, `lrcpdispla`=?, `lrcpdtrain`=?, `nthfcolour`=?, `lvoucher`=?, `lvchaccnt`=?, `lvchticket`=?, `lvchserial`=?, `lfreqplu`=?, `ifrequency`=?, `ldelivery`=?, `ilabwareid`=?, `lpackage`=?, `nthbcolour`=?, `linsurance`=?, `nonorderu`=?, `dtlastedit`=?, `leodprint`=?, `lwghtbcode`=?,`supp`=?, `suppcode`=?, `desc`=? WHERE `cuniqueid`=?", m_conn)
        ' Each parameter names its source column with DataRowVersion.Current. When a data adapter
        ' runs the command, the value is taken from the row's current, edited values. When the
        ' command is run directly, each Value must be set by the caller before execution.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("plu", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "plu", DataRowVersion.Current, False, Nothing))
        ' Position 2 of 140, filling `dept`=? right after plu. It is text bound as Char with size
        ' 0, like plu.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("dept", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "dept", DataRowVersion.Current, False, Nothing))
        ' Precision 11 with scale 2 allows nine digits before the point and two after, so the
        ' largest amount is 999999999.99.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("cost", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "cost", DataRowVersion.Current, False, Nothing))
        ' Precision 1, scale 0: a single whole digit, 0 to 9.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("vatcode", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "vatcode", DataRowVersion.Current, False, Nothing))
        ' Precision 6, scale 2: up to 9999.99.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("vatrate", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 6, 2, "vatrate", DataRowVersion.Current, False, Nothing))
        ' Precision 7, scale 4 leaves three whole digits, so quantities run up to 999.9999. A
        ' value of 1000 or more does not fit. Each qtyN is followed by priceN, matching the
        ' pairing in the SET list.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qty1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty1", DataRowVersion.Current, False, Nothing))
        ' Same 11,2 shape as cost, up to 999999999.99. The next five qty/price pairs repeat the
        ' same sizes.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("price1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price1", DataRowVersion.Current, False, Nothing))
        ' Position 8 of 140, filling `qty2`=?. For example, 12.5 fits the 7,4 shape as 12.5000,
        ' but 1000 needs four whole digits and does not fit.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qty2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty2", DataRowVersion.Current, False, Nothing))
        ' Position 9, filling `price2`=?. A price of 4.50 fits with its two decimals.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("price2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price2", DataRowVersion.Current, False, Nothing))
        ' Position 10, filling `qty3`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qty3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty3", DataRowVersion.Current, False, Nothing))
        ' Position 11, filling `price3`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("price3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price3", DataRowVersion.Current, False, Nothing))
        ' Position 12, filling `qty4`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qty4", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty4", DataRowVersion.Current, False, Nothing))
        ' Position 13, filling `price4`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("price4", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price4", DataRowVersion.Current, False, Nothing))
        ' Position 14, filling `qty5`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qty5", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty5", DataRowVersion.Current, False, Nothing))
        ' Position 15, filling `price5`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("price5", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price5", DataRowVersion.Current, False, Nothing))
        ' Position 16, filling `qty6`=?, the last quantity of the six pairs.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qty6", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty6", DataRowVersion.Current, False, Nothing))
        ' Position 17, filling `price6`=?. Stock follows at position 18, so inserting a seventh
        ' pair would need a new placeholder here and in the SET list at the same position.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("price6", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price6", DataRowVersion.Current, False, Nothing))
        ' Precision 11, scale 4: seven whole digits and four decimals, so up to 9999999.9999. This
        ' is the column that the per-location total command at the end of this method also writes.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("stock", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stock", DataRowVersion.Current, False, Nothing))
        ' Precision 8, scale 0: whole numbers up to 99999999. min and max use the same shape.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("caseqty", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "caseqty", DataRowVersion.Current, False, Nothing))
        ' Position 20, filling `min`=?. Scale 0 leaves no decimal places, so whole values such as
        ' 12 fit.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("min", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "min", DataRowVersion.Current, False, Nothing))
        ' Position 21, filling `max`=?. Nothing in this command compares it with min, so both are
        ' written exactly as assigned.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("max", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "max", DataRowVersion.Current, False, Nothing))
        ' Single-digit whole value, 0 to 9, like vatcode.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("stop", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "stop", DataRowVersion.Current, False, Nothing))
        ' Precision 4, scale 0: whole numbers up to 9999. The six pshift values below use the same
        ' shape.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("mixmatch", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "mixmatch", DataRowVersion.Current, False, Nothing))
        ' Position 24, filling `pshift1`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("pshift1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift1", DataRowVersion.Current, False, Nothing))
        ' Position 25, filling `pshift2`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("pshift2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift2", DataRowVersion.Current, False, Nothing))
        ' Position 26, filling `pshift3`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("pshift3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift3", DataRowVersion.Current, False, Nothing))
        ' Position 27, filling `pshift4`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("pshift4", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift4", DataRowVersion.Current, False, Nothing))
        ' Position 28, filling `pshift5`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("pshift5", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift5", DataRowVersion.Current, False, Nothing))
        ' Position 29, filling `pshift6`=?. Followon comes next at position 30.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("pshift6", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift6", DataRowVersion.Current, False, Nothing))
        ' Text columns are bound as Char with size 0, so the sent length follows the assigned
        ' string.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("followon", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "followon", DataRowVersion.Current, False, Nothing))
        ' Whole number up to 99999999.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("bonus", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "bonus", DataRowVersion.Current, False, Nothing))
        ' Position 32, filling `kitchen`=?. Its 4,0 shape allows up to 9999, far less than the
        ' 99999999 allowed for bonus just before it.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("kitchen", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "kitchen", DataRowVersion.Current, False, Nothing))
        ' opalert and prnalert are single digits, 0 to 9.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("opalert", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "opalert", DataRowVersion.Current, False, Nothing))
        ' Position 34, filling `prnalert`=?. A value of 10 has two digits and does not fit
        ' precision 1.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("prnalert", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "prnalert", DataRowVersion.Current, False, Nothing))
        ' Position 35, filling `comment1`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("comment1", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment1", DataRowVersion.Current, False, Nothing))
        ' Position 36, filling `comment2`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("comment2", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment2", DataRowVersion.Current, False, Nothing))
        ' Position 37, filling `comment3`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("comment3", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment3", DataRowVersion.Current, False, Nothing))
        ' Position 38, filling `location`=?. It is text, so its length follows the assigned
        ' string.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("location", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "location", DataRowVersion.Current, False, Nothing))
        ' The three condiment values are whole numbers up to 9999.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("condiment1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment1", DataRowVersion.Current, False, Nothing))
        ' Position 40, filling `condiment2`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("condiment2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment2", DataRowVersion.Current, False, Nothing))
        ' Position 41, filling `condiment3`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("condiment3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment3", DataRowVersion.Current, False, Nothing))
        ' Position 42, filling `qtydes1`=?. The six qtydes values are text and sit together at
        ' positions 42 to 47.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qtydes1", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes1", DataRowVersion.Current, False, Nothing))
        ' Position 43, filling `qtydes2`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qtydes2", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes2", DataRowVersion.Current, False, Nothing))
        ' Position 44, filling `qtydes3`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qtydes3", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes3", DataRowVersion.Current, False, Nothing))
        ' Position 45, filling `qtydes4`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qtydes4", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes4", DataRowVersion.Current, False, Nothing))
        ' Position 46, filling `qtydes5`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qtydes5", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes5", DataRowVersion.Current, False, Nothing))
        ' Position 47, filling `qtydes6`=?. The three DBDate fields follow.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("qtydes6", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes6", DataRowVersion.Current, False, Nothing))
        ' DBDate carries only year, month and day. Any time of day on the DateTime assigned to
        ' lastsold, lastrece or lastorder is not sent. dtlastedit, further down, uses DBTimeStamp
        ' and keeps the time.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lastsold", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastsold", DataRowVersion.Current, False, Nothing))
        ' Position 49, filling `lastrece`=?. A DateTime with an afternoon time keeps only its
        ' calendar date here.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lastrece", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastrece", DataRowVersion.Current, False, Nothing))
        ' Position 50, filling `lastorder`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lastorder", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastorder", DataRowVersion.Current, False, Nothing))
        ' Precision 2, scale 0: whole numbers 0 to 99, for both serialmin and serialmax.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("serialmin", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmin", DataRowVersion.Current, False, Nothing))
        ' Position 52, filling `serialmax`=?. Nothing in this command checks it against serialmin,
        ' so a maximum of 3 with a minimum of 7 is written as given.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("serialmax", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmax", DataRowVersion.Current, False, Nothing))
        ' LongVarChar is used for long free text rather than Char, the same way as mrcpinst
        ' further down.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("opcomment", OleDb.OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "opcomment", DataRowVersion.Current, False, Nothing))
        ' The three question values are whole numbers up to 9999.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("question1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question1", DataRowVersion.Current, False, Nothing))
        ' Position 55, filling `question2`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("question2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question2", DataRowVersion.Current, False, Nothing))
        ' Position 56, filling `question3`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("question3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question3", DataRowVersion.Current, False, Nothing))
        ' Boolean parameters take a .NET Boolean value.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("comprece", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "comprece", DataRowVersion.Current, False, Nothing))
        ' opening, stockin and stockout share the stock column's 11,4 shape, up to 9999999.9999.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("opening", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "opening", DataRowVersion.Current, False, Nothing))
        ' Position 59, filling `stockin`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("stockin", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockin", DataRowVersion.Current, False, Nothing))
        ' Position 60, filling `stockout`=?. This command does not derive stock from opening,
        ' stockin and stockout; each of the four is written as assigned.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("stockout", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockout", DataRowVersion.Current, False, Nothing))
        ' Precision 9, scale 3: up to 999999.999. Unlike cost in this command, it keeps three
        ' decimals.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("avgcost", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 9, 3, "avgcost", DataRowVersion.Current, False, Nothing))
        ' Date only, like the other DBDate fields.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lasttake", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lasttake", DataRowVersion.Current, False, Nothing))
        ' Precision 5, scale 2: up to 999.99.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("maxdisc", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "maxdisc", DataRowVersion.Current, False, Nothing))
        ' Whole number up to 99999999.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("loypoints", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "loypoints", DataRowVersion.Current, False, Nothing))
        ' Position 65, filling `compstock`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("compstock", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "compstock", DataRowVersion.Current, False, Nothing))
        ' Position 66, filling `postsale`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("postsale", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "postsale", DataRowVersion.Current, False, Nothing))
        ' Position 67, filling `takeout`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("takeout", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "takeout", DataRowVersion.Current, False, Nothing))
        ' Position 68, filling `nonstock`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nonstock", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "nonstock", DataRowVersion.Current, False, Nothing))
        ' Precision 3, scale 0: whole numbers up to 999.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("custpts", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "custpts", DataRowVersion.Current, False, Nothing))
        ' Position 70, filling `photo`=?. It is bound as text, so only a string value is sent for
        ' it.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("photo", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "photo", DataRowVersion.Current, False, Nothing))
        ' Position 71, filling `remtext1`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("remtext1", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext1", DataRowVersion.Current, False, Nothing))
        ' Position 72, filling `remtext2`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("remtext2", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext2", DataRowVersion.Current, False, Nothing))
        ' Position 73, filling `loyex`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("loyex", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "loyex", DataRowVersion.Current, False, Nothing))
        ' Position 74, filling `redonrem`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("redonrem", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "redonrem", DataRowVersion.Current, False, Nothing))
        ' Position 75, filling `shelf_lab`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("shelf_lab", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "shelf_lab", DataRowVersion.Current, False, Nothing))
        ' Position 76, filling `prod_lab`=?. Two numeric values, sales_qty and casecost, follow.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("prod_lab", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "prod_lab", DataRowVersion.Current, False, Nothing))
        ' Same 11,4 shape as stock, up to 9999999.9999.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("sales_qty", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "sales_qty", DataRowVersion.Current, False, Nothing))
        ' Same 11,2 shape as cost, up to 999999999.99.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("casecost", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "casecost", DataRowVersion.Current, False, Nothing))
        ' Position 79, filling `saleslabel`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("saleslabel", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "saleslabel", DataRowVersion.Current, False, Nothing))
        ' Position 80, filling `labelprn`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("labelprn", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "labelprn", DataRowVersion.Current, False, Nothing))
        ' Position 81, filling `cwmgroup`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("cwmgroup", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmgroup", DataRowVersion.Current, False, Nothing))
        ' Position 82, filling `cwmplu`=?. It is bound as plain text, and nothing in this command
        ' checks it against any plu in the table.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("cwmplu", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmplu", DataRowVersion.Current, False, Nothing))
        ' 11,4 shape, up to 9999999.9999.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nuovqty", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nuovqty", DataRowVersion.Current, False, Nothing))
        ' Position 84, filling `cuovlabel`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("cuovlabel", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuovlabel", DataRowVersion.Current, False, Nothing))
        ' 11,4 shape, so a weight keeps four decimals, e.g. 0.1250.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nweight", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nweight", DataRowVersion.Current, False, Nothing))
        ' Position 86, filling `lweighable`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lweighable", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lweighable", DataRowVersion.Current, False, Nothing))
        ' Position 87, filling `cgroupid`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("cgroupid", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cgroupid", DataRowVersion.Current, False, Nothing))
        ' Precision 12, scale 0: whole numbers up to 999999999999. nonorderu below uses 11,4
        ' instead.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nonorder", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 12, 0, "nonorder", DataRowVersion.Current, False, Nothing))
        ' Position 89, filling `lghost`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lghost", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lghost", DataRowVersion.Current, False, Nothing))
        ' nghostsell and nghostmsel both use the 11,4 shape.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nghostsell", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostsell", DataRowVersion.Current, False, Nothing))
        ' Position 91, filling `nghostmsel`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nghostmsel", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostmsel", DataRowVersion.Current, False, Nothing))
        ' Position 92, filling `cmasterplu`=?. It is plain text written as given, with no lookup
        ' of the code it holds.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("cmasterplu", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cmasterplu", DataRowVersion.Current, False, Nothing))
        ' Position 93, filling `lmodifier`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lmodifier", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lmodifier", DataRowVersion.Current, False, Nothing))
        ' Position 94, filling `cdefloc`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("cdefloc", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cdefloc", DataRowVersion.Current, False, Nothing))
        ' Position 95, filling `letopup`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("letopup", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "letopup", DataRowVersion.Current, False, Nothing))
        ' Position 96, filling `lrecipe`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lrecipe", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrecipe", DataRowVersion.Current, False, Nothing))
        ' Position 97, filling `lonfly`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lonfly", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lonfly", DataRowVersion.Current, False, Nothing))
        ' Position 98, filling `luncexport`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("luncexport", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "luncexport", DataRowVersion.Current, False, Nothing))
        ' Position 99, filling `ltracking`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("ltracking", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltracking", DataRowVersion.Current, False, Nothing))
        ' Whole numbers 0 to 99.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("ndcstubs", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "ndcstubs", DataRowVersion.Current, False, Nothing))
        ' Position 101, filling `lrepair`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lrepair", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrepair", DataRowVersion.Current, False, Nothing))
        ' Precision 5, scale 2: up to 999.99.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nrepmargin", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "nrepmargin", DataRowVersion.Current, False, Nothing))
        ' Position 103, filling `ldcmeasure`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("ldcmeasure", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldcmeasure", DataRowVersion.Current, False, Nothing))
        ' Precision 8, scale 0: whole numbers up to 99999999. The other colour values in this list
        ' use the same shape.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nwsfcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsfcolour", DataRowVersion.Current, False, Nothing))
        ' Position 105, filling `nwsbcolour`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nwsbcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsbcolour", DataRowVersion.Current, False, Nothing))
        ' Position 106, filling `lwsexclude`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lwsexclude", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsexclude", DataRowVersion.Current, False, Nothing))
        ' Position 107, filling `lsageexcl`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lsageexcl", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lsageexcl", DataRowVersion.Current, False, Nothing))
        ' Whole numbers up to 999.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nwsseq", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "nwsseq", DataRowVersion.Current, False, Nothing))
        ' Position 109, filling `lusepict`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lusepict", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusepict", DataRowVersion.Current, False, Nothing))
        ' Position 110, filling `lnontax`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lnontax", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnontax", DataRowVersion.Current, False, Nothing))
        ' Position 111, filling `ltrainee`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("ltrainee", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltrainee", DataRowVersion.Current, False, Nothing))
        ' Position 112, filling `lnoreturn`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lnoreturn", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnoreturn", DataRowVersion.Current, False, Nothing))
        ' Position 113, filling `lwsconsol`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lwsconsol", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsconsol", DataRowVersion.Current, False, Nothing))
        ' Position 114, filling `lascondi`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lascondi", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lascondi", DataRowVersion.Current, False, Nothing))
        ' Position 115, filling `lusedmm`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lusedmm", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusedmm", DataRowVersion.Current, False, Nothing))
        ' Position 116, filling `ctheme`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("ctheme", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "ctheme", DataRowVersion.Current, False, Nothing))
        ' Whole numbers 0 to 99.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nrcpremote", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "nrcpremote", DataRowVersion.Current, False, Nothing))
        ' Long free text, bound as LongVarChar like opcomment.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("mrcpinst", OleDb.OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "mrcpinst", DataRowVersion.Current, False, Nothing))
        ' Position 119, filling `lrcpdispla`=?, right after the long-text mrcpinst.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lrcpdispla", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdispla", DataRowVersion.Current, False, Nothing))
        ' Position 120, filling `lrcpdtrain`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lrcpdtrain", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdtrain", DataRowVersion.Current, False, Nothing))
        ' Position 121, filling `nthfcolour`=?. It has the same 8,0 shape as the other colour
        ' values.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nthfcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthfcolour", DataRowVersion.Current, False, Nothing))
        ' Position 122, filling `lvoucher`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lvoucher", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvoucher", DataRowVersion.Current, False, Nothing))
        ' Position 123, filling `lvchaccnt`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lvchaccnt", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchaccnt", DataRowVersion.Current, False, Nothing))
        ' Position 124, filling `lvchticket`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lvchticket", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchticket", DataRowVersion.Current, False, Nothing))
        ' Position 125, filling `lvchserial`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lvchserial", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchserial", DataRowVersion.Current, False, Nothing))
        ' Position 126, filling `lfreqplu`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lfreqplu", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lfreqplu", DataRowVersion.Current, False, Nothing))
        ' OleDbType.Integer is a 32-bit signed value, so it ranges up to 2147483647. ilabwareid
        ' uses the same type.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("ifrequency", OleDb.OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ifrequency", DataRowVersion.Current, False, Nothing))
        ' Position 128, filling `ldelivery`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("ldelivery", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldelivery", DataRowVersion.Current, False, Nothing))
        ' Position 129, filling `ilabwareid`=?. Integer is signed, so negative values down to
        ' -2147483648 also fit.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("ilabwareid", OleDb.OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ilabwareid", DataRowVersion.Current, False, Nothing))
        ' Position 130, filling `lpackage`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lpackage", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lpackage", DataRowVersion.Current, False, Nothing))
        ' Position 131, filling `nthbcolour`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nthbcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthbcolour", DataRowVersion.Current, False, Nothing))
        ' Position 132, filling `linsurance`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("linsurance", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "linsurance", DataRowVersion.Current, False, Nothing))
        ' 11,4 shape, unlike the whole-number nonorder above.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("nonorderu", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nonorderu", DataRowVersion.Current, False, Nothing))
        ' DBTimeStamp keeps both date and time, unlike the DBDate fields.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("dtlastedit", OleDb.OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dtlastedit", DataRowVersion.Current, False, Nothing))
        ' Position 135, filling `leodprint`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("leodprint", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "leodprint", DataRowVersion.Current, False, Nothing))
        ' Position 136, filling `lwghtbcode`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("lwghtbcode", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwghtbcode", DataRowVersion.Current, False, Nothing))
        ' supp, suppcode and desc come last in the SET list, so their parameters come last before
        ' the key.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("supp", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "supp", DataRowVersion.Current, False, Nothing))
        ' Position 138, filling `suppcode`=?.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("suppcode", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "suppcode", DataRowVersion.Current, False, Nothing))
        ' Position 139, the last SET value. The parameter name desc is only a label; the backticks
        ' in the SQL text are what keep the column from being read as a keyword.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("desc", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "desc", DataRowVersion.Current, False, Nothing))
        ' Bound to the WHERE placeholder, so this must stay the final parameter. An empty or
        ' unmatched id updates no rows, and a return value of 0 from ExecuteNonQuery is the only
        ' sign of that.
        cmdPLUUpdate.Parameters.Add(New OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))

        ' Same column set, but located by plu. plu is left out of SET and cuniqueid is written
        ' instead, so the row found by its code takes on the unique id supplied. If several rows
        ' share the plu, all of them receive the same values, including the same cuniqueid. There
        ' are 139 SET placeholders followed by the WHERE placeholder.
        cmdPLUUpdateID = New OleDb.OleDbCommand("UPDATE `stock` SET `dept`=?, `cost`=?, `vatcode`=?,`vatrate`=?, `qty1`=?, `price1`=?, `qty2`=?, `price2`=?, `qty3`=?, `price3`=?, `qty4`=?, `price4`=?, `qty5`=?, `price5`=?, `qty6`=?, `price6`=?, `stock`=?, `caseqty`=?, `min`=?, `max`=?, `stop`=?, `mixmatch`=?, `pshift1`=?, `pshift2`=?, `pshift3`=?, `pshift4`=?, `pshift5`=?, `pshift6`=?, `followon`=?, `bonus`=?, `kitchen`=?, `opalert`=?, `prnalert`=?, `comment1`=?, `comment2`=?, `comment3`=?, `location`=?, `condiment1`=?, `condiment2`=?, `condiment3`=?, `qtydes1`=?, `qtydes2`=?, `qtydes3`=?, `qtydes4`=?, `qtydes5`=?, `qtydes6`=?, `lastsold`=?, `lastrece`=?, `lastorder`=?, `serialmin`=?, `serialmax`=?, `opcomment`=?, `question1`=?, `question2`=?, `question3`=?, `comprece`=?, `opening`=?, `stockin`=?, `stockout`=?, `avgcost`=?, `lasttake`=?, `maxdisc`=?, `loypoints`=?, `compstock`=?, `postsale`=?, `takeout`=?, `nonstock`=?, `custpts`=?, `photo`=?, `remtext1`=?, `remtext2`=?, `loyex`=?, `redonrem`=?, `shelf_lab`=?, `prod_lab`=?, `sales_qty`=?, `casecost`=?, `saleslabel`=?, `labelprn`=?, `cwmgroup`=?, `cwmplu`=?, `nuovqty`=?, `cuovlabel`=?, `nweight`=?, `lweighable`=?, `cgroupid`=?, `nonorder`=?, `lghost`=?, `nghostsell`=?, `nghostmsel`=?, `cmasterplu`=?, `lmodifier`=?, `cdefloc`=?, `letopup`=?, `lrecipe`=?, `lonfly`=?, `luncexport`=?, `ltracking`=?, `ndcstubs`=?, `lrepair`=?, `nrepmargin`=?, `ldcmeasure`=?, `nwsfcolour`=?, `nwsbcolour`=?, `lwsexclude`=?, `lsageexcl`=?, `nwsseq`=?, `lusepict`=?, `lnontax`=?, `ltrainee`=?, `lnoreturn`=?, `lwsconsol`=?, `lascondi`=?, `lusedmm`=?, `ctheme`=?, `nrcpremote`=?, `mrcpinst`=?, `lrcpdispla`=?, `lrcpdtrain`=?, `nthfcolour`=?, `lvoucher`=?, `lvchaccnt`=?, `lvchticket`=?, `lvchserial`=?, `lfreqplu`=?, `ifrequency`=?, `ldelivery`=?, `ilabwareid`=?, `lpackage`=?, `nthbcolour`=?, `linsurance`=?, `nonorderu`=?, `dtlastedit`=?, `leodprint`=?,`lwghtbcode`=?,`supp`=?, `suppcode`=?, `desc`=? , `cuniqueid`=? WHERE `plu`=?", m_conn)
        ' The list starts at dept because plu has moved to the end. Apart from that, the order and
        ' sizes follow the update by unique id, with cuniqueid and plu appended.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("dept", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "dept", DataRowVersion.Current, False, Nothing))
        ' Position 2 of 140 here, one earlier than in cmdPLUUpdate, because plu is not in this SET
        ' list.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("cost", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "cost", DataRowVersion.Current, False, Nothing))
        ' Position 3, filling `vatcode`=?. A code such as 20 has two digits and does not fit
        ' precision 1.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("vatcode", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "vatcode", DataRowVersion.Current, False, Nothing))
        ' Position 4, filling `vatrate`=?. For example, 17.50 fits the 6,2 shape.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("vatrate", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 6, 2, "vatrate", DataRowVersion.Current, False, Nothing))
        ' Position 5, filling `qty1`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qty1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty1", DataRowVersion.Current, False, Nothing))
        ' Position 6, filling `price1`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("price1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price1", DataRowVersion.Current, False, Nothing))
        ' Position 7, filling `qty2`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qty2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty2", DataRowVersion.Current, False, Nothing))
        ' Position 8, filling `price2`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("price2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price2", DataRowVersion.Current, False, Nothing))
        ' Position 9, filling `qty3`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qty3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty3", DataRowVersion.Current, False, Nothing))
        ' Position 10, filling `price3`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("price3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price3", DataRowVersion.Current, False, Nothing))
        ' Position 11, filling `qty4`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qty4", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty4", DataRowVersion.Current, False, Nothing))
        ' Position 12, filling `price4`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("price4", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price4", DataRowVersion.Current, False, Nothing))
        ' Position 13, filling `qty5`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qty5", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty5", DataRowVersion.Current, False, Nothing))
        ' Position 14, filling `price5`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("price5", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price5", DataRowVersion.Current, False, Nothing))
        ' Position 15, filling `qty6`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qty6", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty6", DataRowVersion.Current, False, Nothing))
        ' Position 16, filling `price6`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("price6", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price6", DataRowVersion.Current, False, Nothing))
        ' Position 17, filling `stock`=?. The per-location total command at the end of this method
        ' writes the same column from the location rows instead.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("stock", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stock", DataRowVersion.Current, False, Nothing))
        ' Position 18, filling `caseqty`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("caseqty", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "caseqty", DataRowVersion.Current, False, Nothing))
        ' Position 19, filling `min`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("min", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "min", DataRowVersion.Current, False, Nothing))
        ' Position 20, filling `max`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("max", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "max", DataRowVersion.Current, False, Nothing))
        ' Position 21, filling `stop`=?. It holds one whole digit, 0 to 9.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("stop", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "stop", DataRowVersion.Current, False, Nothing))
        ' Position 22, filling `mixmatch`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("mixmatch", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "mixmatch", DataRowVersion.Current, False, Nothing))
        ' Position 23, filling `pshift1`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("pshift1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift1", DataRowVersion.Current, False, Nothing))
        ' Position 24, filling `pshift2`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("pshift2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift2", DataRowVersion.Current, False, Nothing))
        ' Position 25, filling `pshift3`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("pshift3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift3", DataRowVersion.Current, False, Nothing))
        ' Position 26, filling `pshift4`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("pshift4", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift4", DataRowVersion.Current, False, Nothing))
        ' Position 27, filling `pshift5`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("pshift5", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift5", DataRowVersion.Current, False, Nothing))
        ' Position 28, filling `pshift6`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("pshift6", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift6", DataRowVersion.Current, False, Nothing))
        ' Position 29, filling `followon`=?. Here it sits among the numeric values, as in
        ' cmdPLUUpdate, while the insert places it in its text block.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("followon", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "followon", DataRowVersion.Current, False, Nothing))
        ' Position 30, filling `bonus`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("bonus", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "bonus", DataRowVersion.Current, False, Nothing))
        ' Position 31, filling `kitchen`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("kitchen", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "kitchen", DataRowVersion.Current, False, Nothing))
        ' Position 32, filling `opalert`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("opalert", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "opalert", DataRowVersion.Current, False, Nothing))
        ' Position 33, filling `prnalert`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("prnalert", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "prnalert", DataRowVersion.Current, False, Nothing))
        ' Position 34, filling `comment1`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("comment1", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment1", DataRowVersion.Current, False, Nothing))
        ' Position 35, filling `comment2`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("comment2", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment2", DataRowVersion.Current, False, Nothing))
        ' Position 36, filling `comment3`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("comment3", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment3", DataRowVersion.Current, False, Nothing))
        ' Position 37, filling `location`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("location", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "location", DataRowVersion.Current, False, Nothing))
        ' Position 38, filling `condiment1`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("condiment1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment1", DataRowVersion.Current, False, Nothing))
        ' Position 39, filling `condiment2`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("condiment2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment2", DataRowVersion.Current, False, Nothing))
        ' Position 40, filling `condiment3`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("condiment3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment3", DataRowVersion.Current, False, Nothing))
        ' Position 41, filling `qtydes1`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qtydes1", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes1", DataRowVersion.Current, False, Nothing))
        ' Position 42, filling `qtydes2`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qtydes2", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes2", DataRowVersion.Current, False, Nothing))
        ' Position 43, filling `qtydes3`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qtydes3", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes3", DataRowVersion.Current, False, Nothing))
        ' Position 44, filling `qtydes4`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qtydes4", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes4", DataRowVersion.Current, False, Nothing))
        ' Position 45, filling `qtydes5`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qtydes5", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes5", DataRowVersion.Current, False, Nothing))
        ' Position 46, filling `qtydes6`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("qtydes6", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes6", DataRowVersion.Current, False, Nothing))
        ' Position 47, filling `lastsold`=?. It is bound as DBDate, so only the date part is sent.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lastsold", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastsold", DataRowVersion.Current, False, Nothing))
        ' Position 48, filling `lastrece`=?. It is date only.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lastrece", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastrece", DataRowVersion.Current, False, Nothing))
        ' Position 49, filling `lastorder`=?. It is date only.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lastorder", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastorder", DataRowVersion.Current, False, Nothing))
        ' Position 50, filling `serialmin`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("serialmin", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmin", DataRowVersion.Current, False, Nothing))
        ' Position 51, filling `serialmax`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("serialmax", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmax", DataRowVersion.Current, False, Nothing))
        ' Position 52, filling `opcomment`=?. It is bound as LongVarChar, as in cmdPLUUpdate.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("opcomment", OleDb.OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "opcomment", DataRowVersion.Current, False, Nothing))
        ' Position 53, filling `question1`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("question1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question1", DataRowVersion.Current, False, Nothing))
        ' Position 54, filling `question2`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("question2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question2", DataRowVersion.Current, False, Nothing))
        ' Position 55, filling `question3`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("question3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question3", DataRowVersion.Current, False, Nothing))
        ' Position 56, filling `comprece`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("comprece", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "comprece", DataRowVersion.Current, False, Nothing))
        ' Position 57, filling `opening`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("opening", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "opening", DataRowVersion.Current, False, Nothing))
        ' Position 58, filling `stockin`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("stockin", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockin", DataRowVersion.Current, False, Nothing))
        ' Position 59, filling `stockout`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("stockout", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockout", DataRowVersion.Current, False, Nothing))
        ' Position 60, filling `avgcost`=?. A value such as 1.235 keeps its three decimals in the
        ' 9,3 shape.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("avgcost", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 9, 3, "avgcost", DataRowVersion.Current, False, Nothing))
        ' Position 61, filling `lasttake`=?. It is date only.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lasttake", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lasttake", DataRowVersion.Current, False, Nothing))
        ' Position 62, filling `maxdisc`=?. For example, 25.00 fits, but 1000 needs four whole
        ' digits and does not fit the 5,2 shape.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("maxdisc", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "maxdisc", DataRowVersion.Current, False, Nothing))
        ' Position 63, filling `loypoints`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("loypoints", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "loypoints", DataRowVersion.Current, False, Nothing))
        ' Position 64, filling `compstock`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("compstock", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "compstock", DataRowVersion.Current, False, Nothing))
        ' Position 65, filling `postsale`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("postsale", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "postsale", DataRowVersion.Current, False, Nothing))
        ' Position 66, filling `takeout`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("takeout", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "takeout", DataRowVersion.Current, False, Nothing))
        ' Position 67, filling `nonstock`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nonstock", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "nonstock", DataRowVersion.Current, False, Nothing))
        ' Position 68, filling `custpts`=?. Its 3,0 shape allows up to 999.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("custpts", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "custpts", DataRowVersion.Current, False, Nothing))
        ' Position 69, filling `photo`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("photo", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "photo", DataRowVersion.Current, False, Nothing))
        ' Position 70, filling `remtext1`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("remtext1", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext1", DataRowVersion.Current, False, Nothing))
        ' Position 71, filling `remtext2`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("remtext2", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext2", DataRowVersion.Current, False, Nothing))
        ' Position 72, filling `loyex`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("loyex", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "loyex", DataRowVersion.Current, False, Nothing))
        ' Position 73, filling `redonrem`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("redonrem", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "redonrem", DataRowVersion.Current, False, Nothing))
        ' Position 74, filling `shelf_lab`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("shelf_lab", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "shelf_lab", DataRowVersion.Current, False, Nothing))
        ' Position 75, filling `prod_lab`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("prod_lab", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "prod_lab", DataRowVersion.Current, False, Nothing))
        ' Position 76, filling `sales_qty`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("sales_qty", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "sales_qty", DataRowVersion.Current, False, Nothing))
        ' Position 77, filling `casecost`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("casecost", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "casecost", DataRowVersion.Current, False, Nothing))
        ' Position 78, filling `saleslabel`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("saleslabel", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "saleslabel", DataRowVersion.Current, False, Nothing))
        ' Position 79, filling `labelprn`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("labelprn", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "labelprn", DataRowVersion.Current, False, Nothing))
        ' Position 80, filling `cwmgroup`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("cwmgroup", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmgroup", DataRowVersion.Current, False, Nothing))
        ' Position 81, filling `cwmplu`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("cwmplu", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmplu", DataRowVersion.Current, False, Nothing))
        ' Position 82, filling `nuovqty`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nuovqty", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nuovqty", DataRowVersion.Current, False, Nothing))
        ' Position 83, filling `cuovlabel`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("cuovlabel", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuovlabel", DataRowVersion.Current, False, Nothing))
        ' Position 84, filling `nweight`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nweight", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nweight", DataRowVersion.Current, False, Nothing))
        ' Position 85, filling `lweighable`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lweighable", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lweighable", DataRowVersion.Current, False, Nothing))
        ' Position 86, filling `cgroupid`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("cgroupid", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cgroupid", DataRowVersion.Current, False, Nothing))
        ' Position 87, filling `nonorder`=?. It takes whole numbers only, up to twelve digits.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nonorder", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 12, 0, "nonorder", DataRowVersion.Current, False, Nothing))
        ' Position 88, filling `lghost`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lghost", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lghost", DataRowVersion.Current, False, Nothing))
        ' Position 89, filling `nghostsell`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nghostsell", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostsell", DataRowVersion.Current, False, Nothing))
        ' Position 90, filling `nghostmsel`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nghostmsel", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostmsel", DataRowVersion.Current, False, Nothing))
        ' Position 91, filling `cmasterplu`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("cmasterplu", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cmasterplu", DataRowVersion.Current, False, Nothing))
        ' Position 92, filling `lmodifier`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lmodifier", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lmodifier", DataRowVersion.Current, False, Nothing))
        ' Position 93, filling `cdefloc`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("cdefloc", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cdefloc", DataRowVersion.Current, False, Nothing))
        ' Position 94, filling `letopup`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("letopup", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "letopup", DataRowVersion.Current, False, Nothing))
        ' Position 95, filling `lrecipe`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lrecipe", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrecipe", DataRowVersion.Current, False, Nothing))
        ' Position 96, filling `lonfly`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lonfly", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lonfly", DataRowVersion.Current, False, Nothing))
        ' Position 97, filling `luncexport`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("luncexport", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "luncexport", DataRowVersion.Current, False, Nothing))
        ' Position 98, filling `ltracking`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("ltracking", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltracking", DataRowVersion.Current, False, Nothing))
        ' Position 99, filling `ndcstubs`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("ndcstubs", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "ndcstubs", DataRowVersion.Current, False, Nothing))
        ' Position 100, filling `lrepair`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lrepair", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrepair", DataRowVersion.Current, False, Nothing))
        ' Position 101, filling `nrepmargin`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nrepmargin", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "nrepmargin", DataRowVersion.Current, False, Nothing))
        ' Position 102, filling `ldcmeasure`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("ldcmeasure", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldcmeasure", DataRowVersion.Current, False, Nothing))
        ' Position 103, filling `nwsfcolour`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nwsfcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsfcolour", DataRowVersion.Current, False, Nothing))
        ' Position 104, filling `nwsbcolour`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nwsbcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsbcolour", DataRowVersion.Current, False, Nothing))
        ' Position 105, filling `lwsexclude`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lwsexclude", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsexclude", DataRowVersion.Current, False, Nothing))
        ' Position 106, filling `lsageexcl`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lsageexcl", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lsageexcl", DataRowVersion.Current, False, Nothing))
        ' Position 107, filling `nwsseq`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nwsseq", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "nwsseq", DataRowVersion.Current, False, Nothing))
        ' Position 108, filling `lusepict`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lusepict", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusepict", DataRowVersion.Current, False, Nothing))
        ' Position 109, filling `lnontax`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lnontax", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnontax", DataRowVersion.Current, False, Nothing))
        ' Position 110, filling `ltrainee`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("ltrainee", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltrainee", DataRowVersion.Current, False, Nothing))
        ' Position 111, filling `lnoreturn`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lnoreturn", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnoreturn", DataRowVersion.Current, False, Nothing))
        ' Position 112, filling `lwsconsol`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lwsconsol", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsconsol", DataRowVersion.Current, False, Nothing))
        ' Position 113, filling `lascondi`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lascondi", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lascondi", DataRowVersion.Current, False, Nothing))
        ' Position 114, filling `lusedmm`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lusedmm", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusedmm", DataRowVersion.Current, False, Nothing))
        ' Position 115, filling `ctheme`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("ctheme", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "ctheme", DataRowVersion.Current, False, Nothing))
        ' Position 116, filling `nrcpremote`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nrcpremote", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "nrcpremote", DataRowVersion.Current, False, Nothing))
        ' Position 117, filling `mrcpinst`=?. It is long free text bound as LongVarChar.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("mrcpinst", OleDb.OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "mrcpinst", DataRowVersion.Current, False, Nothing))
        ' Position 118, filling `lrcpdispla`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lrcpdispla", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdispla", DataRowVersion.Current, False, Nothing))
        ' Position 119, filling `lrcpdtrain`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lrcpdtrain", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdtrain", DataRowVersion.Current, False, Nothing))
        ' Position 120, filling `nthfcolour`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nthfcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthfcolour", DataRowVersion.Current, False, Nothing))
        ' Position 121, filling `lvoucher`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lvoucher", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvoucher", DataRowVersion.Current, False, Nothing))
        ' Position 122, filling `lvchaccnt`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lvchaccnt", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchaccnt", DataRowVersion.Current, False, Nothing))
        ' Position 123, filling `lvchticket`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lvchticket", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchticket", DataRowVersion.Current, False, Nothing))
        ' Position 124, filling `lvchserial`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lvchserial", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchserial", DataRowVersion.Current, False, Nothing))
        ' Position 125, filling `lfreqplu`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lfreqplu", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lfreqplu", DataRowVersion.Current, False, Nothing))
        ' Position 126, filling `ifrequency`=?. It is a 32-bit signed integer.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("ifrequency", OleDb.OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ifrequency", DataRowVersion.Current, False, Nothing))
        ' Position 127, filling `ldelivery`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("ldelivery", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldelivery", DataRowVersion.Current, False, Nothing))
        ' Position 128, filling `ilabwareid`=?. It is a 32-bit signed integer.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("ilabwareid", OleDb.OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ilabwareid", DataRowVersion.Current, False, Nothing))
        ' Position 129, filling `lpackage`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lpackage", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lpackage", DataRowVersion.Current, False, Nothing))
        ' Position 130, filling `nthbcolour`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nthbcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthbcolour", DataRowVersion.Current, False, Nothing))
        ' Position 131, filling `linsurance`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("linsurance", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "linsurance", DataRowVersion.Current, False, Nothing))
        ' Position 132, filling `nonorderu`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("nonorderu", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nonorderu", DataRowVersion.Current, False, Nothing))
        ' Position 133, filling `dtlastedit`=?. It keeps both date and time.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("dtlastedit", OleDb.OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dtlastedit", DataRowVersion.Current, False, Nothing))
        ' Position 134, filling `leodprint`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("leodprint", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "leodprint", DataRowVersion.Current, False, Nothing))
        ' Position 135, filling `lwghtbcode`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("lwghtbcode", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwghtbcode", DataRowVersion.Current, False, Nothing))
        ' Position 136, filling `supp`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("supp", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "supp", DataRowVersion.Current, False, Nothing))
        ' Position 137, filling `suppcode`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("suppcode", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "suppcode", DataRowVersion.Current, False, Nothing))
        ' Position 138, filling `desc`=?. The cuniqueid value to write and the plu key follow at
        ' 139 and 140.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("desc", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "desc", DataRowVersion.Current, False, Nothing))
        ' Fills the `cuniqueid`=? placeholder in the SET list; it is a value being written, not a
        ' filter.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' Last parameter, matching WHERE `plu`=?.
        cmdPLUUpdateID.Parameters.Add(New OleDb.OleDbParameter("plu", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "plu", DataRowVersion.Current, False, Nothing))

        ' The column order here differs from both updates. Numeric, boolean and date columns come
        ' first, then desc, supp and suppcode, then the remaining text and long-text columns, with
        ' cuniqueid last. The parameters below follow this insert order, so a parameter block
        ' copied from an update command would put values in the wrong columns. Each column needs
        ' one placeholder and one parameter at the same position.
        cmdPLUInsert = New OleDb.OleDbCommand("INSERT INTO `stock` (`plu`, `dept`, `cost`, `vatcode`, `vatrate`, `qty1`, `price1`, `qty2`, `price2`, `qty3`, `price3`, `qty4`, `price4`, `qty5`, `price5`, `qty6`, `price6`, `stock`, `caseqty`, `min`, `max`, `stop`, `mixmatch`, `pshift1`, `pshift2`, `pshift3`, `pshift4`, `pshift5`, `pshift6`, `bonus`, `kitchen`, `opalert`, `prnalert`, `condiment1`, `condiment2`, `condiment3`, `lastsold`, `lastrece`, `lastorder`, `serialmin`, `serialmax`, `question1`, `question2`, `question3`, `comprece`, `opening`, `stockin`, `stockout`, `avgcost`, `lasttake`, `maxdisc`, `loypoints`, `compstock`, `postsale`, `takeout`, `nonstock`, `custpts`, `loyex`, `redonrem`, `shelf_lab`, `prod_lab`, `sales_qty`, `casecost`, `nuovqty`, `nweight`, `lweighable`, `nonorder`, `lghost`, `nghostsell`, `nghostmsel`, `lmodifier`, `letopup`, `lrecipe`, `lonfly`, `luncexport`, `ltracking`, `ndcstubs`, `lrepair`, `nrepmargin`, `ldcmeasure`, `nwsfcolour`, `nwsbcolour`, `lwsexclude`, `lsageexcl`, `nwsseq`, `lusepict`, `lnontax`, `ltrainee`, `lnoreturn`, `lwsconsol`, `lascondi`, `lusedmm`, `nrcpremote`, `lrcpdispla`, `lrcpdtrain`, `nthfcolour`, `lvoucher`, `lvchaccnt`, `lvchticket`, `lvchserial`, `lfreqplu`, `ifrequency`, `ldelivery`, `ilabwareid`, `lpackage`, `nthbcolour`, `linsurance`, `nonorderu`, `dtlastedit`, `leodprint`, `lwghtbcode`, `desc`, `supp`, `suppcode`, `followon`, `comment1`, `comment2`, `comment3`, `location`, `qtydes1`, `qtydes2`, `qtydes3`, `qtydes4`, `qtydes5`, `qtydes6`, `opcomment`, `photo`, `remtext1`,  `remtext2`, `saleslabel`, `labelprn`, `cwmgroup`, `cwmplu`, `cuovlabel`, `cgroupid`, `cmasterplu`, `cdefloc`, `ctheme`, `mrcpinst`, `cuniqueid`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,?, ?, ?, ?, ?, ?,?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' Unlike the updates, plu and dept are the only text parameters before the numeric block.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("plu", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "plu", DataRowVersion.Current, False, Nothing))
        ' Position 2 of 140, matching `dept` in the column list. The numeric block starts right
        ' after it.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("dept", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "dept", DataRowVersion.Current, False, Nothing))
        ' Position 3. Here cost is bound with precision 11 and scale 4, so up to 9999999.9999 with
        ' four decimals, while both update commands bind cost as 11,2.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("cost", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "cost", DataRowVersion.Current, False, Nothing))
        ' Position 4, the vatcode column, one whole digit.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("vatcode", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "vatcode", DataRowVersion.Current, False, Nothing))
        ' Position 5, the vatrate column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("vatrate", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 6, 2, "vatrate", DataRowVersion.Current, False, Nothing))
        ' Position 6, the qty1 column. The six qty/price pairs occupy positions 6 to 17, the same
        ' positions as in cmdPLUUpdate.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qty1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty1", DataRowVersion.Current, False, Nothing))
        ' Position 7, the price1 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("price1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price1", DataRowVersion.Current, False, Nothing))
        ' Position 8, the qty2 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qty2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty2", DataRowVersion.Current, False, Nothing))
        ' Position 9, the price2 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("price2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price2", DataRowVersion.Current, False, Nothing))
        ' Position 10, the qty3 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qty3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty3", DataRowVersion.Current, False, Nothing))
        ' Position 11, the price3 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("price3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price3", DataRowVersion.Current, False, Nothing))
        ' Position 12, the qty4 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qty4", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty4", DataRowVersion.Current, False, Nothing))
        ' Position 13, the price4 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("price4", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price4", DataRowVersion.Current, False, Nothing))
        ' Position 14, the qty5 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qty5", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty5", DataRowVersion.Current, False, Nothing))
        ' Position 15, the price5 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("price5", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price5", DataRowVersion.Current, False, Nothing))
        ' Position 16, the qty6 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qty6", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 7, 4, "qty6", DataRowVersion.Current, False, Nothing))
        ' Position 17, the price6 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("price6", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "price6", DataRowVersion.Current, False, Nothing))
        ' Position 18, the stock column. The per-location total command can later overwrite it for
        ' the row with this cuniqueid.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("stock", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stock", DataRowVersion.Current, False, Nothing))
        ' Position 19, the caseqty column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("caseqty", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "caseqty", DataRowVersion.Current, False, Nothing))
        ' Position 20, the min column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("min", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "min", DataRowVersion.Current, False, Nothing))
        ' Position 21, the max column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("max", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "max", DataRowVersion.Current, False, Nothing))
        ' Position 22, the stop column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("stop", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "stop", DataRowVersion.Current, False, Nothing))
        ' Position 23, the mixmatch column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("mixmatch", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "mixmatch", DataRowVersion.Current, False, Nothing))
        ' Position 24, the pshift1 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("pshift1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift1", DataRowVersion.Current, False, Nothing))
        ' Position 25, the pshift2 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("pshift2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift2", DataRowVersion.Current, False, Nothing))
        ' Position 26, the pshift3 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("pshift3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift3", DataRowVersion.Current, False, Nothing))
        ' Position 27, the pshift4 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("pshift4", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift4", DataRowVersion.Current, False, Nothing))
        ' Position 28, the pshift5 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("pshift5", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift5", DataRowVersion.Current, False, Nothing))
        ' Position 29, the pshift6 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("pshift6", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift6", DataRowVersion.Current, False, Nothing))
        ' Position 30, the bonus column. In cmdPLUUpdate it is position 31, because there followon
        ' sits before it.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("bonus", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "bonus", DataRowVersion.Current, False, Nothing))
        ' Position 31, the kitchen column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("kitchen", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "kitchen", DataRowVersion.Current, False, Nothing))
        ' Position 32, the opalert column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("opalert", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "opalert", DataRowVersion.Current, False, Nothing))
        ' Position 33, the prnalert column. The comment and location text columns that follow it
        ' in the updates are moved to the text block here.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("prnalert", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "prnalert", DataRowVersion.Current, False, Nothing))
        ' Position 34, the condiment1 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("condiment1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment1", DataRowVersion.Current, False, Nothing))
        ' Position 35, the condiment2 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("condiment2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment2", DataRowVersion.Current, False, Nothing))
        ' Position 36, the condiment3 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("condiment3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment3", DataRowVersion.Current, False, Nothing))
        ' Date only; any time of day is not stored.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lastsold", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastsold", DataRowVersion.Current, False, Nothing))
        ' Position 38, the lastrece column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lastrece", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastrece", DataRowVersion.Current, False, Nothing))
        ' Position 39, the lastorder column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lastorder", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastorder", DataRowVersion.Current, False, Nothing))
        ' Position 40, the serialmin column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("serialmin", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmin", DataRowVersion.Current, False, Nothing))
        ' Position 41, the serialmax column. Unlike the updates, opcomment does not follow here;
        ' it is in the text block.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("serialmax", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmax", DataRowVersion.Current, False, Nothing))
        ' Position 42, the question1 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("question1", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question1", DataRowVersion.Current, False, Nothing))
        ' Position 43, the question2 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("question2", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question2", DataRowVersion.Current, False, Nothing))
        ' Position 44, the question3 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("question3", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question3", DataRowVersion.Current, False, Nothing))
        ' Position 45, the comprece column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("comprece", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "comprece", DataRowVersion.Current, False, Nothing))
        ' Position 46, the opening column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("opening", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "opening", DataRowVersion.Current, False, Nothing))
        ' Position 47, the stockin column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("stockin", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockin", DataRowVersion.Current, False, Nothing))
        ' Position 48, the stockout column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("stockout", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockout", DataRowVersion.Current, False, Nothing))
        ' Position 49, the avgcost column, with three decimals.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("avgcost", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 9, 3, "avgcost", DataRowVersion.Current, False, Nothing))
        ' Position 50, the lasttake column. It is date only.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lasttake", OleDb.OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lasttake", DataRowVersion.Current, False, Nothing))
        ' Position 51, the maxdisc column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("maxdisc", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "maxdisc", DataRowVersion.Current, False, Nothing))
        ' Position 52, the loypoints column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("loypoints", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "loypoints", DataRowVersion.Current, False, Nothing))
        ' Position 53, the compstock column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("compstock", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "compstock", DataRowVersion.Current, False, Nothing))
        ' Position 54, the postsale column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("postsale", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "postsale", DataRowVersion.Current, False, Nothing))
        ' Position 55, the takeout column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("takeout", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "takeout", DataRowVersion.Current, False, Nothing))
        ' Position 56, the nonstock column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nonstock", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "nonstock", DataRowVersion.Current, False, Nothing))
        ' Position 57, the custpts column. Photo and the remtext values, which follow it in the
        ' updates, come later in this insert.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("custpts", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "custpts", DataRowVersion.Current, False, Nothing))
        ' Position 58, the loyex column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("loyex", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "loyex", DataRowVersion.Current, False, Nothing))
        ' Position 59, the redonrem column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("redonrem", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "redonrem", DataRowVersion.Current, False, Nothing))
        ' Position 60, the shelf_lab column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("shelf_lab", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "shelf_lab", DataRowVersion.Current, False, Nothing))
        ' Position 61, the prod_lab column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("prod_lab", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "prod_lab", DataRowVersion.Current, False, Nothing))
        ' Position 62, the sales_qty column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("sales_qty", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "sales_qty", DataRowVersion.Current, False, Nothing))
        ' Position 63, the casecost column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("casecost", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "casecost", DataRowVersion.Current, False, Nothing))
        ' Position 64, the nuovqty column. It directly follows casecost here, since the label and
        ' group text columns are moved to the end.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nuovqty", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nuovqty", DataRowVersion.Current, False, Nothing))
        ' Position 65, the nweight column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nweight", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nweight", DataRowVersion.Current, False, Nothing))
        ' Position 66, the lweighable column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lweighable", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lweighable", DataRowVersion.Current, False, Nothing))
        ' Position 67, the nonorder column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nonorder", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 12, 0, "nonorder", DataRowVersion.Current, False, Nothing))
        ' Position 68, the lghost column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lghost", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lghost", DataRowVersion.Current, False, Nothing))
        ' Position 69, the nghostsell column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nghostsell", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostsell", DataRowVersion.Current, False, Nothing))
        ' Position 70, the nghostmsel column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nghostmsel", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostmsel", DataRowVersion.Current, False, Nothing))
        ' Position 71, the lmodifier column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lmodifier", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lmodifier", DataRowVersion.Current, False, Nothing))
        ' Position 72, the letopup column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("letopup", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "letopup", DataRowVersion.Current, False, Nothing))
        ' Position 73, the lrecipe column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lrecipe", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrecipe", DataRowVersion.Current, False, Nothing))
        ' Position 74, the lonfly column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lonfly", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lonfly", DataRowVersion.Current, False, Nothing))
        ' Position 75, the luncexport column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("luncexport", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "luncexport", DataRowVersion.Current, False, Nothing))
        ' Position 76, the ltracking column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("ltracking", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltracking", DataRowVersion.Current, False, Nothing))
        ' Position 77, the ndcstubs column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("ndcstubs", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "ndcstubs", DataRowVersion.Current, False, Nothing))
        ' Position 78, the lrepair column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lrepair", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrepair", DataRowVersion.Current, False, Nothing))
        ' Position 79, the nrepmargin column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nrepmargin", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "nrepmargin", DataRowVersion.Current, False, Nothing))
        ' Position 80, the ldcmeasure column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("ldcmeasure", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldcmeasure", DataRowVersion.Current, False, Nothing))
        ' Position 81, the nwsfcolour column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nwsfcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsfcolour", DataRowVersion.Current, False, Nothing))
        ' Position 82, the nwsbcolour column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nwsbcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsbcolour", DataRowVersion.Current, False, Nothing))
        ' Position 83, the lwsexclude column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lwsexclude", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsexclude", DataRowVersion.Current, False, Nothing))
        ' Position 84, the lsageexcl column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lsageexcl", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lsageexcl", DataRowVersion.Current, False, Nothing))
        ' Position 85, the nwsseq column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nwsseq", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "nwsseq", DataRowVersion.Current, False, Nothing))
        ' Position 86, the lusepict column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lusepict", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusepict", DataRowVersion.Current, False, Nothing))
        ' Position 87, the lnontax column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lnontax", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnontax", DataRowVersion.Current, False, Nothing))
        ' Position 88, the ltrainee column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("ltrainee", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltrainee", DataRowVersion.Current, False, Nothing))
        ' Position 89, the lnoreturn column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lnoreturn", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnoreturn", DataRowVersion.Current, False, Nothing))
        ' Position 90, the lwsconsol column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lwsconsol", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsconsol", DataRowVersion.Current, False, Nothing))
        ' Position 91, the lascondi column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lascondi", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lascondi", DataRowVersion.Current, False, Nothing))
        ' Position 92, the lusedmm column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lusedmm", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusedmm", DataRowVersion.Current, False, Nothing))
        ' Position 93, the nrcpremote column. Here it follows lusedmm directly, because ctheme is
        ' moved to the text block.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nrcpremote", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "nrcpremote", DataRowVersion.Current, False, Nothing))
        ' Position 94, the lrcpdispla column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lrcpdispla", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdispla", DataRowVersion.Current, False, Nothing))
        ' Position 95, the lrcpdtrain column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lrcpdtrain", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdtrain", DataRowVersion.Current, False, Nothing))
        ' Position 96, the nthfcolour column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nthfcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthfcolour", DataRowVersion.Current, False, Nothing))
        ' Position 97, the lvoucher column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lvoucher", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvoucher", DataRowVersion.Current, False, Nothing))
        ' Position 98, the lvchaccnt column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lvchaccnt", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchaccnt", DataRowVersion.Current, False, Nothing))
        ' Position 99, the lvchticket column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lvchticket", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchticket", DataRowVersion.Current, False, Nothing))
        ' Position 100, the lvchserial column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lvchserial", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchserial", DataRowVersion.Current, False, Nothing))
        ' Position 101, the lfreqplu column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lfreqplu", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lfreqplu", DataRowVersion.Current, False, Nothing))
        ' Position 102, the ifrequency column, a 32-bit signed integer.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("ifrequency", OleDb.OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ifrequency", DataRowVersion.Current, False, Nothing))
        ' Position 103, the ldelivery column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("ldelivery", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldelivery", DataRowVersion.Current, False, Nothing))
        ' Position 104, the ilabwareid column, a 32-bit signed integer.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("ilabwareid", OleDb.OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ilabwareid", DataRowVersion.Current, False, Nothing))
        ' Position 105, the lpackage column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lpackage", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lpackage", DataRowVersion.Current, False, Nothing))
        ' Position 106, the nthbcolour column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nthbcolour", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthbcolour", DataRowVersion.Current, False, Nothing))
        ' Position 107, the linsurance column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("linsurance", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "linsurance", DataRowVersion.Current, False, Nothing))
        ' Position 108, the nonorderu column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("nonorderu", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nonorderu", DataRowVersion.Current, False, Nothing))
        ' Keeps date and time.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("dtlastedit", OleDb.OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dtlastedit", DataRowVersion.Current, False, Nothing))
        ' Position 110, the leodprint column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("leodprint", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "leodprint", DataRowVersion.Current, False, Nothing))
        ' Position 111, the lwghtbcode column. This ends the non-text block; desc begins the text
        ' columns at 112.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("lwghtbcode", OleDb.OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwghtbcode", DataRowVersion.Current, False, Nothing))
        ' First of the text parameters, in the same position as desc in the column list.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("desc", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "desc", DataRowVersion.Current, False, Nothing))
        ' Position 113, the supp column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("supp", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "supp", DataRowVersion.Current, False, Nothing))
        ' Position 114, the suppcode column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("suppcode", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "suppcode", DataRowVersion.Current, False, Nothing))
        ' Position 115, the followon column, placed among the text columns here, unlike in the
        ' updates.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("followon", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "followon", DataRowVersion.Current, False, Nothing))
        ' Position 116, the comment1 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("comment1", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment1", DataRowVersion.Current, False, Nothing))
        ' Position 117, the comment2 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("comment2", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment2", DataRowVersion.Current, False, Nothing))
        ' Position 118, the comment3 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("comment3", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment3", DataRowVersion.Current, False, Nothing))
        ' Position 119, the location column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("location", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "location", DataRowVersion.Current, False, Nothing))
        ' Position 120, the qtydes1 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qtydes1", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes1", DataRowVersion.Current, False, Nothing))
        ' Position 121, the qtydes2 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qtydes2", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes2", DataRowVersion.Current, False, Nothing))
        ' Position 122, the qtydes3 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qtydes3", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes3", DataRowVersion.Current, False, Nothing))
        ' Position 123, the qtydes4 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qtydes4", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes4", DataRowVersion.Current, False, Nothing))
        ' Position 124, the qtydes5 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qtydes5", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes5", DataRowVersion.Current, False, Nothing))
        ' Position 125, the qtydes6 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("qtydes6", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "qtydes6", DataRowVersion.Current, False, Nothing))
        ' Long free text, bound as LongVarChar.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("opcomment", OleDb.OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "opcomment", DataRowVersion.Current, False, Nothing))
        ' Position 127, the photo column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("photo", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "photo", DataRowVersion.Current, False, Nothing))
        ' Position 128, the remtext1 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("remtext1", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext1", DataRowVersion.Current, False, Nothing))
        ' Position 129, the remtext2 column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("remtext2", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext2", DataRowVersion.Current, False, Nothing))
        ' Position 130, the saleslabel column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("saleslabel", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "saleslabel", DataRowVersion.Current, False, Nothing))
        ' Position 131, the labelprn column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("labelprn", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "labelprn", DataRowVersion.Current, False, Nothing))
        ' Position 132, the cwmgroup column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("cwmgroup", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmgroup", DataRowVersion.Current, False, Nothing))
        ' Position 133, the cwmplu column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("cwmplu", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmplu", DataRowVersion.Current, False, Nothing))
        ' Position 134, the cuovlabel column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("cuovlabel", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuovlabel", DataRowVersion.Current, False, Nothing))
        ' Position 135, the cgroupid column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("cgroupid", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cgroupid", DataRowVersion.Current, False, Nothing))
        ' Position 136, the cmasterplu column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("cmasterplu", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cmasterplu", DataRowVersion.Current, False, Nothing))
        ' Position 137, the cdefloc column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("cdefloc", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cdefloc", DataRowVersion.Current, False, Nothing))
        ' Position 138, the ctheme column.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("ctheme", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "ctheme", DataRowVersion.Current, False, Nothing))
        ' Position 139, the mrcpinst column, bound as LongVarChar. Only cuniqueid follows.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("mrcpinst", OleDb.OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "mrcpinst", DataRowVersion.Current, False, Nothing))
        ' Nothing in this statement looks for an existing row. Running cmdPLUFind with the same id
        ' returns how many rows already carry it.
        cmdPLUInsert.Parameters.Add(New OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))

        ' Removes every alternate-code row for one master code in a single call. To replace the
        ' set, run this before inserting the new rows, or the old and new rows stay side by side.
        ' A master code with no alternates is not an error; the call returns 0.
        cmdAltDelete = New OleDb.OleDbCommand("DELETE FROM `stock_alt` WHERE `mastersku`=?", m_conn)
        ' Process_PluAlt_Records fills this as UCase(Barcode).Trim, so " abc12 " becomes "ABC12"
        ' before the delete runs. The inserts it makes use the same form, so a later delete for
        ' that code finds those rows. If this delete throws, that method returns False before
        ' inserting anything.
        cmdAltDelete.Parameters.Add("mastersku", OleDb.OleDbType.Char, 0)

        ' One row per alternate code. The five placeholders take the five parameters below in this
        ' order.
        cmdAltInsert = New OleDb.OleDbCommand("INSERT INTO `stock_alt` (`mastersku`, `altsku`, `prilev`, `dtlastedit`, `cuniqueid`) VALUES (?, ?, ?, ?, ?)", m_conn)
        ' Process_PluAlt_Records sets this to the same upper-cased, trimmed master code used for
        ' the delete, once per row. It and the four parameters below are looked up by name there,
        ' so renaming any of them needs the same change in that method.
        cmdAltInsert.Parameters.Add(New OleDb.OleDbParameter("mastersku", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "mastersku", DataRowVersion.Current, False, Nothing))
        ' The value comes from the row's altsku column and is upper-cased there, but, unlike the
        ' master code, it is not trimmed.
        cmdAltInsert.Parameters.Add(New OleDb.OleDbParameter("altsku", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "altsku", DataRowVersion.Current, False, Nothing))
        ' Single whole digit, 0 to 9.
        cmdAltInsert.Parameters.Add(New OleDb.OleDbParameter("prilev", OleDb.OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "prilev", DataRowVersion.Current, False, Nothing))
        ' Keeps date and time, like dtlastedit on the stock table.
        cmdAltInsert.Parameters.Add(New OleDb.OleDbParameter("dtlastedit", OleDb.OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dtlastedit", DataRowVersion.Current, False, Nothing))
        ' Copied from each source row's cuniqueid column. Nothing here checks that the id is not
        ' already present in stock_alt.
        cmdAltInsert.Parameters.Add(New OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))

        ' Sets a product's stock total to the sum of its per-location levels. For example, levels
        ' 5, 3.5 and 0 give 8.5. The subquery's placeholder comes first in the text, so cpluid
        ' must be the first parameter and cuniqueid the second. When no location rows match
        ' cpluid, SUM over no rows yields NULL, so Stock becomes NULL rather than 0.
        cmdStockStockUpdate = New OleDb.OleDbCommand("UPDATE `STOCK` SET `Stock`= (SELECT SUM(`NSTOCKLVL`) FROM `STOCKQUANTITIESBYLOCATION` WHERE `CPLUID`=?) WHERE `CUNIQUEID`=?", m_conn)
        ' Filters the per-location rows that are summed.
        cmdStockStockUpdate.Parameters.Add(New OleDb.OleDbParameter("cpluid", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cpluid", DataRowVersion.Current, False, Nothing))
        ' Selects the stock row that receives the total. An unmatched id updates nothing.
        cmdStockStockUpdate.Parameters.Add(New OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))
    End Sub

End Module
