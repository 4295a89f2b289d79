' Writes one source PLU row into the target store as an upsert. It first looks the row up by its
' uppercased unique id, then by a key taken from its number or barcode, updates whichever match it
' finds, and inserts only when neither lookup matches. The three write paths fill their command
' parameters from the same source columns, often under different parameter names, so a column
' added to one block must be added to the other two. Failed writes are retried in one loop that
' shares a single budget of twenty failures across all paths. Lookup failures are not retried, and
' every failure is logged with the caller's row number and reported by returning False.
Partial Module Touch

    ''' <summary>
    ''' Returns True only after one write command has executed without throwing, and False after any
    ''' logged failure. dr must carry every column read below, because a missing column makes
    ''' dr.Item throw inside a write Try and is handled like a failed write. rownum is used only in
    ''' log messages. The command objects are held outside this function, so the values set on their
    ''' parameters stay on them between calls, and each call overwrites every parameter it uses.
    ''' </summary>
    Function Process_PLU_Record(dr As DataRow, rownum As Integer) As Boolean
        'see it the PLU exists
        cmdPLUFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        'if the updsert fails then need to retry - when records are being uploaded updsert always invokes invoke operations and this
        'manipulates the display member of the lists which can fail - due to cross thread operations - particularly after a long operation
        'with many updsert calls. A retry often succeeds as the second attempt is equivalent to the successful call in batch operations.
        Dim retries As Integer = 20
        ' Holds the result of whichever lookup ran last. The test at the top of the loop reads it
        ' to choose between updating by unique id and falling through to the number lookup, so
        ' each retry path must leave it set to match the branch it wants to repeat.
        Dim count As Integer
        ' Receives the cost column after Val has parsed it, so the cost parameter always gets a
        ' number, even when the cell is empty or unparseable.
        Dim pluprice As Decimal
        ' The unique-id lookup runs once, before the loop, and is not retried. If it throws, the
        ' row fails at once and the retry budget is never touched.
        Try
            ' The scalar result is converted implicitly to Integer. A Nothing result (no row
            ' returned) becomes 0 and is treated as not found. A result that cannot be converted
            ' throws and is caught below as a lookup failure.
            count = cmdPLUFind.ExecuteScalar()
        Catch ex As Exception
            ' The row number and exception message are the only details logged, so the source row
            ' cannot be identified from the log without the caller's numbering.
            Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            ' Returning here skips both the number lookup and the insert, so a row whose unique-id
            ' lookup throws is never written.
            Return False
        End Try
        'if a record exists, then update - else insert
        Do
            ' Branch order is fixed: a match by unique id wins over a match by number, and an
            ' insert happens only when both lookups find nothing. retries starts at 20 and every
            ' caught write failure, on any branch, takes one from it. Trace: failure 1 leaves 19
            ' and retries, and so on, until failure 20 leaves 0, which is logged and returns
            ' False. So at most twenty write attempts fail in all, not twenty per branch.
            If count > 0 Then
                ' This Try covers filling the parameters as well as executing the command. A bad
                ' column read or a value the parameter rejects is therefore retried exactly like a
                ' failed execution, and it fails the same way on every attempt until the budget
                ' runs out.
                Try
                    ' Concatenating with "" turns a null cell into an empty string before Trim, so
                    ' a missing barcode and a blank barcode both select the plu_number path. Trim
                    ' also makes a barcode of only spaces count as blank.
                    If Trim("" & dr.Item("Barcode")) = "" Then
                        ' The value written here keeps the case it has in the source row. Only the
                        ' number lookup further down uppercases this key.
                        cmdPLUUpdate.Parameters("plu").Value = dr.Item("plu_number").ToString
                    Else
                        ' The barcode is passed through Encode_String with 14, then Mid keeps at
                        ' most its first 14 characters and Trim strips edge spaces. For example,
                        ' if the encoded text were 16 characters long, characters 15 and 16 would
                        ' be dropped. A shorter result is kept whole apart from the trimming. The
                        ' same expression is used in the lookup and in all three write blocks, so
                        ' changing it in one place alone would stop lookups from matching the rows
                        ' they wrote.
                        cmdPLUUpdate.Parameters("plu").Value = Trim(Mid(Auxfunctions.Encode_String(dr.Item("Barcode"), 14), 1, 14))
                    End If

                    ' From here on, parameter names and source column names often differ (desc
                    ' from alpha, suppcode from supcode, vatrate from pluvatrate, qtydesN from
                    ' qtydescN). These pairings are repeated exactly in the update-by-number and
                    ' insert blocks and must be edited in all three together.
                    cmdPLUUpdate.Parameters("desc").Value = dr.Item("alpha")
                    cmdPLUUpdate.Parameters("dept").Value = dr.Item("dept")
                    cmdPLUUpdate.Parameters("supp").Value = dr.Item("supp")
                    cmdPLUUpdate.Parameters("suppcode").Value = dr.Item("supcode")
                    ' Val reads the leading number of the text and ignores blanks, using "." as
                    ' the decimal separator whatever the culture. So "12.50" gives 12.5, "3 4"
                    ' gives 34, "1,234" gives 1, and "" (which is also what a null cell gives
                    ' through ToString) gives 0. The Double result is stored as Decimal.
                    pluprice = Val(dr.Item("cost").ToString)
                    cmdPLUUpdate.Parameters("cost").Value = pluprice
                    cmdPLUUpdate.Parameters("vatcode").Value = dr.Item("vatcode")
                    cmdPLUUpdate.Parameters("vatrate").Value = dr.Item("pluvatrate")
                    cmdPLUUpdate.Parameters("qty1").Value = dr.Item("qty1")
                    ' Only the first price comes from a column with the same name. Prices 2 to 6
                    ' come from the touchpriceN columns, while the quantities use qtyN.
                    cmdPLUUpdate.Parameters("price1").Value = dr.Item("price1")
                    cmdPLUUpdate.Parameters("qty2").Value = dr.Item("qty2")
                    cmdPLUUpdate.Parameters("price2").Value = dr.Item("touchprice2")
                    cmdPLUUpdate.Parameters("qty3").Value = dr.Item("qty3")
                    cmdPLUUpdate.Parameters("price3").Value = dr.Item("touchprice3")
                    cmdPLUUpdate.Parameters("qty4").Value = dr.Item("qty4")
                    cmdPLUUpdate.Parameters("price4").Value = dr.Item("touchprice4")
                    cmdPLUUpdate.Parameters("qty5").Value = dr.Item("qty5")
                    cmdPLUUpdate.Parameters("price5").Value = dr.Item("touchprice5")
                    cmdPLUUpdate.Parameters("qty6").Value = dr.Item("qty6")
                    cmdPLUUpdate.Parameters("price6").Value = dr.Item("touchprice6")
                    cmdPLUUpdate.Parameters("stock").Value = dr.Item("stock")
                    cmdPLUUpdate.Parameters("caseqty").Value = dr.Item("caseqty")
                    cmdPLUUpdate.Parameters("min").Value = dr.Item("min")
                    cmdPLUUpdate.Parameters("max").Value = dr.Item("max")
                    ' The stop flag is taken from TOUCHONSTOP, not from a column named stop.
                    cmdPLUUpdate.Parameters("stop").Value = dr.Item("TOUCHONSTOP")
                    cmdPLUUpdate.Parameters("mixmatch").Value = dr.Item("mixmatch")
                    ' The pshiftN parameters are filled from tshiftN columns. The condiment,
                    ' question, cuovlabel and cgroupid parameters below likewise read t-prefixed
                    ' columns.
                    cmdPLUUpdate.Parameters("pshift1").Value = dr.Item("tshift1")
                    cmdPLUUpdate.Parameters("pshift2").Value = dr.Item("tshift2")
                    cmdPLUUpdate.Parameters("pshift3").Value = dr.Item("tshift3")
                    cmdPLUUpdate.Parameters("pshift4").Value = dr.Item("tshift4")
                    cmdPLUUpdate.Parameters("pshift5").Value = dr.Item("tshift5")
                    cmdPLUUpdate.Parameters("pshift6").Value = dr.Item("tshift6")
                    cmdPLUUpdate.Parameters("followon").Value = dr.Item("followon")
                    cmdPLUUpdate.Parameters("bonus").Value = dr.Item("bonus")
                    cmdPLUUpdate.Parameters("kitchen").Value = dr.Item("kitchen")
                    cmdPLUUpdate.Parameters("opalert").Value = dr.Item("opalert")
                    cmdPLUUpdate.Parameters("prnalert").Value = dr.Item("prnalert")
                    cmdPLUUpdate.Parameters("comment1").Value = dr.Item("comment1")
                    cmdPLUUpdate.Parameters("comment2").Value = dr.Item("comment2")
                    cmdPLUUpdate.Parameters("comment3").Value = dr.Item("comment3")
                    cmdPLUUpdate.Parameters("location").Value = dr.Item("location")
                    cmdPLUUpdate.Parameters("condiment1").Value = dr.Item("tcondiment1")
                    cmdPLUUpdate.Parameters("condiment2").Value = dr.Item("tcondiment2")
                    cmdPLUUpdate.Parameters("condiment3").Value = dr.Item("tcondiment3")
                    cmdPLUUpdate.Parameters("qtydes1").Value = dr.Item("qtydesc1")
                    cmdPLUUpdate.Parameters("qtydes2").Value = dr.Item("qtydesc2")
                    cmdPLUUpdate.Parameters("qtydes3").Value = dr.Item("qtydesc3")
                    cmdPLUUpdate.Parameters("qtydes4").Value = dr.Item("qtydesc4")
                    cmdPLUUpdate.Parameters("qtydes5").Value = dr.Item("qtydesc5")
                    cmdPLUUpdate.Parameters("qtydes6").Value = dr.Item("qtydesc6")
                    cmdPLUUpdate.Parameters("lastsold").Value = dr.Item("lastsold")
                    cmdPLUUpdate.Parameters("lastrece").Value = dr.Item("lastrece")
                    cmdPLUUpdate.Parameters("lastorder").Value = dr.Item("lastorder")
                    cmdPLUUpdate.Parameters("serialmin").Value = dr.Item("serialmin")
                    cmdPLUUpdate.Parameters("serialmax").Value = dr.Item("serialmax")
                    cmdPLUUpdate.Parameters("opcomment").Value = dr.Item("opcomment")

                    cmdPLUUpdate.Parameters("question1").Value = dr.Item("tquestion1")
                    cmdPLUUpdate.Parameters("question2").Value = dr.Item("tquestion2")
                    cmdPLUUpdate.Parameters("question3").Value = dr.Item("tquestion3")

                    cmdPLUUpdate.Parameters("comprece").Value = dr.Item("comprece")
                    cmdPLUUpdate.Parameters("opening").Value = dr.Item("opening")
                    cmdPLUUpdate.Parameters("stockin").Value = dr.Item("stockin")
                    cmdPLUUpdate.Parameters("stockout").Value = dr.Item("stockout")
                    cmdPLUUpdate.Parameters("avgcost").Value = dr.Item("avgcost")
                    cmdPLUUpdate.Parameters("lasttake").Value = dr.Item("lasttake")
                    cmdPLUUpdate.Parameters("maxdisc").Value = dr.Item("maxdisc")
                    cmdPLUUpdate.Parameters("loypoints").Value = dr.Item("loypoints")
                    cmdPLUUpdate.Parameters("compstock").Value = dr.Item("compstock")
                    cmdPLUUpdate.Parameters("postsale").Value = dr.Item("postsale")
                    cmdPLUUpdate.Parameters("takeout").Value = dr.Item("takeout")
                    cmdPLUUpdate.Parameters("nonstock").Value = dr.Item("nonstock")
                    cmdPLUUpdate.Parameters("custpts").Value = dr.Item("custpts")
                    cmdPLUUpdate.Parameters("photo").Value = dr.Item("photo")
                    cmdPLUUpdate.Parameters("remtext1").Value = dr.Item("remtext1")
                    cmdPLUUpdate.Parameters("remtext2").Value = dr.Item("remtext2")
                    cmdPLUUpdate.Parameters("loyex").Value = dr.Item("loyex")
                    cmdPLUUpdate.Parameters("redonrem").Value = dr.Item("redonrem")
                    cmdPLUUpdate.Parameters("shelf_lab").Value = dr.Item("shelf_lab")
                    cmdPLUUpdate.Parameters("prod_lab").Value = dr.Item("prod_lab")
                    cmdPLUUpdate.Parameters("sales_qty").Value = dr.Item("sales_qty")
                    cmdPLUUpdate.Parameters("casecost").Value = dr.Item("casecost")
                    cmdPLUUpdate.Parameters("saleslabel").Value = dr.Item("saleslabel")
                    cmdPLUUpdate.Parameters("labelprn").Value = dr.Item("labelprn")
                    cmdPLUUpdate.Parameters("cwmgroup").Value = dr.Item("cwmgroup")
                    cmdPLUUpdate.Parameters("cwmplu").Value = dr.Item("cwmplu")
                    cmdPLUUpdate.Parameters("nuovqty").Value = dr.Item("nuovqty")
                    cmdPLUUpdate.Parameters("cuovlabel").Value = dr.Item("tcuovlabel")
                    cmdPLUUpdate.Parameters("nweight").Value = dr.Item("nweight")
                    cmdPLUUpdate.Parameters("lweighable").Value = dr.Item("lweighable")
                    cmdPLUUpdate.Parameters("cgroupid").Value = dr.Item("tgroupid")
                    ' This is the same uppercased value the unique-id lookup matched on. It is
                    ' written back so the stored id keeps that case.
                    cmdPLUUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdPLUUpdate.Parameters("nonorder").Value = dr.Item("nonorder")
                    cmdPLUUpdate.Parameters("lghost").Value = dr.Item("lghost")
                    cmdPLUUpdate.Parameters("nghostsell").Value = dr.Item("nghostsell")
                    cmdPLUUpdate.Parameters("nghostmsel").Value = dr.Item("nghostmsel")
                    cmdPLUUpdate.Parameters("cmasterplu").Value = dr.Item("cmasterplu")
                    cmdPLUUpdate.Parameters("lmodifier").Value = dr.Item("lmodifier")
                    cmdPLUUpdate.Parameters("cdefloc").Value = dr.Item("cdefloc")
                    cmdPLUUpdate.Parameters("letopup").Value = dr.Item("letopup")
                    cmdPLUUpdate.Parameters("lrecipe").Value = dr.Item("lrecipe")
                    cmdPLUUpdate.Parameters("lonfly").Value = dr.Item("lonfly")
                    cmdPLUUpdate.Parameters("luncexport").Value = dr.Item("luncexport")
                    cmdPLUUpdate.Parameters("ltracking").Value = dr.Item("ltracking")
                    cmdPLUUpdate.Parameters("ndcstubs").Value = dr.Item("ndcstubs")
                    cmdPLUUpdate.Parameters("lrepair").Value = dr.Item("lrepair")
                    cmdPLUUpdate.Parameters("nrepmargin").Value = dr.Item("nrepmargin")
                    cmdPLUUpdate.Parameters("ldcmeasure").Value = dr.Item("ldcmeasure")
                    cmdPLUUpdate.Parameters("nwsfcolour").Value = dr.Item("nwsfcolour")
                    cmdPLUUpdate.Parameters("nwsbcolour").Value = dr.Item("nwsbcolour")
                    cmdPLUUpdate.Parameters("lwsexclude").Value = dr.Item("lwsexclude")
                    cmdPLUUpdate.Parameters("lsageexcl").Value = dr.Item("lsageexcl")
                    cmdPLUUpdate.Parameters("nwsseq").Value = dr.Item("nwsseq")
                    cmdPLUUpdate.Parameters("lusepict").Value = dr.Item("lusepict")
                    cmdPLUUpdate.Parameters("lnontax").Value = dr.Item("lnontax")
                    cmdPLUUpdate.Parameters("ltrainee").Value = dr.Item("ltrainee")
                    cmdPLUUpdate.Parameters("lnoreturn").Value = dr.Item("lnoreturn")
                    cmdPLUUpdate.Parameters("lwsconsol").Value = dr.Item("lwsconsol")
                    cmdPLUUpdate.Parameters("lascondi").Value = dr.Item("lascondi")
                    cmdPLUUpdate.Parameters("lusedmm").Value = dr.Item("lusedmm")
                    cmdPLUUpdate.Parameters("ctheme").Value = dr.Item("ctheme")
                    cmdPLUUpdate.Parameters("nrcpremote").Value = dr.Item("nrcpremote")
                    cmdPLUUpdate.Parameters("mrcpinst").Value = dr.Item("mrcpinst")
                    cmdPLUUpdate.Parameters("lrcpdispla").Value = dr.Item("lrcpdispla")
                    cmdPLUUpdate.Parameters("lrcpdtrain").Value = dr.Item("lrcpdtrain")
                    cmdPLUUpdate.Parameters("nthfcolour").Value = dr.Item("nthfcolour")
                    cmdPLUUpdate.Parameters("lvoucher").Value = dr.Item("lvoucher")
                    cmdPLUUpdate.Parameters("lvchaccnt").Value = dr.Item("lvchaccnt")
                    cmdPLUUpdate.Parameters("lvchticket").Value = dr.Item("lvchticket")
                    cmdPLUUpdate.Parameters("lvchserial").Value = dr.Item("lvchserial")
                    cmdPLUUpdate.Parameters("lfreqplu").Value = dr.Item("lfreqplu")
                    cmdPLUUpdate.Parameters("ifrequency").Value = dr.Item("ifrequency")
                    cmdPLUUpdate.Parameters("ldelivery").Value = dr.Item("ldelivery")
                    cmdPLUUpdate.Parameters("ilabwareid").Value = dr.Item("ilabwareid")
                    cmdPLUUpdate.Parameters("lpackage").Value = dr.Item("lpackage")
                    cmdPLUUpdate.Parameters("nthbcolour").Value = dr.Item("nthbcolour")
                    cmdPLUUpdate.Parameters("linsurance").Value = dr.Item("linsurance")
                    cmdPLUUpdate.Parameters("nonorderu").Value = dr.Item("nonorderu")
                    ' The edit time is taken from the local clock at each attempt, so a retried
                    ' write carries the time of the attempt that succeeded.
                    cmdPLUUpdate.Parameters("dtlastedit").Value = DateTime.Now()
                    cmdPLUUpdate.Parameters("leodprint").Value = dr.Item("leodprint")
                    cmdPLUUpdate.Parameters("lwghtbcode").Value = dr.Item("lwghtbcode")
                    'plu update
                    cmdPLUUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' Processing pending window messages before counting the failure gives queued
                    ' UI work a chance to finish before the next attempt.
                    Application.DoEvents()
                    retries = retries - 1
                    ' The attempt that brings retries to 0 is not retried. It falls through to the
                    ' log line below.
                    If retries > 0 Then
                        ' count is still above zero, so the next pass goes straight back into this
                        ' update by unique id. The unique-id lookup is not repeated on retries.
                        Continue Do
                    End If
                    ' Reached only once the shared budget is spent. The message names the last
                    ' exception only, not the earlier ones.
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                ' Leaving the loop after a successful update by unique id skips the number lookup
                ' and the insert, which follow inside the same loop body.
                Exit Do
            End If
            'did not find the record with same ID so try number
            If Trim("" & dr.Item("Barcode")) = "" Then
                ' The number lookup takes its value from the same column the write uses:
                ' plu_number when the barcode is blank, otherwise the barcode cut as it is stored.
                ' Both are uppercased here.
                cmdPLUFindID.Parameters("Plu").Value = UCase(dr.Item("plu_number").ToString)
            Else
                ' This key is rebuilt on every pass that reaches this point. A retry after a
                ' failed update by number or a failed insert therefore repeats this lookup with
                ' the current row values before writing again.
                cmdPLUFindID.Parameters("Plu").Value = UCase(Trim(Mid(Auxfunctions.Encode_String(dr.Item("Barcode"), 14), 1, 14)))
            End If

            Try
                ' As with the first lookup, the result is converted implicitly and Nothing counts
                ' as 0. This lookup is not covered by the retry budget.
                count = cmdPLUFindID.ExecuteScalar()
            Catch ex As Exception
                ' A throw here ends the row at once, even on a pass that only came back after a
                ' write failure, so an earlier failure can end up logged as a lookup failure.
                Write_Log("Failed to execute find ID1 command for row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            ' A match here means the unique id was not found but a row with the same number or
            ' barcode key exists. That row is updated, and it receives this row's unique id among
            ' its other values.
            If count > 0 Then
                Try
                    If Trim("" & dr.Item("Barcode")) = "" Then
                        ' Same key choice as the update by unique id, and again without
                        ' uppercasing, so a lower-case number in the source is matched through the
                        ' uppercased lookup key and written in its original case.
                        cmdPLUUpdateID.Parameters("plu").Value = dr.Item("plu_number").ToString
                    Else
                        cmdPLUUpdateID.Parameters("plu").Value = Trim(Mid(Auxfunctions.Encode_String(dr.Item("Barcode"), 14), 1, 14))
                    End If
                    ' The parameter-to-column pairings from here on mirror the update by unique id
                    ' line for line. Keep the two blocks identical apart from the command they
                    ' fill.
                    cmdPLUUpdateID.Parameters("desc").Value = dr.Item("alpha")
                    cmdPLUUpdateID.Parameters("dept").Value = dr.Item("dept")
                    cmdPLUUpdateID.Parameters("supp").Value = dr.Item("supp")
                    cmdPLUUpdateID.Parameters("suppcode").Value = dr.Item("supcode")
                    ' Same Val parsing as in the first update block, so a blank or non-numeric
                    ' cost is written as 0.
                    pluprice = Val(dr.Item("cost").ToString)
                    cmdPLUUpdateID.Parameters("cost").Value = pluprice
                    cmdPLUUpdateID.Parameters("vatcode").Value = dr.Item("vatcode")
                    cmdPLUUpdateID.Parameters("vatrate").Value = dr.Item("pluvatrate")
                    cmdPLUUpdateID.Parameters("qty1").Value = dr.Item("qty1")
                    cmdPLUUpdateID.Parameters("price1").Value = dr.Item("price1")
                    cmdPLUUpdateID.Parameters("qty2").Value = dr.Item("qty2")
                    cmdPLUUpdateID.Parameters("price2").Value = dr.Item("touchprice2")
                    cmdPLUUpdateID.Parameters("qty3").Value = dr.Item("qty3")
                    cmdPLUUpdateID.Parameters("price3").Value = dr.Item("touchprice3")
                    cmdPLUUpdateID.Parameters("qty4").Value = dr.Item("qty4")
                    cmdPLUUpdateID.Parameters("price4").Value = dr.Item("touchprice4")
                    cmdPLUUpdateID.Parameters("qty5").Value = dr.Item("qty5")
                    cmdPLUUpdateID.Parameters("price5").Value = dr.Item("touchprice5")
                    cmdPLUUpdateID.Parameters("qty6").Value = dr.Item("qty6")
                    cmdPLUUpdateID.Parameters("price6").Value = dr.Item("touchprice6")
                    cmdPLUUpdateID.Parameters("stock").Value = dr.Item("stock")
                    cmdPLUUpdateID.Parameters("caseqty").Value = dr.Item("caseqty")
                    cmdPLUUpdateID.Parameters("min").Value = dr.Item("min")
                    cmdPLUUpdateID.Parameters("max").Value = dr.Item("max")
                    cmdPLUUpdateID.Parameters("stop").Value = dr.Item("TOUCHONSTOP")
                    cmdPLUUpdateID.Parameters("mixmatch").Value = dr.Item("mixmatch")
                    cmdPLUUpdateID.Parameters("pshift1").Value = dr.Item("tshift1")
                    cmdPLUUpdateID.Parameters("pshift2").Value = dr.Item("tshift2")
                    cmdPLUUpdateID.Parameters("pshift3").Value = dr.Item("tshift3")
                    cmdPLUUpdateID.Parameters("pshift4").Value = dr.Item("tshift4")
                    cmdPLUUpdateID.Parameters("pshift5").Value = dr.Item("tshift5")
                    cmdPLUUpdateID.Parameters("pshift6").Value = dr.Item("tshift6")
                    cmdPLUUpdateID.Parameters("followon").Value = dr.Item("followon")
                    cmdPLUUpdateID.Parameters("bonus").Value = dr.Item("bonus")
                    cmdPLUUpdateID.Parameters("kitchen").Value = dr.Item("kitchen")
                    cmdPLUUpdateID.Parameters("opalert").Value = dr.Item("opalert")
                    cmdPLUUpdateID.Parameters("prnalert").Value = dr.Item("prnalert")
                    cmdPLUUpdateID.Parameters("comment1").Value = dr.Item("comment1")
                    cmdPLUUpdateID.Parameters("comment2").Value = dr.Item("comment2")
                    cmdPLUUpdateID.Parameters("comment3").Value = dr.Item("comment3")
                    cmdPLUUpdateID.Parameters("location").Value = dr.Item("location")
                    cmdPLUUpdateID.Parameters("condiment1").Value = dr.Item("tcondiment1")
                    cmdPLUUpdateID.Parameters("condiment2").Value = dr.Item("tcondiment2")
                    cmdPLUUpdateID.Parameters("condiment3").Value = dr.Item("tcondiment3")
                    cmdPLUUpdateID.Parameters("qtydes1").Value = dr.Item("qtydesc1")
                    cmdPLUUpdateID.Parameters("qtydes2").Value = dr.Item("qtydesc2")
                    cmdPLUUpdateID.Parameters("qtydes3").Value = dr.Item("qtydesc3")
                    cmdPLUUpdateID.Parameters("qtydes4").Value = dr.Item("qtydesc4")
                    cmdPLUUpdateID.Parameters("qtydes5").Value = dr.Item("qtydesc5")
                    cmdPLUUpdateID.Parameters("qtydes6").Value = dr.Item("qtydesc6")
                    cmdPLUUpdateID.Parameters("lastsold").Value = dr.Item("lastsold")
                    cmdPLUUpdateID.Parameters("lastrece").Value = dr.Item("lastrece")
                    cmdPLUUpdateID.Parameters("lastorder").Value = dr.Item("lastorder")
                    cmdPLUUpdateID.Parameters("serialmin").Value = dr.Item("serialmin")
                    cmdPLUUpdateID.Parameters("serialmax").Value = dr.Item("serialmax")
                    cmdPLUUpdateID.Parameters("opcomment").Value = dr.Item("opcomment")
                    cmdPLUUpdateID.Parameters("question1").Value = dr.Item("tquestion1")
                    cmdPLUUpdateID.Parameters("question2").Value = dr.Item("tquestion2")
                    cmdPLUUpdateID.Parameters("question3").Value = dr.Item("tquestion3")
                    cmdPLUUpdateID.Parameters("comprece").Value = dr.Item("comprece")
                    cmdPLUUpdateID.Parameters("opening").Value = dr.Item("opening")
                    cmdPLUUpdateID.Parameters("stockin").Value = dr.Item("stockin")
                    cmdPLUUpdateID.Parameters("stockout").Value = dr.Item("stockout")
                    cmdPLUUpdateID.Parameters("avgcost").Value = dr.Item("avgcost")
                    cmdPLUUpdateID.Parameters("lasttake").Value = dr.Item("lasttake")
                    cmdPLUUpdateID.Parameters("maxdisc").Value = dr.Item("maxdisc")
                    cmdPLUUpdateID.Parameters("loypoints").Value = dr.Item("loypoints")
                    cmdPLUUpdateID.Parameters("compstock").Value = dr.Item("compstock")
                    cmdPLUUpdateID.Parameters("postsale").Value = dr.Item("postsale")
                    cmdPLUUpdateID.Parameters("takeout").Value = dr.Item("takeout")
                    cmdPLUUpdateID.Parameters("nonstock").Value = dr.Item("nonstock")
                    cmdPLUUpdateID.Parameters("custpts").Value = dr.Item("custpts")
                    cmdPLUUpdateID.Parameters("photo").Value = dr.Item("photo")
                    cmdPLUUpdateID.Parameters("remtext1").Value = dr.Item("remtext1")
                    cmdPLUUpdateID.Parameters("remtext2").Value = dr.Item("remtext2")
                    cmdPLUUpdateID.Parameters("loyex").Value = dr.Item("loyex")
                    cmdPLUUpdateID.Parameters("redonrem").Value = dr.Item("redonrem")
                    cmdPLUUpdateID.Parameters("shelf_lab").Value = dr.Item("shelf_lab")
                    cmdPLUUpdateID.Parameters("prod_lab").Value = dr.Item("prod_lab")
                    cmdPLUUpdateID.Parameters("sales_qty").Value = dr.Item("sales_qty")
                    cmdPLUUpdateID.Parameters("casecost").Value = dr.Item("casecost")
                    cmdPLUUpdateID.Parameters("saleslabel").Value = dr.Item("saleslabel")
                    cmdPLUUpdateID.Parameters("labelprn").Value = dr.Item("labelprn")
                    cmdPLUUpdateID.Parameters("cwmgroup").Value = dr.Item("cwmgroup")
                    cmdPLUUpdateID.Parameters("cwmplu").Value = dr.Item("cwmplu")
                    cmdPLUUpdateID.Parameters("nuovqty").Value = dr.Item("nuovqty")
                    cmdPLUUpdateID.Parameters("cuovlabel").Value = dr.Item("tcuovlabel")
                    cmdPLUUpdateID.Parameters("nweight").Value = dr.Item("nweight")
                    cmdPLUUpdateID.Parameters("lweighable").Value = dr.Item("lweighable")
                    cmdPLUUpdateID.Parameters("cgroupid").Value = dr.Item("tgroupid")
                    ' The source row's uppercased unique id is sent with the rest of the values,
                    ' so the row matched by number is given this id.
                    cmdPLUUpdateID.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdPLUUpdateID.Parameters("nonorder").Value = dr.Item("nonorder")
                    cmdPLUUpdateID.Parameters("lghost").Value = dr.Item("lghost")
                    cmdPLUUpdateID.Parameters("nghostsell").Value = dr.Item("nghostsell")
                    cmdPLUUpdateID.Parameters("nghostmsel").Value = dr.Item("nghostmsel")
                    cmdPLUUpdateID.Parameters("cmasterplu").Value = dr.Item("cmasterplu")
                    cmdPLUUpdateID.Parameters("lmodifier").Value = dr.Item("lmodifier")
                    cmdPLUUpdateID.Parameters("cdefloc").Value = dr.Item("cdefloc")
                    cmdPLUUpdateID.Parameters("letopup").Value = dr.Item("letopup")
                    cmdPLUUpdateID.Parameters("lrecipe").Value = dr.Item("lrecipe")
                    cmdPLUUpdateID.Parameters("lonfly").Value = dr.Item("lonfly")
                    cmdPLUUpdateID.Parameters("luncexport").Value = dr.Item("luncexport")
                    cmdPLUUpdateID.Parameters("ltracking").Value = dr.Item("ltracking")
                    cmdPLUUpdateID.Parameters("ndcstubs").Value = dr.Item("ndcstubs")
                    cmdPLUUpdateID.Parameters("lrepair").Value = dr.Item("lrepair")
                    cmdPLUUpdateID.Parameters("nrepmargin").Value = dr.Item("nrepmargin")
                    cmdPLUUpdateID.Parameters("ldcmeasure").Value = dr.Item("ldcmeasure")
                    cmdPLUUpdateID.Parameters("nwsfcolour").Value = dr.Item("nwsfcolour")
                    cmdPLUUpdateID.Parameters("nwsbcolour").Value = dr.Item("nwsbcolour")
                    cmdPLUUpdateID.Parameters("lwsexclude").Value = dr.Item("lwsexclude")
                    cmdPLUUpdateID.Parameters("lsageexcl").Value = dr.Item("lsageexcl")
                    cmdPLUUpdateID.Parameters("nwsseq").Value = dr.Item("nwsseq")
                    cmdPLUUpdateID.Parameters("lusepict").Value = dr.Item("lusepict")
                    cmdPLUUpdateID.Parameters("lnontax").Value = dr.Item("lnontax")
                    cmdPLUUpdateID.Parameters("ltrainee").Value = dr.Item("ltrainee")
                    cmdPLUUpdateID.Parameters("lnoreturn").Value = dr.Item("lnoreturn")
                    cmdPLUUpdateID.Parameters("lwsconsol").Value = dr.Item("lwsconsol")
                    cmdPLUUpdateID.Parameters("lascondi").Value = dr.Item("lascondi")
                    cmdPLUUpdateID.Parameters("lusedmm").Value = dr.Item("lusedmm")
                    cmdPLUUpdateID.Parameters("ctheme").Value = dr.Item("ctheme")
                    cmdPLUUpdateID.Parameters("nrcpremote").Value = dr.Item("nrcpremote")
                    cmdPLUUpdateID.Parameters("mrcpinst").Value = dr.Item("mrcpinst")
                    cmdPLUUpdateID.Parameters("lrcpdispla").Value = dr.Item("lrcpdispla")
                    cmdPLUUpdateID.Parameters("lrcpdtrain").Value = dr.Item("lrcpdtrain")
                    cmdPLUUpdateID.Parameters("nthfcolour").Value = dr.Item("nthfcolour")
                    cmdPLUUpdateID.Parameters("lvoucher").Value = dr.Item("lvoucher")
                    cmdPLUUpdateID.Parameters("lvchaccnt").Value = dr.Item("lvchaccnt")
                    cmdPLUUpdateID.Parameters("lvchticket").Value = dr.Item("lvchticket")
                    cmdPLUUpdateID.Parameters("lvchserial").Value = dr.Item("lvchserial")
                    cmdPLUUpdateID.Parameters("lfreqplu").Value = dr.Item("lfreqplu")
                    cmdPLUUpdateID.Parameters("ifrequency").Value = dr.Item("ifrequency")
                    cmdPLUUpdateID.Parameters("ldelivery").Value = dr.Item("ldelivery")
                    cmdPLUUpdateID.Parameters("ilabwareid").Value = dr.Item("ilabwareid")
                    cmdPLUUpdateID.Parameters("lpackage").Value = dr.Item("lpackage")
                    cmdPLUUpdateID.Parameters("nthbcolour").Value = dr.Item("nthbcolour")
                    cmdPLUUpdateID.Parameters("linsurance").Value = dr.Item("linsurance")
                    cmdPLUUpdateID.Parameters("nonorderu").Value = dr.Item("nonorderu")
                    ' Stamped at each attempt, like the update by unique id.
                    cmdPLUUpdateID.Parameters("dtlastedit").Value = DateTime.Now()
                    cmdPLUUpdateID.Parameters("leodprint").Value = dr.Item("leodprint")
                    cmdPLUUpdateID.Parameters("lwghtbcode").Value = dr.Item("lwghtbcode")
                    'plu update
                    cmdPLUUpdateID.ExecuteScalar()
                Catch ex As Exception
                    ' Same message pumping and shared-budget accounting as in the first update.
                    ' Failures here draw on whatever the earlier branches left over.
                    Application.DoEvents()
                    retries = retries - 1
                    If retries > 0 Then
                        ' Clearing count sends the retry back through the number lookup and
                        ' this update by barcode or number.
                        count = 0
                        ' count still holds the number lookup's positive result at this point.
                        ' Without the reset, the test at the top of the loop would send the retry
                        ' into the update by unique id, which the first lookup already found no
                        ' match for.
                        Continue Do
                    End If
                    ' Logged only after the shared budget is spent, with the last exception's
                    ' message.
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                ' Leaving here after a successful update by number skips the insert below.
                Exit Do
            End If
            'did not find the record with either id so insert
            Try
                ' Reached only when both lookups returned 0 on this pass. The key uses the same
                ' rules as the two updates, so the inserted row can be found by the number lookup
                ' on a later run.
                If Trim("" & dr.Item("Barcode")) = "" Then
                    cmdPLUInsert.Parameters("plu").Value = dr.Item("plu_number").ToString
                Else
                    cmdPLUInsert.Parameters("plu").Value = Trim(Mid(Auxfunctions.Encode_String(dr.Item("Barcode"), 14), 1, 14))
                End If
                cmdPLUInsert.Parameters("desc").Value = dr.Item("alpha")
                cmdPLUInsert.Parameters("dept").Value = dr.Item("dept")
                cmdPLUInsert.Parameters("supp").Value = dr.Item("supp")
                cmdPLUInsert.Parameters("suppcode").Value = dr.Item("supcode")
                ' Same cost parsing as in the update blocks.
                pluprice = Val(dr.Item("cost").ToString)
                cmdPLUInsert.Parameters("cost").Value = pluprice
                cmdPLUInsert.Parameters("vatcode").Value = dr.Item("vatcode")
                cmdPLUInsert.Parameters("vatrate").Value = dr.Item("pluvatrate")
                cmdPLUInsert.Parameters("qty1").Value = dr.Item("qty1")
                cmdPLUInsert.Parameters("price1").Value = dr.Item("price1")
                cmdPLUInsert.Parameters("qty2").Value = dr.Item("qty2")
                cmdPLUInsert.Parameters("price2").Value = dr.Item("touchprice2")
                cmdPLUInsert.Parameters("qty3").Value = dr.Item("qty3")
                cmdPLUInsert.Parameters("price3").Value = dr.Item("touchprice3")
                cmdPLUInsert.Parameters("qty4").Value = dr.Item("qty4")
                cmdPLUInsert.Parameters("price4").Value = dr.Item("touchprice4")
                cmdPLUInsert.Parameters("qty5").Value = dr.Item("qty5")
                cmdPLUInsert.Parameters("price5").Value = dr.Item("touchprice5")
                cmdPLUInsert.Parameters("qty6").Value = dr.Item("qty6")
                cmdPLUInsert.Parameters("price6").Value = dr.Item("touchprice6")
                cmdPLUInsert.Parameters("stock").Value = dr.Item("stock")
                cmdPLUInsert.Parameters("caseqty").Value = dr.Item("caseqty")
                cmdPLUInsert.Parameters("min").Value = dr.Item("min")
                cmdPLUInsert.Parameters("max").Value = dr.Item("max")
                cmdPLUInsert.Parameters("stop").Value = dr.Item("TOUCHONSTOP")
                cmdPLUInsert.Parameters("mixmatch").Value = dr.Item("mixmatch")
                cmdPLUInsert.Parameters("pshift1").Value = dr.Item("tshift1")
                cmdPLUInsert.Parameters("pshift2").Value = dr.Item("tshift2")
                cmdPLUInsert.Parameters("pshift3").Value = dr.Item("tshift3")
                cmdPLUInsert.Parameters("pshift4").Value = dr.Item("tshift4")
                cmdPLUInsert.Parameters("pshift5").Value = dr.Item("tshift5")
                cmdPLUInsert.Parameters("pshift6").Value = dr.Item("tshift6")
                cmdPLUInsert.Parameters("followon").Value = dr.Item("followon")
                cmdPLUInsert.Parameters("bonus").Value = dr.Item("bonus")
                cmdPLUInsert.Parameters("kitchen").Value = dr.Item("kitchen")
                cmdPLUInsert.Parameters("opalert").Value = dr.Item("opalert")
                cmdPLUInsert.Parameters("prnalert").Value = dr.Item("prnalert")
                cmdPLUInsert.Parameters("comment1").Value = dr.Item("comment1")
                cmdPLUInsert.Parameters("comment2").Value = dr.Item("comment2")
                cmdPLUInsert.Parameters("comment3").Value = dr.Item("comment3")
                cmdPLUInsert.Parameters("location").Value = dr.Item("location")
                cmdPLUInsert.Parameters("condiment1").Value = dr.Item("tcondiment1")
                cmdPLUInsert.Parameters("condiment2").Value = dr.Item("tcondiment2")
                cmdPLUInsert.Parameters("condiment3").Value = dr.Item("tcondiment3")
                cmdPLUInsert.Parameters("qtydes1").Value = dr.Item("qtydesc1")
                cmdPLUInsert.Parameters("qtydes2").Value = dr.Item("qtydesc2")
                cmdPLUInsert.Parameters("qtydes3").Value = dr.Item("qtydesc3")
                cmdPLUInsert.Parameters("qtydes4").Value = dr.Item("qtydesc4")
                cmdPLUInsert.Parameters("qtydes5").Value = dr.Item("qtydesc5")
                cmdPLUInsert.Parameters("qtydes6").Value = dr.Item("qtydesc6")
                cmdPLUInsert.Parameters("lastsold").Value = dr.Item("lastsold")
                cmdPLUInsert.Parameters("lastrece").Value = dr.Item("lastrece")
                cmdPLUInsert.Parameters("lastorder").Value = dr.Item("lastorder")
                cmdPLUInsert.Parameters("serialmin").Value = dr.Item("serialmin")
                cmdPLUInsert.Parameters("serialmax").Value = dr.Item("serialmax")
                cmdPLUInsert.Parameters("opcomment").Value = dr.Item("opcomment")
                cmdPLUInsert.Parameters("question1").Value = dr.Item("tquestion1")
                cmdPLUInsert.Parameters("question2").Value = dr.Item("tquestion2")
                cmdPLUInsert.Parameters("question3").Value = dr.Item("tquestion3")
                cmdPLUInsert.Parameters("comprece").Value = dr.Item("comprece")
                cmdPLUInsert.Parameters("opening").Value = dr.Item("opening")
                cmdPLUInsert.Parameters("stockin").Value = dr.Item("stockin")
                cmdPLUInsert.Parameters("stockout").Value = dr.Item("stockout")
                cmdPLUInsert.Parameters("avgcost").Value = dr.Item("avgcost")
                cmdPLUInsert.Parameters("lasttake").Value = dr.Item("lasttake")
                cmdPLUInsert.Parameters("maxdisc").Value = dr.Item("maxdisc")
                cmdPLUInsert.Parameters("loypoints").Value = dr.Item("loypoints")
                cmdPLUInsert.Parameters("compstock").Value = dr.Item("compstock")
                cmdPLUInsert.Parameters("postsale").Value = dr.Item("postsale")
                cmdPLUInsert.Parameters("takeout").Value = dr.Item("takeout")
                cmdPLUInsert.Parameters("nonstock").Value = dr.Item("nonstock")
                cmdPLUInsert.Parameters("custpts").Value = dr.Item("custpts")
                cmdPLUInsert.Parameters("photo").Value = dr.Item("photo")
                cmdPLUInsert.Parameters("remtext1").Value = dr.Item("remtext1")
                cmdPLUInsert.Parameters("remtext2").Value = dr.Item("remtext2")
                cmdPLUInsert.Parameters("loyex").Value = dr.Item("loyex")
                cmdPLUInsert.Parameters("redonrem").Value = dr.Item("redonrem")
                cmdPLUInsert.Parameters("shelf_lab").Value = dr.Item("shelf_lab")
                cmdPLUInsert.Parameters("prod_lab").Value = dr.Item("prod_lab")
                cmdPLUInsert.Parameters("sales_qty").Value = dr.Item("sales_qty")
                cmdPLUInsert.Parameters("casecost").Value = dr.Item("casecost")
                cmdPLUInsert.Parameters("saleslabel").Value = dr.Item("saleslabel")
                cmdPLUInsert.Parameters("labelprn").Value = dr.Item("labelprn")
                cmdPLUInsert.Parameters("cwmgroup").Value = dr.Item("cwmgroup")
                cmdPLUInsert.Parameters("cwmplu").Value = dr.Item("cwmplu")
                cmdPLUInsert.Parameters("nuovqty").Value = dr.Item("nuovqty")
                cmdPLUInsert.Parameters("cuovlabel").Value = dr.Item("tcuovlabel")
                cmdPLUInsert.Parameters("nweight").Value = dr.Item("nweight")
                cmdPLUInsert.Parameters("lweighable").Value = dr.Item("lweighable")
                cmdPLUInsert.Parameters("cgroupid").Value = dr.Item("tgroupid")
                ' The unique id is inserted uppercased, matching the form the first lookup
                ' searches for, so a later run of the same row finds it by id and updates it
                ' instead.
                cmdPLUInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdPLUInsert.Parameters("nonorder").Value = dr.Item("nonorder")
                cmdPLUInsert.Parameters("lghost").Value = dr.Item("lghost")
                cmdPLUInsert.Parameters("nghostsell").Value = dr.Item("nghostsell")
                cmdPLUInsert.Parameters("nghostmsel").Value = dr.Item("nghostmsel")
                cmdPLUInsert.Parameters("cmasterplu").Value = dr.Item("cmasterplu")
                cmdPLUInsert.Parameters("lmodifier").Value = dr.Item("lmodifier")
                cmdPLUInsert.Parameters("cdefloc").Value = dr.Item("cdefloc")
                cmdPLUInsert.Parameters("letopup").Value = dr.Item("letopup")
                cmdPLUInsert.Parameters("lrecipe").Value = dr.Item("lrecipe")
                cmdPLUInsert.Parameters("lonfly").Value = dr.Item("lonfly")
                cmdPLUInsert.Parameters("luncexport").Value = dr.Item("luncexport")
                cmdPLUInsert.Parameters("ltracking").Value = dr.Item("ltracking")
                cmdPLUInsert.Parameters("ndcstubs").Value = dr.Item("ndcstubs")
                cmdPLUInsert.Parameters("lrepair").Value = dr.Item("lrepair")
                cmdPLUInsert.Parameters("nrepmargin").Value = dr.Item("nrepmargin")
                cmdPLUInsert.Parameters("ldcmeasure").Value = dr.Item("ldcmeasure")
                cmdPLUInsert.Parameters("nwsfcolour").Value = dr.Item("nwsfcolour")
                cmdPLUInsert.Parameters("nwsbcolour").Value = dr.Item("nwsbcolour")
                cmdPLUInsert.Parameters("lwsexclude").Value = dr.Item("lwsexclude")
                cmdPLUInsert.Parameters("lsageexcl").Value = dr.Item("lsageexcl")
                cmdPLUInsert.Parameters("nwsseq").Value = dr.Item("nwsseq")
                cmdPLUInsert.Parameters("lusepict").Value = dr.Item("lusepict")
                cmdPLUInsert.Parameters("lnontax").Value = dr.Item("lnontax")
                cmdPLUInsert.Parameters("ltrainee").Value = dr.Item("ltrainee")
                cmdPLUInsert.Parameters("lnoreturn").Value = dr.Item("lnoreturn")
                cmdPLUInsert.Parameters("lwsconsol").Value = dr.Item("lwsconsol")
                cmdPLUInsert.Parameters("lascondi").Value = dr.Item("lascondi")
                cmdPLUInsert.Parameters("lusedmm").Value = dr.Item("lusedmm")
                cmdPLUInsert.Parameters("ctheme").Value = dr.Item("ctheme")
                cmdPLUInsert.Parameters("nrcpremote").Value = dr.Item("nrcpremote")
                cmdPLUInsert.Parameters("mrcpinst").Value = dr.Item("mrcpinst")
                cmdPLUInsert.Parameters("lrcpdispla").Value = dr.Item("lrcpdispla")
                cmdPLUInsert.Parameters("lrcpdtrain").Value = dr.Item("lrcpdtrain")
                cmdPLUInsert.Parameters("nthfcolour").Value = dr.Item("nthfcolour")
                cmdPLUInsert.Parameters("lvoucher").Value = dr.Item("lvoucher")
                cmdPLUInsert.Parameters("lvchaccnt").Value = dr.Item("lvchaccnt")
                cmdPLUInsert.Parameters("lvchticket").Value = dr.Item("lvchticket")
                cmdPLUInsert.Parameters("lvchserial").Value = dr.Item("lvchserial")
                cmdPLUInsert.Parameters("lfreqplu").Value = dr.Item("lfreqplu")
                cmdPLUInsert.Parameters("ifrequency").Value = dr.Item("ifrequency")
                cmdPLUInsert.Parameters("ldelivery").Value = dr.Item("ldelivery")
                cmdPLUInsert.Parameters("ilabwareid").Value = dr.Item("ilabwareid")
                cmdPLUInsert.Parameters("lpackage").Value = dr.Item("lpackage")
                cmdPLUInsert.Parameters("nthbcolour").Value = dr.Item("nthbcolour")
                cmdPLUInsert.Parameters("linsurance").Value = dr.Item("linsurance")
                cmdPLUInsert.Parameters("nonorderu").Value = dr.Item("nonorderu")
                ' The edit time of the inserted row is the local time of the successful attempt.
                cmdPLUInsert.Parameters("dtlastedit").Value = DateTime.Now()
                cmdPLUInsert.Parameters("leodprint").Value = dr.Item("leodprint")
                cmdPLUInsert.Parameters("lwghtbcode").Value = dr.Item("lwghtbcode")
                ' ExecuteScalar is used only to run the insert. Its result is ignored, and only an
                ' exception counts as failure.
                cmdPLUInsert.ExecuteScalar()
            Catch ex As Exception
                ' After a failed insert, count is still 0 from the number lookup, so the retry
                ' skips the update by unique id and repeats the number lookup first. If the failed
                ' attempt did leave a row with that key, the next pass finds it and updates it
                ' instead of inserting a second copy.
                Application.DoEvents()
                retries = retries - 1
                If retries > 0 Then
                    ' The budget is shared, so after earlier update failures the insert may get
                    ' fewer than twenty tries.
                    Continue Do
                End If
                ' Logged after the last allowed insert attempt fails. Nothing is written for this
                ' row.
                Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            ' Every successful write ends with an Exit Do, so the loop only runs again through a
            ' Continue Do from a failed write.
            Exit Do
        Loop
        ' Reached only through an Exit Do after a write that did not throw. Every failure path
        ' returns False before this point.
        Return True
    End Function

End Module
