Imports System.Data.OleDb

Partial Module Touch

    ''' <summary>
    ''' Builds the stock insert, the two stock updates, and the price-level purge and insert as
    ''' reusable commands on m_conn. Nothing is executed here; callers fill in parameter values and
    ''' run the commands later. Each command keeps the connection object that m_conn refers to when
    ''' this routine runs, so m_conn must already be assigned. Pointing m_conn at a different
    ''' connection afterwards does not reach these commands until this routine runs again. Running
    ''' it again builds fresh command objects in these fields.
    ''' </summary>
    Private Sub Init_PLU_Commands_V9()


        ' //' PLU updates Version 9

        cmdPLUUpdateV9 = New OleDbCommand("UPDATE `stock` SET `plu`=?, `dept`=?, `cost`=?, `vatcode`=?," & _
                                        "`vatrate`=?, `caseqty`=?, `min`=?, `max`=?, `stop`=?, `mixmatch`=?, " & _
                                        "`pshift1`=?, `pshift2`=?, `pshift3`=?, `pshift4`=?, `pshift5`=?, `pshift6`=?, `followon`=?, `bonus`=?, `kitchen`=?, `opalert`=?, `prnalert`=?, `comment1`=?, `comment2`=?, `comment3`=?, " & _
                                        "`location`=?, `condiment1`=?, `condiment2`=?, `condiment3`=?, `lastsold`=?, `lastrece`=?, " & _
                                        "`lastorder`=?, `serialmin`=?, `serialmax`=?, `opcomment`=?, `question1`=?, `question2`=?, " & _
                                        "`question3`=?, `comprece`=?, `opening`=?, `stockin`=?, `stockout`=?, `avgcost`=?, `lasttake`=?, `maxdisc`=?, `loypoints`=?, " & _
                                        "`compstock`=?, `postsale`=?, `takeout`=?, `nonstock`=?, `custpts`=?, `photo`=?, `remtext1`=?, `remtext2`=?, `loyex`=?, `redonrem`=?, `shelf_lab`=?, `prod_lab`=?, `sales_qty`=?, `casecost`=?, `saleslabel`=?, `labelprn`=?, " & _
                                        "`cwmgroup`=?, `cwmplu`=?, `nuovqty`=?, `cuovlabel`=?, `nweight`=?, `lweighable`=?, `cgroupid`=?, `nonorder`=?, `lghost`=?, `nghostsell`=?, `nghostmsel`=?, `cmasterplu`=?, `lmodifier`=?, `cdefloc`=?, `letopup`=?, `lrecipe`=?, `lonfly`=?, `luncexport`=?, `ltracking`=?, `ndcstubs`=?, `lrepair`=?, `nrepmargin`=?, `ldcmeasure`=?, `nwsfcolour`=?, `nwsbcolour`=?, `lwsexclude`=?, `lsageexcl`=?, `nwsseq`=?, `lusepict`=?, `lnontax`=?, `ltrainee`=?, `lnoreturn`=?, `lwsconsol`=?, `lascondi`=?, `lusedmm`=?, `ctheme`=?, `nrcpremote`=?, `mrcpinst`=?, `lrcpdispla`=?, `lrcpdtrain`=?, `nthfcolour`=?, `lvoucher`=?, `lvchaccnt`=?, `lvchticket`=?, `lvchserial`=?, `lfreqplu`=?, `ifrequency`=?, `ldelivery`=?, `ilabwareid`=?, `lpackage`=?, `nthbcolour`=?, `linsurance`=?, `nonorderu`=?, `dtlastedit`=?, `leodprint`=?, `lwghtbcode`=?,`supp`=?, `suppcode`=?, " & _
                                      "`desc`=? WHERE `cuniqueid`=?", m_conn)

        ' OLE DB binds the ? markers by position, not by name, so the Add calls must follow the
        ' order of the markers in the SQL text exactly. The first marker belongs to `plu`, so this
        ' parameter comes first. Adding, removing or moving a column in the SET list needs the
        ' same change here at the same position. Otherwise values land in the wrong columns
        ' wherever their types happen to convert, and no error is raised.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("plu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "plu", DataRowVersion.Current, False, Nothing))
        ' dept is the second SET marker, so its parameter is second. Like plu, it is bound as
        ' character data in all three stock commands. A department number therefore reaches the
        ' column as text, in whatever string form the caller assigns to Value.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("dept", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "dept", DataRowVersion.Current, False, Nothing))
        ' Precision 11 and scale 2 allow nine digits before the decimal point and two after, so
        ' the largest value is 999999999.99.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("cost", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "cost", DataRowVersion.Current, False, Nothing))
        ' Precision 1 and scale 0 allow a single digit with no fraction, so the value lies between
        ' -9 and 9.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("vatcode", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "vatcode", DataRowVersion.Current, False, Nothing))
        ' Precision 6 and scale 2 allow up to 9999.99; a rate of 20 is sent as 20.00.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("vatrate", OleDbType.Numeric, 0, ParameterDirection.Input, 6, 2, "vatrate", DataRowVersion.Current, False, Nothing))
        ' caseqty, min and max are whole numbers of up to eight digits, at most 99999999; the
        ' declared type has no fractional digits.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("caseqty", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "caseqty", DataRowVersion.Current, False, Nothing))
        ' min shares caseqty's range of whole numbers up to 99999999. Nothing in this routine
        ' compares min with max, so a row can be written with min above max if the caller binds
        ' the values that way.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("min", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "min", DataRowVersion.Current, False, Nothing))
        ' max has the same eight-digit precision as min. The largest whole value is 99999999, so a
        ' nine-digit figure such as 100000000 exceeds the declared precision of 8.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("max", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "max", DataRowVersion.Current, False, Nothing))
        ' stop is a one-digit numeric rather than a Boolean parameter, so callers bind a number,
        ' not True or False. The same holds for opalert and prnalert below.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("stop", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "stop", DataRowVersion.Current, False, Nothing))
        ' mixmatch and the six pshift fields take whole numbers of up to four digits, at most
        ' 9999.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("mixmatch", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "mixmatch", DataRowVersion.Current, False, Nothing))
        ' The six pshift parameters form one run, pshift1 to pshift6, in every stock command. All
        ' six share one type and range. Binding is by position, so swapping two of these lines
        ' would store each value in the other column with no error at all.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("pshift1", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift1", DataRowVersion.Current, False, Nothing))
        ' pshift2 is marker 12 of the 121 markers in this command. Each later pshift is one place
        ' further on, which puts pshift6 at marker 16.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("pshift2", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift2", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("pshift3", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift3", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("pshift4", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift4", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("pshift5", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift5", DataRowVersion.Current, False, Nothing))
        ' pshift6 ends the run. followon comes next in both updates. In the insert, bonus follows
        ' pshift6 directly, because followon moves to the character block at the end of that
        ' column list.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("pshift6", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift6", DataRowVersion.Current, False, Nothing))
        ' followon is a Char parameter among numeric ones. Its place is fixed by the SET list,
        ' where it sits between pshift6 and bonus.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("followon", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "followon", DataRowVersion.Current, False, Nothing))
        ' bonus takes whole numbers of up to eight digits.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("bonus", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "bonus", DataRowVersion.Current, False, Nothing))
        ' kitchen takes whole numbers of up to four digits.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("kitchen", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "kitchen", DataRowVersion.Current, False, Nothing))
        ' opalert has the one-digit range of stop. A value of 10 needs two digits and exceeds the
        ' declared precision of 1.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("opalert", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "opalert", DataRowVersion.Current, False, Nothing))
        ' prnalert is marker 21, the last numeric value before the character run that starts with
        ' comment1 at marker 22.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("prnalert", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "prnalert", DataRowVersion.Current, False, Nothing))
        ' The three comment fields and location are character values whose length is taken from
        ' the bound value.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("comment1", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment1", DataRowVersion.Current, False, Nothing))
        ' comment2 and comment3 carry the same zero size as comment1. The parameter itself does
        ' not cut a longer text to a fixed width; any limit comes from the stored column.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("comment2", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment2", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("comment3", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment3", DataRowVersion.Current, False, Nothing))
        ' location closes the run of text values that starts at comment1. condiment1 to condiment3
        ' follow it. So markers 22 to 25 of this SET list are text and markers 26 to 28 are
        ' numeric, and a shift of one line here would cross that boundary.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("location", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "location", DataRowVersion.Current, False, Nothing))
        ' condiment1 to condiment3 take whole numbers of up to four digits.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("condiment1", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment1", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("condiment2", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment2", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("condiment3", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment3", DataRowVersion.Current, False, Nothing))
        ' DBDate carries year, month and day only, so any time of day in the bound DateTime is not
        ' passed on. lastrece, lastorder and lasttake are bound the same way.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lastsold", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastsold", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lastrece", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastrece", DataRowVersion.Current, False, Nothing))
        ' lastorder completes the three date-only parameters lastsold, lastrece and lastorder.
        ' They are markers 29 to 31 here and stay together, in that order, in all three stock
        ' commands.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lastorder", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastorder", DataRowVersion.Current, False, Nothing))
        ' serialmin and serialmax allow two digits, at most 99.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("serialmin", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmin", DataRowVersion.Current, False, Nothing))
        ' serialmin and serialmax are markers 32 and 33. A count of 100 in either one exceeds the
        ' two-digit precision declared for both.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("serialmax", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmax", DataRowVersion.Current, False, Nothing))
        ' LongVarChar binds long text that is not held to a fixed character width. mrcpinst is
        ' bound the same way.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("opcomment", OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "opcomment", DataRowVersion.Current, False, Nothing))
        ' question1 to question3 take whole numbers of up to four digits.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("question1", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question1", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("question2", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question2", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("question3", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question3", DataRowVersion.Current, False, Nothing))
        ' This is the first Boolean parameter. Boolean parameters take True or False, not the 0/1
        ' digits used by stop, opalert and prnalert.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("comprece", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "comprece", DataRowVersion.Current, False, Nothing))
        ' Precision 11 and scale 4 allow seven digits before the point and four after, at most
        ' 9999999.9999; a value of 2.5 is sent as 2.5000. stockin and stockout share this range.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("opening", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "opening", DataRowVersion.Current, False, Nothing))
        ' stockin and stockout use the four-decimal range given for opening. Neither update lists
        ' the separate `stock` column, so running either update leaves the stored stock figure as
        ' it was. Only the insert sets it.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("stockin", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockin", DataRowVersion.Current, False, Nothing))
        ' stockout closes the opening, stockin, stockout trio at markers 39 to 41. A quantity of
        ' 10000000 needs eight whole digits, but precision 11 with scale 4 leaves room for only
        ' seven.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("stockout", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockout", DataRowVersion.Current, False, Nothing))
        ' Precision 9 and scale 3 allow up to 999999.999, with three decimals rather than the two
        ' used by cost.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("avgcost", OleDbType.Numeric, 0, ParameterDirection.Input, 9, 3, "avgcost", DataRowVersion.Current, False, Nothing))
        ' lasttake is a date-only field, like lastsold.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lasttake", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lasttake", DataRowVersion.Current, False, Nothing))
        ' Precision 5 and scale 2 allow up to 999.99.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("maxdisc", OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "maxdisc", DataRowVersion.Current, False, Nothing))
        ' loypoints takes whole numbers of up to eight digits.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("loypoints", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "loypoints", DataRowVersion.Current, False, Nothing))
        ' compstock, postsale, takeout and nonstock are four consecutive Boolean markers, 46 to 49
        ' in this command. The same four names stay together, in this order, in the other two
        ' stock commands.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("compstock", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "compstock", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("postsale", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "postsale", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("takeout", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "takeout", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nonstock", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "nonstock", DataRowVersion.Current, False, Nothing))
        ' custpts takes whole numbers of up to three digits, at most 999.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("custpts", OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "custpts", DataRowVersion.Current, False, Nothing))
        ' photo, remtext1 and remtext2 are character values sized from the bound value.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("photo", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "photo", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("remtext1", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext1", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("remtext2", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext2", DataRowVersion.Current, False, Nothing))
        ' loyex, redonrem, shelf_lab and prod_lab are a second run of Booleans. Here custpts,
        ' photo, remtext1 and remtext2 separate it from the first run. In the insert, photo and
        ' the remtext fields move to the character block, so only custpts stays between the two
        ' runs.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("loyex", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "loyex", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("redonrem", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "redonrem", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("shelf_lab", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "shelf_lab", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("prod_lab", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "prod_lab", DataRowVersion.Current, False, Nothing))
        ' sales_qty has the same range as opening: 9999999.9999 at most.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("sales_qty", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "sales_qty", DataRowVersion.Current, False, Nothing))
        ' casecost has the same range as cost: 999999999.99 at most.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("casecost", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "casecost", DataRowVersion.Current, False, Nothing))
        ' The character fields from saleslabel to cuovlabel are sized from the bound value.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("saleslabel", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "saleslabel", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("labelprn", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "labelprn", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("cwmgroup", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmgroup", DataRowVersion.Current, False, Nothing))
        ' cwmgroup and cwmplu are both text values that follow labelprn directly. The insert keeps
        ' that pairing and order, as markers 114 and 115.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("cwmplu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmplu", DataRowVersion.Current, False, Nothing))
        ' nuovqty and nweight share the four-decimal range of opening.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nuovqty", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nuovqty", DataRowVersion.Current, False, Nothing))
        ' cuovlabel is a text value between two four-decimal numerics, nuovqty and nweight. Moving
        ' this line up or down by one would send nuovqty's number to the label column and the
        ' label text to a numeric column.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("cuovlabel", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuovlabel", DataRowVersion.Current, False, Nothing))
        ' nweight allows up to 9999999.9999, like nuovqty. A weight of 0.125 is carried at scale 4
        ' as 0.1250.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nweight", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nweight", DataRowVersion.Current, False, Nothing))
        ' lweighable directly follows nweight in all three stock commands. The pair keeps this
        ' order everywhere, even where the columns around it move.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lweighable", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lweighable", DataRowVersion.Current, False, Nothing))
        ' cgroupid is a text value between lweighable and nonorder in both updates. In the insert
        ' it moves to the character block at marker 117.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("cgroupid", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cgroupid", DataRowVersion.Current, False, Nothing))
        ' Precision 12 with no scale allows up to 999999999999. That is beyond the Int32 maximum
        ' of 2147483647, so a caller holding this value in an Integer cannot reach the full range.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nonorder", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 0, "nonorder", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lghost", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lghost", DataRowVersion.Current, False, Nothing))
        ' nghostsell and nghostmsel share the four-decimal range of opening.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nghostsell", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostsell", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nghostmsel", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostmsel", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("cmasterplu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cmasterplu", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lmodifier", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lmodifier", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("cdefloc", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cdefloc", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("letopup", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "letopup", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lrecipe", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrecipe", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lonfly", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lonfly", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("luncexport", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "luncexport", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("ltracking", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltracking", DataRowVersion.Current, False, Nothing))
        ' ndcstubs allows two digits, at most 99.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("ndcstubs", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "ndcstubs", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lrepair", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrepair", DataRowVersion.Current, False, Nothing))
        ' nrepmargin allows up to 999.99.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nrepmargin", OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "nrepmargin", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("ldcmeasure", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldcmeasure", DataRowVersion.Current, False, Nothing))
        ' The colour fields here and further down take whole numbers of up to eight digits.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nwsfcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsfcolour", DataRowVersion.Current, False, Nothing))
        ' The colour fields are eight-digit whole numbers, so the largest is 99999999. A value of
        ' 100000000 exceeds the declared precision of 8.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nwsbcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsbcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lwsexclude", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsexclude", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lsageexcl", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lsageexcl", DataRowVersion.Current, False, Nothing))
        ' nwsseq allows three digits, at most 999.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nwsseq", OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "nwsseq", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lusepict", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusepict", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lnontax", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnontax", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("ltrainee", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltrainee", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lnoreturn", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnoreturn", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lwsconsol", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsconsol", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lascondi", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lascondi", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lusedmm", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusedmm", DataRowVersion.Current, False, Nothing))
        ' ctheme is the only text value between lusedmm and nrcpremote. In the insert it moves to
        ' the character block, just before mrcpinst.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("ctheme", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "ctheme", DataRowVersion.Current, False, Nothing))
        ' nrcpremote allows two digits, at most 99.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nrcpremote", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "nrcpremote", DataRowVersion.Current, False, Nothing))
        ' mrcpinst, bound as long text, is marker 99 in this command. In the insert it is second
        ' to last, directly before cuniqueid.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("mrcpinst", OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "mrcpinst", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lrcpdispla", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdispla", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lrcpdtrain", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdtrain", DataRowVersion.Current, False, Nothing))
        ' nthfcolour follows lrcpdtrain at marker 102. It is one of the eight-digit colour
        ' parameters; its partner nthbcolour sits ten places further on, at marker 112.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nthfcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthfcolour", DataRowVersion.Current, False, Nothing))
        ' lvoucher through lfreqplu are five consecutive Booleans, markers 103 to 107. They keep
        ' this order in all three stock commands.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lvoucher", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvoucher", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lvchaccnt", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchaccnt", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lvchticket", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchticket", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lvchserial", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchserial", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lfreqplu", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lfreqplu", DataRowVersion.Current, False, Nothing))
        ' Integer binds a 32-bit signed value, from -2147483648 to 2147483647. Precision and scale
        ' are left at 0 because they do not apply. ilabwareid is bound the same way.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("ifrequency", OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ifrequency", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("ldelivery", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldelivery", DataRowVersion.Current, False, Nothing))
        ' ilabwareid has the Integer type of ifrequency, so a value of 2147483648 or more cannot
        ' be held. Only ldelivery separates the two Integer markers, here and in the other stock
        ' commands.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("ilabwareid", OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ilabwareid", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lpackage", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lpackage", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nthbcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthbcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("linsurance", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "linsurance", DataRowVersion.Current, False, Nothing))
        ' nonorderu uses the four-decimal range of opening, unlike nonorder, which has no
        ' fractional digits.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("nonorderu", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nonorderu", DataRowVersion.Current, False, Nothing))
        ' DBTimeStamp keeps both date and time, unlike the date-only fields above.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dtlastedit", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("leodprint", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "leodprint", DataRowVersion.Current, False, Nothing))
        ' lwghtbcode is the last Boolean in both updates. In the insert it is the last parameter
        ' before the character block, at marker 99 of 122.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("lwghtbcode", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwghtbcode", DataRowVersion.Current, False, Nothing))
        ' supp and suppcode are the last two text values before desc in both updates. In the
        ' insert they follow desc instead, as markers 101 and 102.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("supp", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "supp", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("suppcode", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "suppcode", DataRowVersion.Current, False, Nothing))
        ' desc is an SQL keyword, as are some other names such as min and max, which is why the
        ' SQL quotes every column name in backticks. A column added to the text must be quoted the
        ' same way.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("desc", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "desc", DataRowVersion.Current, False, Nothing))
        ' cuniqueid is bound last because its marker is in the WHERE clause, after all the SET
        ' markers. Every row whose cuniqueid equals this value gets every listed column
        ' overwritten, so rows sharing an ID all end up alike. If no row matches, nothing changes
        ' and no error is raised; only the row count returned by ExecuteNonQuery shows that.
        cmdPLUUpdateV9.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))

        ' This update is keyed on `plu` and writes `cuniqueid` as an ordinary SET column, so it
        ' can give a row found by its product code a new unique ID. `plu` is not in the SET list,
        ' so the product code stays as stored. Every row sharing the same `plu` receives the same
        ' values, including the same cuniqueid. Binding is positional here as well.
        cmdPLUUpdateIDV9 = New OleDbCommand("UPDATE `stock` SET `dept`=?, `cost`=?, `vatcode`=?," & _
                                        "`vatrate`=?, `caseqty`=?, `min`=?, `max`=?, `stop`=?, `mixmatch`=?, " & _
                                        "`pshift1`=?, `pshift2`=?, `pshift3`=?, `pshift4`=?, `pshift5`=?, `pshift6`=?, `followon`=?, `bonus`=?, `kitchen`=?, `opalert`=?, `prnalert`=?, `comment1`=?, `comment2`=?, `comment3`=?, " & _
                                        "`location`=?, `condiment1`=?, `condiment2`=?, `condiment3`=?, `lastsold`=?, `lastrece`=?, " & _
                                        "`lastorder`=?, `serialmin`=?, `serialmax`=?, `opcomment`=?, `question1`=?, `question2`=?, " & _
                                        "`question3`=?, `comprece`=?, `opening`=?, `stockin`=?, `stockout`=?, `avgcost`=?, `lasttake`=?, `maxdisc`=?, `loypoints`=?, " & _
                                        "`compstock`=?, `postsale`=?, `takeout`=?, `nonstock`=?, `custpts`=?, `photo`=?, `remtext1`=?, `remtext2`=?, `loyex`=?, `redonrem`=?, `shelf_lab`=?, `prod_lab`=?, `sales_qty`=?, `casecost`=?, `saleslabel`=?, `labelprn`=?, " & _
                                        "`cwmgroup`=?, `cwmplu`=?, `nuovqty`=?, `cuovlabel`=?, `nweight`=?, `lweighable`=?, `cgroupid`=?, `nonorder`=?, `lghost`=?, `nghostsell`=?, `nghostmsel`=?, `cmasterplu`=?, `lmodifier`=?, `cdefloc`=?, `letopup`=?, `lrecipe`=?, `lonfly`=?, `luncexport`=?, `ltracking`=?, `ndcstubs`=?, `lrepair`=?, `nrepmargin`=?, `ldcmeasure`=?, `nwsfcolour`=?, `nwsbcolour`=?, `lwsexclude`=?, `lsageexcl`=?, `nwsseq`=?, `lusepict`=?, `lnontax`=?, `ltrainee`=?, `lnoreturn`=?, `lwsconsol`=?, `lascondi`=?, `lusedmm`=?, `ctheme`=?, `nrcpremote`=?, `mrcpinst`=?, `lrcpdispla`=?, `lrcpdtrain`=?, `nthfcolour`=?, `lvoucher`=?, `lvchaccnt`=?, `lvchticket`=?, `lvchserial`=?, `lfreqplu`=?, `ifrequency`=?, `ldelivery`=?, `ilabwareid`=?, `lpackage`=?, `nthbcolour`=?, `linsurance`=?, `nonorderu`=?, `dtlastedit`=?, `leodprint`=?,`lwghtbcode`=?,`supp`=?, `suppcode`=?, " & _
                                      "`desc`=? , `cuniqueid`=? WHERE `plu`=?", m_conn)

        ' The parameter list starts at `dept`, the first SET column, because `plu` moves to the
        ' WHERE clause in this command.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("dept", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "dept", DataRowVersion.Current, False, Nothing))
        ' Field ranges match the update by unique ID above; for example, cost again allows up to
        ' 999999999.99.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("cost", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "cost", DataRowVersion.Current, False, Nothing))
        ' From dept onward this list matches the first update shifted one place earlier. cost was
        ' marker 3 there and is marker 2 here. The same holds for every SET column through desc,
        ' which moves from marker 120 to 119.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("vatcode", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "vatcode", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("vatrate", OleDbType.Numeric, 0, ParameterDirection.Input, 6, 2, "vatrate", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("caseqty", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "caseqty", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("min", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "min", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("max", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "max", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("stop", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "stop", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("mixmatch", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "mixmatch", DataRowVersion.Current, False, Nothing))
        ' Each column's type and range is written out three times, once per stock command, and
        ' nothing ties the copies together. A type or range change made in one list leaves the
        ' other two binding the old definition.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("pshift1", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift1", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("pshift2", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift2", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("pshift3", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift3", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("pshift4", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift4", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("pshift5", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift5", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("pshift6", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift6", DataRowVersion.Current, False, Nothing))
        ' followon is bound as text here too, still between pshift6 and bonus, as in the first
        ' update.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("followon", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "followon", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("bonus", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "bonus", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("kitchen", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "kitchen", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("opalert", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "opalert", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("prnalert", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "prnalert", DataRowVersion.Current, False, Nothing))
        ' comment1 to location form the same run of four text values as in the first update. Here
        ' they are markers 21 to 24 rather than 22 to 25.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("comment1", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment1", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("comment2", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment2", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("comment3", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment3", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("location", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "location", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("condiment1", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment1", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("condiment2", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment2", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("condiment3", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment3", DataRowVersion.Current, False, Nothing))
        ' The three date fields are date-only, as in the update above.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lastsold", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastsold", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lastrece", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastrece", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lastorder", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastorder", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("serialmin", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmin", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("serialmax", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmax", DataRowVersion.Current, False, Nothing))
        ' opcomment is bound as long text here too.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("opcomment", OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "opcomment", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("question1", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question1", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("question2", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question2", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("question3", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question3", DataRowVersion.Current, False, Nothing))
        ' comprece is the first Boolean here as well. It sits one place earlier than in the first
        ' update, at marker 37 instead of 38.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("comprece", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "comprece", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("opening", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "opening", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("stockin", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockin", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("stockout", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockout", DataRowVersion.Current, False, Nothing))
        ' avgcost keeps three decimals here. A value of 1.2345 has one more fractional digit than
        ' the declared scale of 3 allows.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("avgcost", OleDbType.Numeric, 0, ParameterDirection.Input, 9, 3, "avgcost", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lasttake", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lasttake", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("maxdisc", OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "maxdisc", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("loypoints", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "loypoints", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("compstock", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "compstock", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("postsale", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "postsale", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("takeout", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "takeout", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nonstock", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "nonstock", DataRowVersion.Current, False, Nothing))
        ' custpts allows at most 999. A value of 1000 exceeds the declared precision of 3.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("custpts", OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "custpts", DataRowVersion.Current, False, Nothing))
        ' photo, remtext1 and remtext2 remain text values between custpts and loyex, in the same
        ' order as in the first update.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("photo", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "photo", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("remtext1", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext1", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("remtext2", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext2", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("loyex", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "loyex", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("redonrem", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "redonrem", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("shelf_lab", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "shelf_lab", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("prod_lab", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "prod_lab", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("sales_qty", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "sales_qty", DataRowVersion.Current, False, Nothing))
        ' casecost keeps two decimals in all three stock commands. cost, by contrast, is declared
        ' with two decimals in the updates but four in the insert, so a cost of 1.2345 fits the
        ' insert's declared scale but not the updates'.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("casecost", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "casecost", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("saleslabel", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "saleslabel", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("labelprn", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "labelprn", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("cwmgroup", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmgroup", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("cwmplu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmplu", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nuovqty", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nuovqty", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("cuovlabel", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuovlabel", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nweight", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nweight", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lweighable", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lweighable", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("cgroupid", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cgroupid", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nonorder", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 0, "nonorder", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lghost", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lghost", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nghostsell", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostsell", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nghostmsel", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostmsel", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("cmasterplu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cmasterplu", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lmodifier", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lmodifier", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("cdefloc", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cdefloc", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("letopup", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "letopup", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lrecipe", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrecipe", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lonfly", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lonfly", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("luncexport", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "luncexport", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("ltracking", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltracking", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("ndcstubs", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "ndcstubs", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lrepair", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrepair", DataRowVersion.Current, False, Nothing))
        ' nrepmargin allows up to 999.99, as in the other update.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nrepmargin", OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "nrepmargin", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("ldcmeasure", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldcmeasure", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nwsfcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsfcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nwsbcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsbcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lwsexclude", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsexclude", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lsageexcl", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lsageexcl", DataRowVersion.Current, False, Nothing))
        ' nwsseq allows at most 999, as in the first update. A value of 1000 exceeds the declared
        ' precision of 3.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nwsseq", OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "nwsseq", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lusepict", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusepict", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lnontax", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnontax", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("ltrainee", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltrainee", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lnoreturn", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnoreturn", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lwsconsol", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsconsol", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lascondi", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lascondi", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lusedmm", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusedmm", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("ctheme", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "ctheme", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nrcpremote", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "nrcpremote", DataRowVersion.Current, False, Nothing))
        ' mrcpinst is long text here as in the first update. With every column shifted by one, it
        ' is marker 98 in this command.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("mrcpinst", OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "mrcpinst", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lrcpdispla", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdispla", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lrcpdtrain", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdtrain", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nthfcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthfcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lvoucher", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvoucher", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lvchaccnt", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchaccnt", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lvchticket", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchticket", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lvchserial", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchserial", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lfreqplu", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lfreqplu", DataRowVersion.Current, False, Nothing))
        ' ifrequency and ilabwareid stay 32-bit Integer parameters here. A caller holding a Long
        ' above 2147483647 cannot fit the declared type.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("ifrequency", OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ifrequency", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("ldelivery", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldelivery", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("ilabwareid", OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ilabwareid", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lpackage", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lpackage", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nthbcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthbcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("linsurance", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "linsurance", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("nonorderu", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nonorderu", DataRowVersion.Current, False, Nothing))
        ' dtlastedit keeps date and time here as well.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dtlastedit", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("leodprint", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "leodprint", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("lwghtbcode", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwghtbcode", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("supp", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "supp", DataRowVersion.Current, False, Nothing))
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("suppcode", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "suppcode", DataRowVersion.Current, False, Nothing))
        ' desc is the last ordinary SET column in both updates. Only the two identity markers
        ' follow it, and their order is reversed between the updates: here cuniqueid then plu,
        ' while in the first update plu is the first marker and cuniqueid the last.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("desc", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "desc", DataRowVersion.Current, False, Nothing))
        ' cuniqueid is a SET value here, not the key. It is bound just before `plu` because it is
        ' the last SET marker.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' `plu` is bound last because its marker is the WHERE key. If no row has this product
        ' code, nothing changes and no error is raised.
        cmdPLUUpdateIDV9.Parameters.Add(New OleDbParameter("plu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "plu", DataRowVersion.Current, False, Nothing))

        ' The insert lists its columns in a different order from the updates: numeric, date and
        ' Boolean columns first, then the character and memo columns, with cuniqueid last. The
        ' parameters below follow this order, so they cannot be copied across from the update
        ' lists. The VALUES list must hold exactly one marker per column; adding a column means
        ' adding both a name and a marker. Unlike the updates, this command writes the `stock`
        ' column.
        cmdPLUInsertV9 = New OleDbCommand("INSERT INTO `stock` " & _
                                        "(`plu`, `dept`, `cost`, `vatcode`, `vatrate`, `stock`, `caseqty`, `min`, `max`, `stop`, `mixmatch`, " & _
                                        "`pshift1`, `pshift2`, `pshift3`, `pshift4`, `pshift5`, `pshift6`, `bonus`, `kitchen`, `opalert`, `prnalert`, `condiment1`, `condiment2`, `condiment3`, `lastsold`, `lastrece`, `lastorder`, `serialmin`, `serialmax`, `question1`, `question2`, `question3`, `comprece`, `opening`, `stockin`, `stockout`, `avgcost`, `lasttake`, `maxdisc`, `loypoints`, `compstock`, `postsale`, `takeout`, `nonstock`, `custpts`, `loyex`, `redonrem`, `shelf_lab`, `prod_lab`, `sales_qty`, `casecost`, `nuovqty`, `nweight`, `lweighable`, `nonorder`, `lghost`, `nghostsell`, `nghostmsel`, `lmodifier`, `letopup`, `lrecipe`, `lonfly`, `luncexport`, `ltracking`, `ndcstubs`, `lrepair`, `nrepmargin`, `ldcmeasure`, `nwsfcolour`, `nwsbcolour`, `lwsexclude`, `lsageexcl`, `nwsseq`, `lusepict`, `lnontax`, `ltrainee`, `lnoreturn`, `lwsconsol`, `lascondi`, `lusedmm`, `nrcpremote`, `lrcpdispla`, `lrcpdtrain`, `nthfcolour`, `lvoucher`, `lvchaccnt`, `lvchticket`, `lvchserial`, `lfreqplu`, `ifrequency`, `ldelivery`, `ilabwareid`, `lpackage`, `nthbcolour`, `linsurance`, `nonorderu`, `dtlastedit`, `leodprint`, `lwghtbcode`, `desc`, `supp`, `suppcode`, `followon`, `comment1`, `comment2`, `comment3`, `location`, `opcomment`, `photo`, `remtext1`, " & _
                                        " `remtext2`, `saleslabel`, `labelprn`, `cwmgroup`, `cwmplu`, `cuovlabel`, `cgroupid`, `cmasterplu`, `cdefloc`, `ctheme`, `mrcpinst`, " & _
                                        "`cuniqueid`) " & _
                                        "VALUES " & _
                                        "(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,?, ?, ?, ?, ?,?, ?, ?, " & _
                                        "?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                        "?, ?, ?)", m_conn)

        ' plu is the first column of the insert list, so its parameter comes first.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("plu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "plu", DataRowVersion.Current, False, Nothing))
        ' plu and dept are text values, yet they open the insert list ahead of the numeric block.
        ' The separate block of character columns starts only at desc, marker 100.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("dept", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "dept", DataRowVersion.Current, False, Nothing))
        ' Precision 11 and scale 4 allow up to 9999999.9999 for cost in this command.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("cost", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "cost", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("vatcode", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "vatcode", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("vatrate", OleDbType.Numeric, 0, ParameterDirection.Input, 6, 2, "vatrate", DataRowVersion.Current, False, Nothing))
        ' Among the commands built here, only this insert writes the `stock` column. It takes the
        ' four-decimal range of opening.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("stock", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stock", DataRowVersion.Current, False, Nothing))
        ' Because stock takes marker 6, caseqty is marker 7 here but 6 in the first update. Every
        ' parameter from caseqty to pshift6 is one place later than there. followon then leaves
        ' this block, which cancels the shift, so bonus is marker 18 in both.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("caseqty", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "caseqty", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("min", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "min", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("max", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "max", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("stop", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "stop", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("mixmatch", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "mixmatch", DataRowVersion.Current, False, Nothing))
        ' pshift1 is marker 12 here, one later than in the first update because of the extra stock
        ' column.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("pshift1", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift1", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("pshift2", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift2", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("pshift3", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift3", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("pshift4", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift4", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("pshift5", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift5", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("pshift6", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "pshift6", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("bonus", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "bonus", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("kitchen", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "kitchen", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("opalert", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "opalert", DataRowVersion.Current, False, Nothing))
        ' prnalert is marker 21 here as in the first update, because the place added for stock and
        ' the place removed with followon cancel out before it.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("prnalert", OleDbType.Numeric, 0, ParameterDirection.Input, 1, 0, "prnalert", DataRowVersion.Current, False, Nothing))
        ' The condiment fields follow prnalert directly here, because the character fields of the
        ' update order have moved to the end.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("condiment1", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment1", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("condiment2", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment2", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("condiment3", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "condiment3", DataRowVersion.Current, False, Nothing))
        ' Date-only fields, as in the updates.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lastsold", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastsold", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lastrece", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastrece", DataRowVersion.Current, False, Nothing))
        ' lastorder is marker 27 here against 31 in the first update. The four text values
        ' comment1 to location no longer sit before the date fields.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lastorder", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lastorder", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("serialmin", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmin", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("serialmax", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "serialmax", DataRowVersion.Current, False, Nothing))
        ' Here question1 follows serialmax directly. In the updates opcomment sits between them;
        ' in the insert it moves to the character block after location.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("question1", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question1", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("question2", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question2", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("question3", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "question3", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("comprece", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "comprece", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("opening", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "opening", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("stockin", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockin", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("stockout", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "stockout", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("avgcost", OleDbType.Numeric, 0, ParameterDirection.Input, 9, 3, "avgcost", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lasttake", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "lasttake", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("maxdisc", OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "maxdisc", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("loypoints", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "loypoints", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("compstock", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "compstock", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("postsale", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "postsale", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("takeout", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "takeout", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nonstock", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "nonstock", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("custpts", OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "custpts", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("loyex", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "loyex", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("redonrem", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "redonrem", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("shelf_lab", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "shelf_lab", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("prod_lab", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "prod_lab", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("sales_qty", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "sales_qty", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("casecost", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 2, "casecost", DataRowVersion.Current, False, Nothing))
        ' nuovqty and nweight are adjacent here, as markers 52 and 53, because cuovlabel, which
        ' separates them in the updates, moves to the character block.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nuovqty", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nuovqty", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nweight", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nweight", DataRowVersion.Current, False, Nothing))
        ' lweighable is followed directly by nonorder here, since cgroupid, which sits between
        ' them in the updates, is bound near the end.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lweighable", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lweighable", DataRowVersion.Current, False, Nothing))
        ' nonorder allows up to 999999999999, as in the updates.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nonorder", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 0, "nonorder", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lghost", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lghost", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nghostsell", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostsell", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nghostmsel", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nghostmsel", DataRowVersion.Current, False, Nothing))
        ' lmodifier follows nghostmsel directly here. cmasterplu, which sits between them in the
        ' updates, is bound in the character block.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lmodifier", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lmodifier", DataRowVersion.Current, False, Nothing))
        ' letopup likewise follows lmodifier directly, because cdefloc moves out of this block.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("letopup", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "letopup", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lrecipe", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrecipe", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lonfly", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lonfly", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("luncexport", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "luncexport", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("ltracking", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltracking", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("ndcstubs", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "ndcstubs", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lrepair", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrepair", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nrepmargin", OleDbType.Numeric, 0, ParameterDirection.Input, 5, 2, "nrepmargin", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("ldcmeasure", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldcmeasure", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nwsfcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsfcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nwsbcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nwsbcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lwsexclude", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsexclude", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lsageexcl", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lsageexcl", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nwsseq", OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "nwsseq", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lusepict", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusepict", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lnontax", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnontax", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("ltrainee", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ltrainee", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lnoreturn", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lnoreturn", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lwsconsol", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwsconsol", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lascondi", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lascondi", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lusedmm", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lusedmm", DataRowVersion.Current, False, Nothing))
        ' nrcpremote follows lusedmm directly here because ctheme moves away. mrcpinst, which
        ' follows nrcpremote in the updates, also moves, so lrcpdispla comes next.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nrcpremote", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "nrcpremote", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lrcpdispla", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdispla", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lrcpdtrain", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lrcpdtrain", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nthfcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthfcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lvoucher", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvoucher", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lvchaccnt", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchaccnt", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lvchticket", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchticket", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lvchserial", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lvchserial", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lfreqplu", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lfreqplu", DataRowVersion.Current, False, Nothing))
        ' 32-bit signed integer, as in the updates.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("ifrequency", OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ifrequency", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("ldelivery", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "ldelivery", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("ilabwareid", OleDbType.Integer, 0, ParameterDirection.Input, 0, 0, "ilabwareid", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lpackage", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lpackage", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nthbcolour", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 0, "nthbcolour", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("linsurance", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "linsurance", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("nonorderu", OleDbType.Numeric, 0, ParameterDirection.Input, 11, 4, "nonorderu", DataRowVersion.Current, False, Nothing))
        ' Date and time, as in the updates.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dtlastedit", DataRowVersion.Current, False, Nothing))
        ' leodprint and lwghtbcode end the non-character part of the list as markers 98 and 99.
        ' The 23 text and memo markers from 100 to 122 follow.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("leodprint", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "leodprint", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("lwghtbcode", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "lwghtbcode", DataRowVersion.Current, False, Nothing))
        ' The character and memo fields start here, in the order of the second half of the column
        ' list: desc, supp, suppcode, followon, then the comments and the rest.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("desc", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "desc", DataRowVersion.Current, False, Nothing))
        ' desc, supp and suppcode are markers 100 to 102 here, in that order. In the updates supp
        ' and suppcode come before desc.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("supp", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "supp", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("suppcode", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "suppcode", DataRowVersion.Current, False, Nothing))
        ' followon is marker 103 here but marker 17 in the first update. A run of parameters
        ' copied between the insert and an update has to be reordered, not pasted as it stands.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("followon", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "followon", DataRowVersion.Current, False, Nothing))
        ' comment1 to location are markers 104 to 107 here. They keep their relative order from
        ' the updates even though the whole run has moved.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("comment1", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment1", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("comment2", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment2", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("comment3", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "comment3", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("location", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "location", DataRowVersion.Current, False, Nothing))
        ' opcomment is bound as long text.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("opcomment", OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "opcomment", DataRowVersion.Current, False, Nothing))
        ' photo follows opcomment here. In the updates it comes after custpts, among the numeric
        ' and Boolean values.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("photo", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "photo", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("remtext1", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext1", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("remtext2", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "remtext2", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("saleslabel", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "saleslabel", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("labelprn", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "labelprn", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("cwmgroup", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmgroup", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("cwmplu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cwmplu", DataRowVersion.Current, False, Nothing))
        ' cuovlabel is marker 116 here and no longer sits between nuovqty and nweight.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("cuovlabel", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuovlabel", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("cgroupid", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cgroupid", DataRowVersion.Current, False, Nothing))
        ' cmasterplu and cdefloc are separated by lmodifier in the updates. Here they are
        ' adjacent, as markers 118 and 119.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("cmasterplu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cmasterplu", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("cdefloc", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cdefloc", DataRowVersion.Current, False, Nothing))
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("ctheme", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "ctheme", DataRowVersion.Current, False, Nothing))
        ' mrcpinst is bound as long text.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("mrcpinst", OleDbType.LongVarChar, 0, ParameterDirection.Input, 0, 0, "mrcpinst", DataRowVersion.Current, False, Nothing))
        ' cuniqueid matches the last column and the last marker of the insert.
        cmdPLUInsertV9.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))

        'purge command
        ' insert command
        cmdPriceLevelPurge = New OleDbCommand("DELETE FROM `Stock_PriceLevels`", m_conn)
        ' The purge deletes every row of Stock_PriceLevels because it has no WHERE clause, so it
        ' belongs only before a complete refill through this insert. Run on its own, it leaves the
        ' table empty. It must run before the inserts, or it removes the rows just added. If the
        ' refill stops part way, only the rows inserted so far remain, unless the caller runs the
        ' purge and the inserts inside one transaction.
        cmdPriceLevelInsert = New OleDbCommand("INSERT INTO `Stock_PriceLevels` " & _
                                            "(`cuniqueid`,`cplu`,`npricelvl`,`nprice`,`nquantity`,`cqtydesc`) " & _
                                            "VALUES " & _
                                            "(?,?,?,?,?,?)", m_conn)

        ' There are six markers and six parameters, bound in column order. Each row stores both
        ' cuniqueid and cplu of its stock item; nothing in this command checks them against
        ' `stock`.
        cmdPriceLevelInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' cplu is the second marker. Process_PluPriceLevel_Records looks this parameter up by its
        ' name. If the name here is changed without the matching string there, the lookup fails at
        ' run time. That failure happens inside its Try, so it is retried 20 times and then
        ' logged.
        cmdPriceLevelInsert.Parameters.Add(New OleDbParameter("cplu", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cplu", DataRowVersion.Current, False, Nothing))
        ' npricelvl takes whole numbers of up to four digits, at most 9999.
        cmdPriceLevelInsert.Parameters.Add(New OleDbParameter("npricelvl", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "npricelvl", DataRowVersion.Current, False, Nothing))
        ' Precision 12 and scale 2 allow up to 9999999999.99.
        cmdPriceLevelInsert.Parameters.Add(New OleDbParameter("nprice", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 2, "nprice", DataRowVersion.Current, False, Nothing))
        ' Precision 8 and scale 4 leave only four digits before the point, so the largest quantity
        ' is 9999.9999. A quantity of 0.5 is sent as 0.5000, while 10000 exceeds the declared
        ' precision.
        cmdPriceLevelInsert.Parameters.Add(New OleDbParameter("nquantity", OleDbType.Numeric, 0, ParameterDirection.Input, 8, 4, "nquantity", DataRowVersion.Current, False, Nothing))
        ' cqtydesc is a character value sized from the bound value.
        cmdPriceLevelInsert.Parameters.Add(New OleDbParameter("cqtydesc", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cqtydesc", DataRowVersion.Current, False, Nothing))


    End Sub

    ''' <summary>
    ''' Replaces the whole Stock_PriceLevels table with the rows given: one purge, then one insert
    ''' per row, each insert tried up to 20 times. Returns False after logging the first failure;
    ''' the rows inserted before it stay in the table.
    ''' </summary>
    Public Function Process_PluPriceLevel_Records(ByVal dt As DataTable) As Boolean
        ' rownum counts rows from 1 in the order dt.Rows yields them. It is used only in the
        ' failure message, so a failure on the third row is logged as row 3.
        Dim rownum As Integer = 1
        ' retries is reset to 20 for each row below, so a row that needed extra attempts does not
        ' reduce the attempts left for the rows after it.
        Dim retries As Integer

        ' The purge runs alone and first. If it throws, no insert is tried and the function
        ' returns False, leaving the table as the failed DELETE left it. If Init_PLU_Commands_V9
        ' has not run, cmdPriceLevelPurge is Nothing; the resulting exception is caught here and
        ' logged as a purge failure.
        Try
            ' ExecuteScalar runs the DELETE. A DELETE returns no result set, so the returned value
            ' is discarded. Unlike ExecuteNonQuery, this call does not expose how many rows were
            ' removed.
            cmdPriceLevelPurge.ExecuteScalar()
        Catch ex As Exception
            ' DoEvents lets pending Windows Forms messages run before the log write, which keeps
            ' the interface responding. Any event handler that is waiting can run at this point.
            Application.DoEvents()
            ' Only the exception message goes into the log, with a fixed prefix that marks it as a
            ' purge failure rather than an insert failure.
            Log.Write_Log("Failed to purge price level records error=" & ex.Message)
            Return False
        End Try

        ' dt must not be Nothing. By the time dt.Rows is read the purge has already run, so a
        ' Nothing table throws outside any Try, reaches the caller, and leaves Stock_PriceLevels
        ' empty. An empty table is allowed: the loop body never runs and the function returns True
        ' with the price levels cleared.
        For Each dr As DataRow In dt.Rows
            retries = 20
            ' The Do loop repeats only through Continue Do after a failure. A successful attempt
            ' falls through to Exit Do, so each row ends either inserted or with the function
            ' returning False.
            Do
                Try
                    ' All six values are assigned on every attempt, because the assignments sit
                    ' inside the Try. A failure while reading dr, such as a missing column, is
                    ' therefore caught and retried like a database error. cuniqueid is uppercased,
                    ' so "ab12" is stored as "AB12". Unlike cplu and cqtydesc, it has no "" & in
                    ' front, so a DBNull value is not turned into an empty string first.
                    cmdPriceLevelInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    ' Concatenating with an empty string turns a DBNull cell into an empty string
                    ' and any other value into its string form. cplu therefore never receives
                    ' DBNull; cqtydesc below is handled the same way.
                    cmdPriceLevelInsert.Parameters("cplu").Value = "" & dr("Cplu")
                    ' The three numeric values pass through unconverted. A DBNull cell is sent as
                    ' a database null, and a value beyond the declared precision reaches the
                    ' provider as it stands. For npricelvl, 10000 already exceeds the four digits
                    ' declared.
                    cmdPriceLevelInsert.Parameters("npricelvl").Value = dr("Npricelvl")
                    cmdPriceLevelInsert.Parameters("nprice").Value = dr("Nprice")
                    cmdPriceLevelInsert.Parameters("nquantity").Value = dr("Nquantity")
                    cmdPriceLevelInsert.Parameters("cqtydesc").Value = "" & dr("Cqtydesc")
                    ' ExecuteScalar runs the insert. Its return value is ignored; an attempt
                    ' counts as a success only because no exception was thrown.
                    cmdPriceLevelInsert.ExecuteScalar()
                Catch ex As Exception
                    ' DoEvents runs pending UI messages between attempts. There is no other pause,
                    ' so the 20 attempts follow one another as fast as each failure returns.
                    Application.DoEvents()
                    ' Traced through: the counter starts at 20. The first failure leaves 19 and
                    ' retries; the twentieth failure leaves 0 and falls through to the log. A row
                    ' therefore gets at most 20 attempts.
                    retries -= 1
                    ' Continue Do jumps back to the top of the loop, skipping Exit Do below, and
                    ' every parameter value is assigned again before the next attempt.
                    If retries > 0 Then Continue Do
                    ' The log names the failing row by its one-based number and carries only the
                    ' last attempt's message. Messages from the earlier attempts are not kept.
                    Log.Write_Log("Failed to insert price level row " & rownum.ToString & " error=" & ex.Message)
                    ' Returning here abandons the rest of dt without trying it, so a later row
                    ' that would have succeeded is never inserted.
                    Return False
                End Try
                ' This is reached only when ExecuteScalar returned without an exception, which
                ' ends the attempts for this row.
                Exit Do
            Loop
            ' rownum advances only after a row succeeds, so it always equals the one-based
            ' position of the row being tried.
            rownum += 1
        Next

        ' True means the purge and every insert succeeded, with exactly one row added to
        ' Stock_PriceLevels for each row of dt.
        Return True
    End Function

End Module
