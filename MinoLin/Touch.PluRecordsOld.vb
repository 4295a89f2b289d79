' Upserts one DataRow into the PLU data through module-level commands. It first counts matches on
' the upper-cased Cuniqueid. If there is none, it looks the record up by the trimmed barcode or by
' plu_number, and inserts only when that second lookup also finds nothing. All three write paths
' bind the same parameter names from the same row columns; only the receiving command differs.
' Write failures draw on one budget of 20 attempts shared by the whole loop, while a failed lookup
' returns False at once. The result is True after a write raises no exception, and False after
' Write_Log records why.
Imports System.IO.Ports
Imports Beltarix_printer_lib
Imports Newtonsoft.Json.Linq
Imports System.Data.OleDb
Imports System.Xml

Partial Module Touch


    ''' <summary>
    ''' rownum appears only in log messages and never in any query. The result is True once a write
    ''' completes, and False after a failed lookup or after the retry budget is spent. Each
    ''' command's parameters are indexed by name, so the commands must already carry parameters
    ''' under exactly the names used below.
    ''' </summary>
    Public Function Process_PLU_Record_Old(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        ' The key is upper-cased here, and the same upper-cased value is bound as cuniqueid on all
        ' three write commands, so the stored id and the searched id share one case whatever the
        ' source row held. This line runs before any Try, so an exception while reading or
        ' converting Cuniqueid reaches the caller instead of Write_Log.
        cmdPLUFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        ' first do update - this requires the UniqueID (if we knew the plu we wouldn't be here)
        ' we first try to find the plu so we kmow whether to insert or update
        Dim attempts As Integer = 20  ' try 20 times then give up - this is the number of times the recordset gets locked and we have to retry.
        ' Holds the match count from whichever lookup ran last. At the top of each pass it alone
        ' decides between the unique-id update and the second lookup.
        Dim count As Integer
        ' Shared by all three write paths and recomputed from the row just before each bind, so no
        ' value from an earlier attempt is reused.
        Dim cost As Decimal
        Try
            ' This count runs only once, before the loop, and no retry repeats it. The scalar is
            ' converted implicitly to Integer. Any positive value is taken to mean a record with
            ' this Cuniqueid already exists and should be updated in place.
            count = cmdPLUFind.ExecuteScalar()
        Catch ex As Exception
            ' A failed lookup is not retried and does not touch the attempts budget. Nothing has
            ' been written yet when False is returned here.
            Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try

        ' The loop exists only to retry writes. Every path ends in one of three ways: Exit While
        ' after a write succeeds, Continue While after a failed write while attempts remain, or
        ' Return False. For example, 19 failures followed by a success still return True, but a
        ' 20th failure drops attempts to 0 and gives up.
        While True
            ' count is positive at the top of a pass only when it came from the unique-id lookup.
            ' The second branch clears count after a failed update, and a failed insert leaves it
            ' at that branch's non-positive lookup result.
            If count > 0 Then
                Try ' we have to use the old style plu
                    ' Concatenating with an empty string turns a DBNull barcode into empty text. A
                    ' null barcode and an all-space barcode therefore both fall back to
                    ' plu_number.
                    If Trim("" & dr("Barcode")) = "" Then
                        ' plu_number is bound as its ToString text with no trimming or
                        ' upper-casing; a DBNull plu_number becomes an empty string here.
                        cmdPLUUpdateOld.Parameters("plu").Value = dr("plu_number").ToString
                    Else
                        ' Mid keeps at most the first 14 characters of the Encode_String result,
                        ' then Trim strips spaces from both ends. A 16-character result loses its
                        ' last two characters, while a 9-character result is kept whole.
                        cmdPLUUpdateOld.Parameters("plu").Value = Trim(Mid(Encode_String(dr("Barcode"), 14), 1, 14))
                    End If
                    ' Some parameter names differ from the columns they read: desc comes from
                    ' alpha, suppcode from supcode and vatrate from pluvatrate. The same pairs
                    ' recur in the ID update and in the insert, so renaming a column means
                    ' changing all three blocks.
                    cmdPLUUpdateOld.Parameters("desc").Value = dr("alpha")
                    cmdPLUUpdateOld.Parameters("dept").Value = dr("dept")
                    cmdPLUUpdateOld.Parameters("supp").Value = dr("supp")
                    cmdPLUUpdateOld.Parameters("suppcode").Value = dr("supcode")

                    ' Val reads leading numeric text, uses a dot as decimal separator and returns
                    ' 0 when no number is found. For example, "12.50" gives 12.5, "3.2kg" gives
                    ' 3.2, "1,50" gives 1, and a DBNull cost (empty text) gives 0. Unlike the
                    ' columns passed through as raw objects, cost is therefore always bound as a
                    ' number, never as a null.
                    cost = Val(dr("cost").ToString)

                    cmdPLUUpdateOld.Parameters("cost").Value = cost
                    cmdPLUUpdateOld.Parameters("vatcode").Value = dr("vatcode")
                    cmdPLUUpdateOld.Parameters("vatrate").Value = dr("pluvatrate")
                    cmdPLUUpdateOld.Parameters("qty1").Value = dr("qty1")
                    ' price1 reads the column of the same name, while price2 to price6 read
                    ' touchprice2 to touchprice6. Every qty parameter matches its column name.
                    cmdPLUUpdateOld.Parameters("price1").Value = dr("price1")
                    cmdPLUUpdateOld.Parameters("qty2").Value = dr("qty2")
                    cmdPLUUpdateOld.Parameters("price2").Value = dr("touchprice2")
                    cmdPLUUpdateOld.Parameters("qty3").Value = dr("qty3")
                    cmdPLUUpdateOld.Parameters("price3").Value = dr("touchprice3")
                    cmdPLUUpdateOld.Parameters("qty4").Value = dr("qty4")
                    cmdPLUUpdateOld.Parameters("price4").Value = dr("touchprice4")
                    cmdPLUUpdateOld.Parameters("qty5").Value = dr("qty5")
                    cmdPLUUpdateOld.Parameters("price5").Value = dr("touchprice5")
                    cmdPLUUpdateOld.Parameters("qty6").Value = dr("qty6")
                    cmdPLUUpdateOld.Parameters("price6").Value = dr("touchprice6")
                    cmdPLUUpdateOld.Parameters("stock").Value = dr("stock")
                    cmdPLUUpdateOld.Parameters("caseqty").Value = dr("caseqty")
                    cmdPLUUpdateOld.Parameters("min").Value = dr("min")
                    cmdPLUUpdateOld.Parameters("max").Value = dr("max")
                    ' The stop flag reads TOUCHONSTOP. If any column named in this block is
                    ' missing from dr, the DataRow indexer throws inside the Try. The same bind
                    ' then fails on every retry, and the row is logged as failed only after all 20
                    ' attempts are used.
                    cmdPLUUpdateOld.Parameters("stop").Value = dr("TOUCHONSTOP")
                    cmdPLUUpdateOld.Parameters("mixmatch").Value = dr("mixmatch")
                    ' pshift1 to pshift6 read tshift1 to tshift6. Further down, condiment,
                    ' question, cuovlabel and cgroupid likewise read the t-prefixed columns of the
                    ' same stem.
                    cmdPLUUpdateOld.Parameters("pshift1").Value = dr("tshift1")
                    cmdPLUUpdateOld.Parameters("pshift2").Value = dr("tshift2")
                    cmdPLUUpdateOld.Parameters("pshift3").Value = dr("tshift3")
                    cmdPLUUpdateOld.Parameters("pshift4").Value = dr("tshift4")
                    cmdPLUUpdateOld.Parameters("pshift5").Value = dr("tshift5")
                    cmdPLUUpdateOld.Parameters("pshift6").Value = dr("tshift6")
                    cmdPLUUpdateOld.Parameters("followon").Value = dr("followon")
                    cmdPLUUpdateOld.Parameters("bonus").Value = dr("bonus")
                    cmdPLUUpdateOld.Parameters("kitchen").Value = dr("kitchen")
                    cmdPLUUpdateOld.Parameters("opalert").Value = dr("opalert")
                    cmdPLUUpdateOld.Parameters("prnalert").Value = dr("prnalert")
                    cmdPLUUpdateOld.Parameters("comment1").Value = dr("comment1")
                    cmdPLUUpdateOld.Parameters("comment2").Value = dr("comment2")
                    cmdPLUUpdateOld.Parameters("comment3").Value = dr("comment3")
                    cmdPLUUpdateOld.Parameters("location").Value = dr("location")
                    cmdPLUUpdateOld.Parameters("condiment1").Value = dr("tcondiment1")
                    cmdPLUUpdateOld.Parameters("condiment2").Value = dr("tcondiment2")
                    cmdPLUUpdateOld.Parameters("condiment3").Value = dr("tcondiment3")
                    ' The qtydes1 to qtydes6 parameters read the longer column names qtydesc1 to
                    ' qtydesc6.
                    cmdPLUUpdateOld.Parameters("qtydes1").Value = dr("qtydesc1")
                    cmdPLUUpdateOld.Parameters("qtydes2").Value = dr("qtydesc2")
                    cmdPLUUpdateOld.Parameters("qtydes3").Value = dr("qtydesc3")
                    cmdPLUUpdateOld.Parameters("qtydes4").Value = dr("qtydesc4")
                    cmdPLUUpdateOld.Parameters("qtydes5").Value = dr("qtydesc5")
                    cmdPLUUpdateOld.Parameters("qtydes6").Value = dr("qtydesc6")
                    cmdPLUUpdateOld.Parameters("lastsold").Value = dr("lastsold")
                    cmdPLUUpdateOld.Parameters("lastrece").Value = dr("lastrece")
                    cmdPLUUpdateOld.Parameters("lastorder").Value = dr("lastorder")
                    cmdPLUUpdateOld.Parameters("serialmin").Value = dr("serialmin")
                    cmdPLUUpdateOld.Parameters("serialmax").Value = dr("serialmax")
                    cmdPLUUpdateOld.Parameters("opcomment").Value = dr("opcomment")
                    cmdPLUUpdateOld.Parameters("question1").Value = dr("tquestion1")
                    cmdPLUUpdateOld.Parameters("question2").Value = dr("tquestion2")
                    cmdPLUUpdateOld.Parameters("question3").Value = dr("tquestion3")
                    cmdPLUUpdateOld.Parameters("comprece").Value = dr("comprece")
                    cmdPLUUpdateOld.Parameters("opening").Value = dr("opening")
                    cmdPLUUpdateOld.Parameters("stockin").Value = dr("stockin")
                    cmdPLUUpdateOld.Parameters("stockout").Value = dr("stockout")
                    cmdPLUUpdateOld.Parameters("avgcost").Value = dr("avgcost")
                    cmdPLUUpdateOld.Parameters("lasttake").Value = dr("lasttake")
                    cmdPLUUpdateOld.Parameters("maxdisc").Value = dr("maxdisc")
                    cmdPLUUpdateOld.Parameters("loypoints").Value = dr("loypoints")
                    cmdPLUUpdateOld.Parameters("compstock").Value = dr("compstock")
                    cmdPLUUpdateOld.Parameters("postsale").Value = dr("postsale")
                    cmdPLUUpdateOld.Parameters("takeout").Value = dr("takeout")
                    cmdPLUUpdateOld.Parameters("nonstock").Value = dr("nonstock")
                    cmdPLUUpdateOld.Parameters("custpts").Value = dr("custpts")
                    cmdPLUUpdateOld.Parameters("photo").Value = dr("photo")
                    cmdPLUUpdateOld.Parameters("remtext1").Value = dr("remtext1")
                    cmdPLUUpdateOld.Parameters("remtext2").Value = dr("remtext2")
                    cmdPLUUpdateOld.Parameters("loyex").Value = dr("loyex")
                    cmdPLUUpdateOld.Parameters("redonrem").Value = dr("redonrem")
                    cmdPLUUpdateOld.Parameters("shelf_lab").Value = dr("shelf_lab")
                    cmdPLUUpdateOld.Parameters("prod_lab").Value = dr("prod_lab")
                    cmdPLUUpdateOld.Parameters("sales_qty").Value = dr("sales_qty")
                    cmdPLUUpdateOld.Parameters("casecost").Value = dr("casecost")
                    cmdPLUUpdateOld.Parameters("saleslabel").Value = dr("saleslabel")
                    cmdPLUUpdateOld.Parameters("labelprn").Value = dr("labelprn")
                    cmdPLUUpdateOld.Parameters("cwmgroup").Value = dr("cwmgroup")
                    cmdPLUUpdateOld.Parameters("cwmplu").Value = dr("cwmplu")
                    cmdPLUUpdateOld.Parameters("nuovqty").Value = dr("nuovqty")
                    cmdPLUUpdateOld.Parameters("cuovlabel").Value = dr("tcuovlabel")
                    cmdPLUUpdateOld.Parameters("nweight").Value = dr("nweight")
                    cmdPLUUpdateOld.Parameters("lweighable").Value = dr("lweighable")
                    cmdPLUUpdateOld.Parameters("cgroupid").Value = dr("tgroupid")
                    ' Bound with the same upper-cased value that cmdPLUFind matched on before the
                    ' loop.
                    cmdPLUUpdateOld.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdPLUUpdateOld.Parameters("nonorder").Value = dr("nonorder")
                    cmdPLUUpdateOld.Parameters("lghost").Value = dr("lghost")
                    cmdPLUUpdateOld.Parameters("nghostsell").Value = dr("nghostsell")
                    cmdPLUUpdateOld.Parameters("nghostmsel").Value = dr("nghostmsel")
                    cmdPLUUpdateOld.Parameters("cmasterplu").Value = dr("cmasterplu")
                    cmdPLUUpdateOld.Parameters("lmodifier").Value = dr("lmodifier")
                    cmdPLUUpdateOld.Parameters("cdefloc").Value = dr("cdefloc")
                    cmdPLUUpdateOld.Parameters("letopup").Value = dr("letopup")
                    cmdPLUUpdateOld.Parameters("lrecipe").Value = dr("lrecipe")
                    cmdPLUUpdateOld.Parameters("lonfly").Value = dr("lonfly")
                    cmdPLUUpdateOld.Parameters("luncexport").Value = dr("luncexport")
                    cmdPLUUpdateOld.Parameters("ltracking").Value = dr("ltracking")
                    cmdPLUUpdateOld.Parameters("ndcstubs").Value = dr("ndcstubs")
                    cmdPLUUpdateOld.Parameters("lrepair").Value = dr("lrepair")
                    cmdPLUUpdateOld.Parameters("nrepmargin").Value = dr("nrepmargin")
                    cmdPLUUpdateOld.Parameters("ldcmeasure").Value = dr("ldcmeasure")
                    cmdPLUUpdateOld.Parameters("nwsfcolour").Value = dr("nwsfcolour")
                    cmdPLUUpdateOld.Parameters("nwsbcolour").Value = dr("nwsbcolour")
                    cmdPLUUpdateOld.Parameters("lwsexclude").Value = dr("lwsexclude")
                    cmdPLUUpdateOld.Parameters("lsageexcl").Value = dr("lsageexcl")
                    cmdPLUUpdateOld.Parameters("nwsseq").Value = dr("nwsseq")
                    cmdPLUUpdateOld.Parameters("lusepict").Value = dr("lusepict")
                    cmdPLUUpdateOld.Parameters("lnontax").Value = dr("lnontax")
                    cmdPLUUpdateOld.Parameters("ltrainee").Value = dr("ltrainee")
                    cmdPLUUpdateOld.Parameters("lnoreturn").Value = dr("lnoreturn")
                    cmdPLUUpdateOld.Parameters("lwsconsol").Value = dr("lwsconsol")
                    cmdPLUUpdateOld.Parameters("lascondi").Value = dr("lascondi")
                    cmdPLUUpdateOld.Parameters("lusedmm").Value = dr("lusedmm")
                    cmdPLUUpdateOld.Parameters("ctheme").Value = dr("ctheme")
                    cmdPLUUpdateOld.Parameters("nrcpremote").Value = dr("nrcpremote")
                    cmdPLUUpdateOld.Parameters("mrcpinst").Value = dr("mrcpinst")
                    cmdPLUUpdateOld.Parameters("lrcpdispla").Value = dr("lrcpdispla")
                    cmdPLUUpdateOld.Parameters("lrcpdtrain").Value = dr("lrcpdtrain")
                    cmdPLUUpdateOld.Parameters("nthfcolour").Value = dr("nthfcolour")
                    cmdPLUUpdateOld.Parameters("lvoucher").Value = dr("lvoucher")
                    cmdPLUUpdateOld.Parameters("lvchaccnt").Value = dr("lvchaccnt")
                    cmdPLUUpdateOld.Parameters("lvchticket").Value = dr("lvchticket")
                    cmdPLUUpdateOld.Parameters("lvchserial").Value = dr("lvchserial")
                    cmdPLUUpdateOld.Parameters("lfreqplu").Value = dr("lfreqplu")
                    cmdPLUUpdateOld.Parameters("ifrequency").Value = dr("ifrequency")
                    cmdPLUUpdateOld.Parameters("ldelivery").Value = dr("ldelivery")
                    cmdPLUUpdateOld.Parameters("ilabwareid").Value = dr("ilabwareid")
                    cmdPLUUpdateOld.Parameters("lpackage").Value = dr("lpackage")
                    cmdPLUUpdateOld.Parameters("nthbcolour").Value = dr("nthbcolour")
                    cmdPLUUpdateOld.Parameters("linsurance").Value = dr("linsurance")
                    cmdPLUUpdateOld.Parameters("nonorderu").Value = dr("nonorderu")
                    ' Stamped with the local time at which this attempt binds, so after retries
                    ' the value reflects the attempt that finally ran without error.
                    cmdPLUUpdateOld.Parameters("dtlastedit").Value = DateTime.Now
                    cmdPLUUpdateOld.Parameters("leodprint").Value = dr("leodprint")
                    ' The update runs through ExecuteScalar and its result is discarded. Success
                    ' here means only that no exception was raised; no affected-row count is
                    ' checked.
                    cmdPLUUpdateOld.ExecuteScalar()

                Catch exception As Exception
                    ' DoEvents lets the window handle pending messages between attempts. There is
                    ' no wait, so retries follow each other as fast as the database replies.
                    System.Windows.Forms.Application.DoEvents()
                    ' attempts is shared by all three write paths, so failures in different
                    ' branches during the same call add up toward the single limit of 20.
                    attempts -= 1
                    If attempts > 0 Then
                        ' count is still positive, so the next pass repeats this same unique-id
                        ' update rather than falling back to the second lookup.
                        Continue While
                    End If
                    ' Reached on the failure that brings attempts to 0. Only that last exception's
                    ' message is logged; earlier failed attempts leave no log entry.
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & exception.Message)
                    Return False
                End Try
                ' A successful unique-id update ends the loop without running the second lookup or
                ' the insert.
                Exit While

            Else
                ' The second lookup key is the barcode if it is non-blank, else plu_number,
                ' upper-cased either way. The barcode is cut as the plu value written below is.
                If Trim("" & dr("Barcode")) = "" Then
                    cmdPLUFindID.Parameters("Plu").Value = UCase(dr("plu_number").ToString)
                Else
                    cmdPLUFindID.Parameters("Plu").Value = UCase(Trim(Mid(Encode_String(dr("Barcode"), 14), 1, 14)))
                End If
                ' Doesn't exist get ID1
                Try
                    ' This lookup runs on every pass through this branch, including after a failed
                    ' ID update or a failed insert. Each retry therefore re-decides between
                    ' updating and inserting from the data as it stands at that moment.
                    count = cmdPLUFindID.ExecuteScalar()
                Catch ex As Exception
                    ' As with the first lookup, this failure returns at once and leaves attempts
                    ' untouched, even when reached on a retry after an earlier write failed.
                    Write_Log("Failed to execute find ID1 command for row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try

                ' A count of zero or less skips this block and both End Ifs, so control falls to
                ' the insert below.
                If count > 0 Then
                    'Found.... do Update
                    Try ' we have to use the old style plu
                        ' The plu is chosen with the same expression as in the unique-id update
                        ' and the insert, so all three paths bind an identical plu for a given
                        ' row.
                        If Trim("" & dr("Barcode")) = "" Then
                            cmdPLUUpdateIDOld.Parameters("plu").Value = dr("plu_number").ToString
                        Else
                            cmdPLUUpdateIDOld.Parameters("plu").Value = Trim(Mid(Encode_String(dr("Barcode"), 14), 1, 14))
                        End If
                        ' From here on this block binds the same names from the same columns as
                        ' the unique-id update; only the command differs, so a change to the
                        ' column list has to be made in each block.
                        cmdPLUUpdateIDOld.Parameters("desc").Value = dr("alpha")
                        cmdPLUUpdateIDOld.Parameters("dept").Value = dr("dept")
                        cmdPLUUpdateIDOld.Parameters("supp").Value = dr("supp")
                        cmdPLUUpdateIDOld.Parameters("suppcode").Value = dr("supcode")

                        ' Recomputed here because on a pass that came straight to this branch,
                        ' cost has not been set by the unique-id path.
                        cost = Val(dr("cost").ToString)

                        cmdPLUUpdateIDOld.Parameters("cost").Value = cost
                        cmdPLUUpdateIDOld.Parameters("vatcode").Value = dr("vatcode")
                        cmdPLUUpdateIDOld.Parameters("vatrate").Value = dr("pluvatrate")
                        cmdPLUUpdateIDOld.Parameters("qty1").Value = dr("qty1")
                        cmdPLUUpdateIDOld.Parameters("price1").Value = dr("price1")
                        cmdPLUUpdateIDOld.Parameters("qty2").Value = dr("qty2")
                        cmdPLUUpdateIDOld.Parameters("price2").Value = dr("touchprice2")
                        cmdPLUUpdateIDOld.Parameters("qty3").Value = dr("qty3")
                        cmdPLUUpdateIDOld.Parameters("price3").Value = dr("touchprice3")
                        cmdPLUUpdateIDOld.Parameters("qty4").Value = dr("qty4")
                        cmdPLUUpdateIDOld.Parameters("price4").Value = dr("touchprice4")
                        cmdPLUUpdateIDOld.Parameters("qty5").Value = dr("qty5")
                        cmdPLUUpdateIDOld.Parameters("price5").Value = dr("touchprice5")
                        cmdPLUUpdateIDOld.Parameters("qty6").Value = dr("qty6")
                        cmdPLUUpdateIDOld.Parameters("price6").Value = dr("touchprice6")
                        cmdPLUUpdateIDOld.Parameters("stock").Value = dr("stock")
                        cmdPLUUpdateIDOld.Parameters("caseqty").Value = dr("caseqty")
                        cmdPLUUpdateIDOld.Parameters("min").Value = dr("min")
                        cmdPLUUpdateIDOld.Parameters("max").Value = dr("max")
                        cmdPLUUpdateIDOld.Parameters("stop").Value = dr("TOUCHONSTOP")
                        cmdPLUUpdateIDOld.Parameters("mixmatch").Value = dr("mixmatch")
                        cmdPLUUpdateIDOld.Parameters("pshift1").Value = dr("tshift1")
                        cmdPLUUpdateIDOld.Parameters("pshift2").Value = dr("tshift2")
                        cmdPLUUpdateIDOld.Parameters("pshift3").Value = dr("tshift3")
                        cmdPLUUpdateIDOld.Parameters("pshift4").Value = dr("tshift4")
                        cmdPLUUpdateIDOld.Parameters("pshift5").Value = dr("tshift5")
                        cmdPLUUpdateIDOld.Parameters("pshift6").Value = dr("tshift6")
                        cmdPLUUpdateIDOld.Parameters("followon").Value = dr("followon")
                        cmdPLUUpdateIDOld.Parameters("bonus").Value = dr("bonus")
                        cmdPLUUpdateIDOld.Parameters("kitchen").Value = dr("kitchen")
                        cmdPLUUpdateIDOld.Parameters("opalert").Value = dr("opalert")
                        cmdPLUUpdateIDOld.Parameters("prnalert").Value = dr("prnalert")
                        cmdPLUUpdateIDOld.Parameters("comment1").Value = dr("comment1")
                        cmdPLUUpdateIDOld.Parameters("comment2").Value = dr("comment2")
                        cmdPLUUpdateIDOld.Parameters("comment3").Value = dr("comment3")
                        cmdPLUUpdateIDOld.Parameters("location").Value = dr("location")
                        cmdPLUUpdateIDOld.Parameters("condiment1").Value = dr("tcondiment1")
                        cmdPLUUpdateIDOld.Parameters("condiment2").Value = dr("tcondiment2")
                        cmdPLUUpdateIDOld.Parameters("condiment3").Value = dr("tcondiment3")
                        cmdPLUUpdateIDOld.Parameters("qtydes1").Value = dr("qtydesc1")
                        cmdPLUUpdateIDOld.Parameters("qtydes2").Value = dr("qtydesc2")
                        cmdPLUUpdateIDOld.Parameters("qtydes3").Value = dr("qtydesc3")
                        cmdPLUUpdateIDOld.Parameters("qtydes4").Value = dr("qtydesc4")
                        cmdPLUUpdateIDOld.Parameters("qtydes5").Value = dr("qtydesc5")
                        cmdPLUUpdateIDOld.Parameters("qtydes6").Value = dr("qtydesc6")
                        cmdPLUUpdateIDOld.Parameters("lastsold").Value = dr("lastsold")
                        cmdPLUUpdateIDOld.Parameters("lastrece").Value = dr("lastrece")
                        cmdPLUUpdateIDOld.Parameters("lastorder").Value = dr("lastorder")
                        cmdPLUUpdateIDOld.Parameters("serialmin").Value = dr("serialmin")
                        cmdPLUUpdateIDOld.Parameters("serialmax").Value = dr("serialmax")
                        cmdPLUUpdateIDOld.Parameters("opcomment").Value = dr("opcomment")
                        cmdPLUUpdateIDOld.Parameters("question1").Value = dr("tquestion1")
                        cmdPLUUpdateIDOld.Parameters("question2").Value = dr("tquestion2")
                        cmdPLUUpdateIDOld.Parameters("question3").Value = dr("tquestion3")
                        cmdPLUUpdateIDOld.Parameters("comprece").Value = dr("comprece")
                        cmdPLUUpdateIDOld.Parameters("opening").Value = dr("opening")
                        cmdPLUUpdateIDOld.Parameters("stockin").Value = dr("stockin")
                        cmdPLUUpdateIDOld.Parameters("stockout").Value = dr("stockout")
                        cmdPLUUpdateIDOld.Parameters("avgcost").Value = dr("avgcost")
                        cmdPLUUpdateIDOld.Parameters("lasttake").Value = dr("lasttake")
                        cmdPLUUpdateIDOld.Parameters("maxdisc").Value = dr("maxdisc")
                        cmdPLUUpdateIDOld.Parameters("loypoints").Value = dr("loypoints")
                        cmdPLUUpdateIDOld.Parameters("compstock").Value = dr("compstock")
                        cmdPLUUpdateIDOld.Parameters("postsale").Value = dr("postsale")
                        cmdPLUUpdateIDOld.Parameters("takeout").Value = dr("takeout")
                        cmdPLUUpdateIDOld.Parameters("nonstock").Value = dr("nonstock")
                        cmdPLUUpdateIDOld.Parameters("custpts").Value = dr("custpts")
                        cmdPLUUpdateIDOld.Parameters("photo").Value = dr("photo")
                        cmdPLUUpdateIDOld.Parameters("remtext1").Value = dr("remtext1")
                        cmdPLUUpdateIDOld.Parameters("remtext2").Value = dr("remtext2")
                        cmdPLUUpdateIDOld.Parameters("loyex").Value = dr("loyex")
                        cmdPLUUpdateIDOld.Parameters("redonrem").Value = dr("redonrem")
                        cmdPLUUpdateIDOld.Parameters("shelf_lab").Value = dr("shelf_lab")
                        cmdPLUUpdateIDOld.Parameters("prod_lab").Value = dr("prod_lab")
                        cmdPLUUpdateIDOld.Parameters("sales_qty").Value = dr("sales_qty")
                        cmdPLUUpdateIDOld.Parameters("casecost").Value = dr("casecost")
                        cmdPLUUpdateIDOld.Parameters("saleslabel").Value = dr("saleslabel")
                        cmdPLUUpdateIDOld.Parameters("labelprn").Value = dr("labelprn")
                        cmdPLUUpdateIDOld.Parameters("cwmgroup").Value = dr("cwmgroup")
                        cmdPLUUpdateIDOld.Parameters("cwmplu").Value = dr("cwmplu")
                        cmdPLUUpdateIDOld.Parameters("nuovqty").Value = dr("nuovqty")
                        cmdPLUUpdateIDOld.Parameters("cuovlabel").Value = dr("tcuovlabel")
                        cmdPLUUpdateIDOld.Parameters("nweight").Value = dr("nweight")
                        cmdPLUUpdateIDOld.Parameters("lweighable").Value = dr("lweighable")
                        cmdPLUUpdateIDOld.Parameters("cgroupid").Value = dr("tgroupid")
                        ' Bound here as well, from the same upper-cased value that the first
                        ' lookup searched for.
                        cmdPLUUpdateIDOld.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                        cmdPLUUpdateIDOld.Parameters("nonorder").Value = dr("nonorder")
                        cmdPLUUpdateIDOld.Parameters("lghost").Value = dr("lghost")
                        cmdPLUUpdateIDOld.Parameters("nghostsell").Value = dr("nghostsell")
                        cmdPLUUpdateIDOld.Parameters("nghostmsel").Value = dr("nghostmsel")
                        cmdPLUUpdateIDOld.Parameters("cmasterplu").Value = dr("cmasterplu")
                        cmdPLUUpdateIDOld.Parameters("lmodifier").Value = dr("lmodifier")
                        cmdPLUUpdateIDOld.Parameters("cdefloc").Value = dr("cdefloc")
                        cmdPLUUpdateIDOld.Parameters("letopup").Value = dr("letopup")
                        cmdPLUUpdateIDOld.Parameters("lrecipe").Value = dr("lrecipe")
                        cmdPLUUpdateIDOld.Parameters("lonfly").Value = dr("lonfly")
                        cmdPLUUpdateIDOld.Parameters("luncexport").Value = dr("luncexport")
                        cmdPLUUpdateIDOld.Parameters("ltracking").Value = dr("ltracking")
                        cmdPLUUpdateIDOld.Parameters("ndcstubs").Value = dr("ndcstubs")
                        cmdPLUUpdateIDOld.Parameters("lrepair").Value = dr("lrepair")
                        cmdPLUUpdateIDOld.Parameters("nrepmargin").Value = dr("nrepmargin")
                        cmdPLUUpdateIDOld.Parameters("ldcmeasure").Value = dr("ldcmeasure")
                        cmdPLUUpdateIDOld.Parameters("nwsfcolour").Value = dr("nwsfcolour")
                        cmdPLUUpdateIDOld.Parameters("nwsbcolour").Value = dr("nwsbcolour")
                        cmdPLUUpdateIDOld.Parameters("lwsexclude").Value = dr("lwsexclude")
                        cmdPLUUpdateIDOld.Parameters("lsageexcl").Value = dr("lsageexcl")
                        cmdPLUUpdateIDOld.Parameters("nwsseq").Value = dr("nwsseq")
                        cmdPLUUpdateIDOld.Parameters("lusepict").Value = dr("lusepict")
                        cmdPLUUpdateIDOld.Parameters("lnontax").Value = dr("lnontax")
                        cmdPLUUpdateIDOld.Parameters("ltrainee").Value = dr("ltrainee")
                        cmdPLUUpdateIDOld.Parameters("lnoreturn").Value = dr("lnoreturn")
                        cmdPLUUpdateIDOld.Parameters("lwsconsol").Value = dr("lwsconsol")
                        cmdPLUUpdateIDOld.Parameters("lascondi").Value = dr("lascondi")
                        cmdPLUUpdateIDOld.Parameters("lusedmm").Value = dr("lusedmm")
                        cmdPLUUpdateIDOld.Parameters("ctheme").Value = dr("ctheme")
                        cmdPLUUpdateIDOld.Parameters("nrcpremote").Value = dr("nrcpremote")
                        cmdPLUUpdateIDOld.Parameters("mrcpinst").Value = dr("mrcpinst")
                        cmdPLUUpdateIDOld.Parameters("lrcpdispla").Value = dr("lrcpdispla")
                        cmdPLUUpdateIDOld.Parameters("lrcpdtrain").Value = dr("lrcpdtrain")
                        cmdPLUUpdateIDOld.Parameters("nthfcolour").Value = dr("nthfcolour")
                        cmdPLUUpdateIDOld.Parameters("lvoucher").Value = dr("lvoucher")
                        cmdPLUUpdateIDOld.Parameters("lvchaccnt").Value = dr("lvchaccnt")
                        cmdPLUUpdateIDOld.Parameters("lvchticket").Value = dr("lvchticket")
                        cmdPLUUpdateIDOld.Parameters("lvchserial").Value = dr("lvchserial")
                        cmdPLUUpdateIDOld.Parameters("lfreqplu").Value = dr("lfreqplu")
                        cmdPLUUpdateIDOld.Parameters("ifrequency").Value = dr("ifrequency")
                        cmdPLUUpdateIDOld.Parameters("ldelivery").Value = dr("ldelivery")
                        cmdPLUUpdateIDOld.Parameters("ilabwareid").Value = dr("ilabwareid")
                        cmdPLUUpdateIDOld.Parameters("lpackage").Value = dr("lpackage")
                        cmdPLUUpdateIDOld.Parameters("nthbcolour").Value = dr("nthbcolour")
                        cmdPLUUpdateIDOld.Parameters("linsurance").Value = dr("linsurance")
                        cmdPLUUpdateIDOld.Parameters("nonorderu").Value = dr("nonorderu")
                        cmdPLUUpdateIDOld.Parameters("dtlastedit").Value = DateTime.Now
                        cmdPLUUpdateIDOld.Parameters("leodprint").Value = dr("leodprint")
                        cmdPLUUpdateIDOld.ExecuteScalar()

                    Catch exception As Exception
                        ' Same retry rule as the unique-id update: any exception costs one attempt
                        ' from the shared budget before Continue While restarts the loop. count is
                        ' cleared so the next pass repeats the barcode or plu_number lookup.
                        System.Windows.Forms.Application.DoEvents()
                        attempts -= 1
                        count = 0
                        If attempts > 0 Then
                            Continue While
                        End If
                        ' Uses the same message text as the unique-id update failure, so the log
                        ' line alone does not show which update path gave up.
                        Write_Log("Failed to update row " & rownum.ToString & " error=" & exception.Message)
                        Return False
                    End Try
                    ' Ends the loop after a successful ID update, skipping the insert that follows
                    ' the End Ifs.
                    Exit While

                End If
            End If
            ' Didn't exist - try adding
            Try
                ' Reached only when the second lookup on this pass returned a count of zero or
                ' less. The plu is chosen exactly as in both update paths.
                If Trim("" & dr("Barcode")) = "" Then
                    cmdPLUInsertOld.Parameters("plu").Value = dr("plu_number").ToString
                Else
                    cmdPLUInsertOld.Parameters("plu").Value = Trim(Mid(Encode_String(dr("Barcode"), 14), 1, 14))
                End If
                ' Every field from desc onward mirrors the two update blocks column for column, so
                ' an inserted record carries the same values an update would have written.
                cmdPLUInsertOld.Parameters("desc").Value = dr("alpha")
                cmdPLUInsertOld.Parameters("dept").Value = dr("dept")
                cmdPLUInsertOld.Parameters("supp").Value = dr("supp")
                cmdPLUInsertOld.Parameters("suppcode").Value = dr("supcode")

                ' Same Val conversion as the updates; for example, a cost of "abc" is inserted as
                ' 0.
                cost = Val(dr("cost").ToString)

                cmdPLUInsertOld.Parameters("cost").Value = cost
                cmdPLUInsertOld.Parameters("vatcode").Value = dr("vatcode")
                cmdPLUInsertOld.Parameters("vatrate").Value = dr("pluvatrate")
                cmdPLUInsertOld.Parameters("qty1").Value = dr("qty1")
                cmdPLUInsertOld.Parameters("price1").Value = dr("price1")
                cmdPLUInsertOld.Parameters("qty2").Value = dr("qty2")
                cmdPLUInsertOld.Parameters("price2").Value = dr("touchprice2")
                cmdPLUInsertOld.Parameters("qty3").Value = dr("qty3")
                cmdPLUInsertOld.Parameters("price3").Value = dr("touchprice3")
                cmdPLUInsertOld.Parameters("qty4").Value = dr("qty4")
                cmdPLUInsertOld.Parameters("price4").Value = dr("touchprice4")
                cmdPLUInsertOld.Parameters("qty5").Value = dr("qty5")
                cmdPLUInsertOld.Parameters("price5").Value = dr("touchprice5")
                cmdPLUInsertOld.Parameters("qty6").Value = dr("qty6")
                cmdPLUInsertOld.Parameters("price6").Value = dr("touchprice6")
                cmdPLUInsertOld.Parameters("stock").Value = dr("stock")
                cmdPLUInsertOld.Parameters("caseqty").Value = dr("caseqty")
                cmdPLUInsertOld.Parameters("min").Value = dr("min")
                cmdPLUInsertOld.Parameters("max").Value = dr("max")
                cmdPLUInsertOld.Parameters("stop").Value = dr("TOUCHONSTOP")
                cmdPLUInsertOld.Parameters("mixmatch").Value = dr("mixmatch")
                cmdPLUInsertOld.Parameters("pshift1").Value = dr("tshift1")
                cmdPLUInsertOld.Parameters("pshift2").Value = dr("tshift2")
                cmdPLUInsertOld.Parameters("pshift3").Value = dr("tshift3")
                cmdPLUInsertOld.Parameters("pshift4").Value = dr("tshift4")
                cmdPLUInsertOld.Parameters("pshift5").Value = dr("tshift5")
                cmdPLUInsertOld.Parameters("pshift6").Value = dr("tshift6")
                cmdPLUInsertOld.Parameters("followon").Value = dr("followon")
                cmdPLUInsertOld.Parameters("bonus").Value = dr("bonus")
                cmdPLUInsertOld.Parameters("kitchen").Value = dr("kitchen")
                cmdPLUInsertOld.Parameters("opalert").Value = dr("opalert")
                cmdPLUInsertOld.Parameters("prnalert").Value = dr("prnalert")
                cmdPLUInsertOld.Parameters("comment1").Value = dr("comment1")
                cmdPLUInsertOld.Parameters("comment2").Value = dr("comment2")
                cmdPLUInsertOld.Parameters("comment3").Value = dr("comment3")
                cmdPLUInsertOld.Parameters("location").Value = dr("location")
                cmdPLUInsertOld.Parameters("condiment1").Value = dr("tcondiment1")
                cmdPLUInsertOld.Parameters("condiment2").Value = dr("tcondiment2")
                cmdPLUInsertOld.Parameters("condiment3").Value = dr("tcondiment3")
                cmdPLUInsertOld.Parameters("qtydes1").Value = dr("qtydesc1")
                cmdPLUInsertOld.Parameters("qtydes2").Value = dr("qtydesc2")
                cmdPLUInsertOld.Parameters("qtydes3").Value = dr("qtydesc3")
                cmdPLUInsertOld.Parameters("qtydes4").Value = dr("qtydesc4")
                cmdPLUInsertOld.Parameters("qtydes5").Value = dr("qtydesc5")
                cmdPLUInsertOld.Parameters("qtydes6").Value = dr("qtydesc6")
                cmdPLUInsertOld.Parameters("lastsold").Value = dr("lastsold")
                cmdPLUInsertOld.Parameters("lastrece").Value = dr("lastrece")
                cmdPLUInsertOld.Parameters("lastorder").Value = dr("lastorder")
                cmdPLUInsertOld.Parameters("serialmin").Value = dr("serialmin")
                cmdPLUInsertOld.Parameters("serialmax").Value = dr("serialmax")
                cmdPLUInsertOld.Parameters("opcomment").Value = dr("opcomment")
                cmdPLUInsertOld.Parameters("question1").Value = dr("tquestion1")
                cmdPLUInsertOld.Parameters("question2").Value = dr("tquestion2")
                cmdPLUInsertOld.Parameters("question3").Value = dr("tquestion3")
                cmdPLUInsertOld.Parameters("comprece").Value = dr("comprece")
                cmdPLUInsertOld.Parameters("opening").Value = dr("opening")
                cmdPLUInsertOld.Parameters("stockin").Value = dr("stockin")
                cmdPLUInsertOld.Parameters("stockout").Value = dr("stockout")
                cmdPLUInsertOld.Parameters("avgcost").Value = dr("avgcost")
                cmdPLUInsertOld.Parameters("lasttake").Value = dr("lasttake")
                cmdPLUInsertOld.Parameters("maxdisc").Value = dr("maxdisc")
                cmdPLUInsertOld.Parameters("loypoints").Value = dr("loypoints")
                cmdPLUInsertOld.Parameters("compstock").Value = dr("compstock")
                cmdPLUInsertOld.Parameters("postsale").Value = dr("postsale")
                cmdPLUInsertOld.Parameters("takeout").Value = dr("takeout")
                cmdPLUInsertOld.Parameters("nonstock").Value = dr("nonstock")
                cmdPLUInsertOld.Parameters("custpts").Value = dr("custpts")
                cmdPLUInsertOld.Parameters("photo").Value = dr("photo")
                cmdPLUInsertOld.Parameters("remtext1").Value = dr("remtext1")
                cmdPLUInsertOld.Parameters("remtext2").Value = dr("remtext2")
                cmdPLUInsertOld.Parameters("loyex").Value = dr("loyex")
                cmdPLUInsertOld.Parameters("redonrem").Value = dr("redonrem")
                cmdPLUInsertOld.Parameters("shelf_lab").Value = dr("shelf_lab")
                cmdPLUInsertOld.Parameters("prod_lab").Value = dr("prod_lab")
                cmdPLUInsertOld.Parameters("sales_qty").Value = dr("sales_qty")
                cmdPLUInsertOld.Parameters("casecost").Value = dr("casecost")
                cmdPLUInsertOld.Parameters("saleslabel").Value = dr("saleslabel")
                cmdPLUInsertOld.Parameters("labelprn").Value = dr("labelprn")
                cmdPLUInsertOld.Parameters("cwmgroup").Value = dr("cwmgroup")
                cmdPLUInsertOld.Parameters("cwmplu").Value = dr("cwmplu")
                cmdPLUInsertOld.Parameters("nuovqty").Value = dr("nuovqty")
                cmdPLUInsertOld.Parameters("cuovlabel").Value = dr("tcuovlabel")
                cmdPLUInsertOld.Parameters("nweight").Value = dr("nweight")
                cmdPLUInsertOld.Parameters("lweighable").Value = dr("lweighable")
                cmdPLUInsertOld.Parameters("cgroupid").Value = dr("tgroupid")
                ' The unique id is inserted upper-cased, matching the case of the value the first
                ' lookup searches for.
                cmdPLUInsertOld.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdPLUInsertOld.Parameters("nonorder").Value = dr("nonorder")
                cmdPLUInsertOld.Parameters("lghost").Value = dr("lghost")
                cmdPLUInsertOld.Parameters("nghostsell").Value = dr("nghostsell")
                cmdPLUInsertOld.Parameters("nghostmsel").Value = dr("nghostmsel")
                cmdPLUInsertOld.Parameters("cmasterplu").Value = dr("cmasterplu")
                cmdPLUInsertOld.Parameters("lmodifier").Value = dr("lmodifier")
                cmdPLUInsertOld.Parameters("cdefloc").Value = dr("cdefloc")
                cmdPLUInsertOld.Parameters("letopup").Value = dr("letopup")
                cmdPLUInsertOld.Parameters("lrecipe").Value = dr("lrecipe")
                cmdPLUInsertOld.Parameters("lonfly").Value = dr("lonfly")
                cmdPLUInsertOld.Parameters("luncexport").Value = dr("luncexport")
                cmdPLUInsertOld.Parameters("ltracking").Value = dr("ltracking")
                cmdPLUInsertOld.Parameters("ndcstubs").Value = dr("ndcstubs")
                cmdPLUInsertOld.Parameters("lrepair").Value = dr("lrepair")
                cmdPLUInsertOld.Parameters("nrepmargin").Value = dr("nrepmargin")
                cmdPLUInsertOld.Parameters("ldcmeasure").Value = dr("ldcmeasure")
                cmdPLUInsertOld.Parameters("nwsfcolour").Value = dr("nwsfcolour")
                cmdPLUInsertOld.Parameters("nwsbcolour").Value = dr("nwsbcolour")
                cmdPLUInsertOld.Parameters("lwsexclude").Value = dr("lwsexclude")
                cmdPLUInsertOld.Parameters("lsageexcl").Value = dr("lsageexcl")
                cmdPLUInsertOld.Parameters("nwsseq").Value = dr("nwsseq")
                cmdPLUInsertOld.Parameters("lusepict").Value = dr("lusepict")
                cmdPLUInsertOld.Parameters("lnontax").Value = dr("lnontax")
                cmdPLUInsertOld.Parameters("ltrainee").Value = dr("ltrainee")
                cmdPLUInsertOld.Parameters("lnoreturn").Value = dr("lnoreturn")
                cmdPLUInsertOld.Parameters("lwsconsol").Value = dr("lwsconsol")
                cmdPLUInsertOld.Parameters("lascondi").Value = dr("lascondi")
                cmdPLUInsertOld.Parameters("lusedmm").Value = dr("lusedmm")
                cmdPLUInsertOld.Parameters("ctheme").Value = dr("ctheme")
                cmdPLUInsertOld.Parameters("nrcpremote").Value = dr("nrcpremote")
                cmdPLUInsertOld.Parameters("mrcpinst").Value = dr("mrcpinst")
                cmdPLUInsertOld.Parameters("lrcpdispla").Value = dr("lrcpdispla")
                cmdPLUInsertOld.Parameters("lrcpdtrain").Value = dr("lrcpdtrain")
                cmdPLUInsertOld.Parameters("nthfcolour").Value = dr("nthfcolour")
                cmdPLUInsertOld.Parameters("lvoucher").Value = dr("lvoucher")
                cmdPLUInsertOld.Parameters("lvchaccnt").Value = dr("lvchaccnt")
                cmdPLUInsertOld.Parameters("lvchticket").Value = dr("lvchticket")
                cmdPLUInsertOld.Parameters("lvchserial").Value = dr("lvchserial")
                cmdPLUInsertOld.Parameters("lfreqplu").Value = dr("lfreqplu")
                cmdPLUInsertOld.Parameters("ifrequency").Value = dr("ifrequency")
                cmdPLUInsertOld.Parameters("ldelivery").Value = dr("ldelivery")
                cmdPLUInsertOld.Parameters("ilabwareid").Value = dr("ilabwareid")
                cmdPLUInsertOld.Parameters("lpackage").Value = dr("lpackage")
                cmdPLUInsertOld.Parameters("nthbcolour").Value = dr("nthbcolour")
                cmdPLUInsertOld.Parameters("linsurance").Value = dr("linsurance")
                cmdPLUInsertOld.Parameters("nonorderu").Value = dr("nonorderu")
                ' dtlastedit is set from the local clock on insert, just as on both update paths.
                cmdPLUInsertOld.Parameters("dtlastedit").Value = DateTime.Now
                cmdPLUInsertOld.Parameters("leodprint").Value = dr("leodprint")
                ' The insert's scalar result is ignored. Any exception goes to the Catch below and
                ' costs one attempt from the shared budget.
                cmdPLUInsertOld.ExecuteScalar()

            Catch exception As Exception
                ' As on both update paths, the only pause before the next attempt is this DoEvents
                ' call.
                System.Windows.Forms.Application.DoEvents()
                ' A failed insert leaves count at the non-positive result of the second lookup.
                ' The next pass therefore repeats that lookup before deciding again whether to
                ' update or insert.
                attempts -= 1
                If attempts > 0 Then
                    Continue While
                End If
                ' Only reached once the shared budget is exhausted. Write failures retried earlier
                ' in the same call are not logged separately.
                Write_Log("Failed to insert row " & rownum.ToString & " error=" & exception.Message)
                Return False
            End Try
            ' A successful insert leaves the loop.
            Exit While
        End While
        ' Every Exit While follows a write that raised no exception, so True means one of the
        ' three write commands ran to completion for this row.
        Return True
    End Function
End Module
