Imports MinoLin.SystemMetrics
Imports System.Data.OleDb
Imports System.Drawing
Imports System.ServiceProcess
Imports System.Security.Cryptography
Imports System.Web.HttpUtility
Imports System.Net.Mail
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.JSON

Imports System.ComponentModel.TypeDescriptor

Partial Module Touch

#Region "PLU Data Management"

#Region "V9 PLU Import Functions"
    ''' <summary>
    ''' Writes one exported record to the stock table. It updates by unique id if that is found,
    ''' otherwise updates by barcode or item number if that is found, and otherwise inserts. Returns
    ''' True once one write succeeds, and False after a failed lookup or twenty failed writes, each
    ''' logged with rownum, which is used for nothing else. Every column read from dr must exist. A
    ''' missing one raises inside the write's Try, so it counts as a failed write and uses up all
    ''' twenty attempts before it is logged.
    ''' </summary>
    Public Function Process_PLU_Record_V9(dr As DataRow, rownum As Integer) As Boolean
        ' ExecuteScalar returns Object, and both lookups assign it here through an implicit
        ' conversion. A returned id that cannot become an Integer, such as one too large for
        ' Int32, therefore raises inside the lookup's Try. The record then ends as a failed
        ' lookup, not as a failed write, and no attempts are counted.
        Dim plu_id As Integer
        ' Cost is set again on every write path just before it is passed, so a retry never sends a
        ' value left over from an earlier pass. Val returns a Double, and storing it here converts
        ' it to Decimal. A cost beyond the Decimal range, such as a string of thirty digits,
        ' raises OverflowException inside the write's Try. Because it fails the same way each
        ' time, it spends all twenty attempts.
        Dim cost As Decimal
        ' The budget is a local, so every call starts with twenty again; failures on one record
        ' never reduce the attempts left for the next.
        Dim attempt As Integer
        ' This runs outside any Try, so an error here reaches the caller instead of being logged.
        ' The id is uppercased here and again wherever it is written, so the stored value and
        ' later lookups agree whatever the case in the export.
        cmdPLUFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        ' One budget of twenty write attempts covers the whole record and is shared by the two
        ' updates and the insert. Each failed write takes one, and the twentieth failure is logged
        ' and ends the record. The lookups never draw on it: a failed lookup returns False at
        ' once.
        attempt = 20
        ' This unique-id lookup sits outside the loop and so runs once per call. On a retry only
        ' the barcode or item-number lookup can run again; the unique id is never searched a
        ' second time.
        Try
            ' With no matching row the scalar result is Nothing, which converts to 0, so the
            ' record falls through to the barcode lookup. A failure here is not retried.
            plu_id = cmdPLUFind.ExecuteScalar
        Catch ex As Exception
            ' The record is named in the log only by rownum, so the caller's numbering is what
            ' ties a log line back to a row of the export.
            Write_Log("Failed to execute find command for row " + rownum.ToString + " error=" + ex.Message)
            ' A False from here means no write has run yet for this record: neither update nor the
            ' insert was tried.
            Return False
        End Try
        ' A retry re-enters the loop here with plu_id as it was last set. After a failed update by
        ' unique id plu_id is still positive, so the retry skips both lookups. After a failed
        ' update by barcode it is cleared, and after a failed insert it is zero, so the barcode or
        ' item-number lookup runs again first, and a row that exists by then is updated rather
        ' than inserted a second time.
        Do While True
            ' Only a positive id counts as found; 0 means the lookup returned no row.
            If plu_id > 0 Then
                ' Building the key, reading every column, converting the cost and executing the
                ' command all share this one Try. A bad column name, a failed Encode_String call,
                ' a cost overflow and a database error are therefore treated alike: one attempt is
                ' spent, and the whole update is rebuilt from the start on the retry.
                Try
                    ' Concatenating with "" turns a DBNull barcode into an empty string. A null
                    ' barcode and a blank one therefore both fall back to plu_number as the key.
                    If Trim("" & dr("Barcode")) = "" Then
                        ' DBNull.ToString gives an empty string, so a record with both barcode and
                        ' plu_number null is written with an empty key. The item number is written
                        ' here in the case it arrives in; only the barcode lookup uppercases it,
                        ' and only for searching.
                        cmdPLUUpdateV9.Parameters("plu").Value = dr("plu_number").ToString
                    Else
                        ' Mid keeps at most the first 14 characters of the encoded barcode, and
                        ' Trim then drops surrounding spaces, so the stored key is never longer
                        ' than 14 characters and may be shorter. For a 16-character result only
                        ' characters 1 to 14 are kept.
                        cmdPLUUpdateV9.Parameters("plu").Value = Trim(Mid(Encode_String(dr("Barcode"), 14), 1, 14))
                    End If
                    ' Each assignment finds its parameter by name in the command's collection, so
                    ' the order of these lines does not matter. A name absent from the collection
                    ' raises just as a missing dr column does, and it is counted as a failed
                    ' write.
                    cmdPLUUpdateV9.Parameters("desc").Value = dr("alpha")
                    cmdPLUUpdateV9.Parameters("dept").Value = dr("dept")
                    cmdPLUUpdateV9.Parameters("supp").Value = dr("supp")
                    ' Several parameters read a column with a different name, such as supcode,
                    ' pluvatrate, TOUCHONSTOP and the t-prefixed columns. Each parameter name and
                    ' each dr column name must be kept exactly as it stands, in all three write
                    ' paths.
                    cmdPLUUpdateV9.Parameters("suppcode").Value = dr("supcode")
                    ' Val reads only the leading number and always uses a period as the decimal
                    ' separator, whatever the regional settings. "12.50" gives 12.5, "3.2kg" gives
                    ' 3.2, "12,50" gives 12, and an empty or null cost gives 0. Cost is the only
                    ' field parsed; every other value is passed through from dr as it stands,
                    ' DBNull included.
                    cost = Val(dr("cost").ToString)
                    ' Val strips blanks and stops at the first character it cannot read as part of
                    ' a number. "1 234.50" therefore gives 1234.5, and "$12.50" gives 0 because
                    ' the dollar sign ends the read at once. All three write paths use this same
                    ' expression, so a given cost string gives the same value whichever path runs.
                    cmdPLUUpdateV9.Parameters("cost").Value = cost
                    cmdPLUUpdateV9.Parameters("vatcode").Value = dr("vatcode")
                    cmdPLUUpdateV9.Parameters("vatrate").Value = dr("pluvatrate")
                    cmdPLUUpdateV9.Parameters("caseqty").Value = dr("caseqty")
                    ' min and max go through unchanged and unchecked. Nothing here compares them,
                    ' so a record with min above max is written as it comes.
                    cmdPLUUpdateV9.Parameters("min").Value = dr("min")
                    cmdPLUUpdateV9.Parameters("max").Value = dr("max")
                    cmdPLUUpdateV9.Parameters("stop").Value = dr("TOUCHONSTOP")
                    cmdPLUUpdateV9.Parameters("mixmatch").Value = dr("mixmatch")
                    ' The six tshift columns map in order onto pshift1 to pshift6. Swapping two
                    ' lines would move values between slots without raising any error, since no
                    ' value is checked.
                    cmdPLUUpdateV9.Parameters("pshift1").Value = dr("tshift1")
                    cmdPLUUpdateV9.Parameters("pshift2").Value = dr("tshift2")
                    cmdPLUUpdateV9.Parameters("pshift3").Value = dr("tshift3")
                    cmdPLUUpdateV9.Parameters("pshift4").Value = dr("tshift4")
                    cmdPLUUpdateV9.Parameters("pshift5").Value = dr("tshift5")
                    cmdPLUUpdateV9.Parameters("pshift6").Value = dr("tshift6")
                    cmdPLUUpdateV9.Parameters("followon").Value = dr("followon")
                    cmdPLUUpdateV9.Parameters("bonus").Value = dr("bonus")
                    cmdPLUUpdateV9.Parameters("kitchen").Value = dr("kitchen")
                    cmdPLUUpdateV9.Parameters("opalert").Value = dr("opalert")
                    cmdPLUUpdateV9.Parameters("prnalert").Value = dr("prnalert")
                    cmdPLUUpdateV9.Parameters("comment1").Value = dr("comment1")
                    cmdPLUUpdateV9.Parameters("comment2").Value = dr("comment2")
                    cmdPLUUpdateV9.Parameters("comment3").Value = dr("comment3")
                    cmdPLUUpdateV9.Parameters("location").Value = dr("location")
                    ' The condiments, and the questions below them, are also numbered triples
                    ' taken from t-prefixed columns. The number in each parameter name must match
                    ' the number in its column name.
                    cmdPLUUpdateV9.Parameters("condiment1").Value = dr("tcondiment1")
                    cmdPLUUpdateV9.Parameters("condiment2").Value = dr("tcondiment2")
                    cmdPLUUpdateV9.Parameters("condiment3").Value = dr("tcondiment3")
                    cmdPLUUpdateV9.Parameters("lastsold").Value = dr("lastsold")
                    cmdPLUUpdateV9.Parameters("lastrece").Value = dr("lastrece")
                    cmdPLUUpdateV9.Parameters("lastorder").Value = dr("lastorder")
                    cmdPLUUpdateV9.Parameters("serialmin").Value = dr("serialmin")
                    cmdPLUUpdateV9.Parameters("serialmax").Value = dr("serialmax")
                    cmdPLUUpdateV9.Parameters("opcomment").Value = dr("opcomment")
                    cmdPLUUpdateV9.Parameters("question1").Value = dr("tquestion1")
                    cmdPLUUpdateV9.Parameters("question2").Value = dr("tquestion2")
                    cmdPLUUpdateV9.Parameters("question3").Value = dr("tquestion3")
                    cmdPLUUpdateV9.Parameters("comprece").Value = dr("comprece")
                    cmdPLUUpdateV9.Parameters("opening").Value = dr("opening")
                    cmdPLUUpdateV9.Parameters("stockin").Value = dr("stockin")
                    cmdPLUUpdateV9.Parameters("stockout").Value = dr("stockout")
                    ' avgcost, like casecost further down, is passed as it stands and not run
                    ' through Val. Its value must already be in a form the command's parameter
                    ' accepts, or the write fails and spends an attempt.
                    cmdPLUUpdateV9.Parameters("avgcost").Value = dr("avgcost")
                    cmdPLUUpdateV9.Parameters("lasttake").Value = dr("lasttake")
                    cmdPLUUpdateV9.Parameters("maxdisc").Value = dr("maxdisc")
                    cmdPLUUpdateV9.Parameters("loypoints").Value = dr("loypoints")
                    cmdPLUUpdateV9.Parameters("compstock").Value = dr("compstock")
                    cmdPLUUpdateV9.Parameters("postsale").Value = dr("postsale")
                    cmdPLUUpdateV9.Parameters("takeout").Value = dr("takeout")
                    cmdPLUUpdateV9.Parameters("nonstock").Value = dr("nonstock")
                    cmdPLUUpdateV9.Parameters("custpts").Value = dr("custpts")
                    cmdPLUUpdateV9.Parameters("photo").Value = dr("photo")
                    cmdPLUUpdateV9.Parameters("remtext1").Value = dr("remtext1")
                    cmdPLUUpdateV9.Parameters("remtext2").Value = dr("remtext2")
                    cmdPLUUpdateV9.Parameters("loyex").Value = dr("loyex")
                    cmdPLUUpdateV9.Parameters("redonrem").Value = dr("redonrem")
                    cmdPLUUpdateV9.Parameters("shelf_lab").Value = dr("shelf_lab")
                    cmdPLUUpdateV9.Parameters("prod_lab").Value = dr("prod_lab")
                    cmdPLUUpdateV9.Parameters("sales_qty").Value = dr("sales_qty")
                    cmdPLUUpdateV9.Parameters("casecost").Value = dr("casecost")
                    cmdPLUUpdateV9.Parameters("saleslabel").Value = dr("saleslabel")
                    cmdPLUUpdateV9.Parameters("labelprn").Value = dr("labelprn")
                    cmdPLUUpdateV9.Parameters("cwmgroup").Value = dr("cwmgroup")
                    cmdPLUUpdateV9.Parameters("cwmplu").Value = dr("cwmplu")
                    cmdPLUUpdateV9.Parameters("nuovqty").Value = dr("nuovqty")
                    ' Within this pair, nuovqty keeps its column name but cuovlabel reads
                    ' tcuovlabel. Column names cannot be derived from parameter names by one rule,
                    ' which is why each must be copied exactly.
                    cmdPLUUpdateV9.Parameters("cuovlabel").Value = dr("tcuovlabel")
                    cmdPLUUpdateV9.Parameters("nweight").Value = dr("nweight")
                    cmdPLUUpdateV9.Parameters("lweighable").Value = dr("lweighable")
                    cmdPLUUpdateV9.Parameters("cgroupid").Value = dr("tgroupid")
                    ' The value passed here is the same uppercased text the unique-id lookup
                    ' searched for, so this update passes back the id the row was matched on.
                    cmdPLUUpdateV9.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdPLUUpdateV9.Parameters("nonorder").Value = dr("nonorder")
                    cmdPLUUpdateV9.Parameters("lghost").Value = dr("lghost")
                    cmdPLUUpdateV9.Parameters("nghostsell").Value = dr("nghostsell")
                    cmdPLUUpdateV9.Parameters("nghostmsel").Value = dr("nghostmsel")
                    cmdPLUUpdateV9.Parameters("cmasterplu").Value = dr("cmasterplu")
                    cmdPLUUpdateV9.Parameters("lmodifier").Value = dr("lmodifier")
                    cmdPLUUpdateV9.Parameters("cdefloc").Value = dr("cdefloc")
                    cmdPLUUpdateV9.Parameters("letopup").Value = dr("letopup")
                    cmdPLUUpdateV9.Parameters("lrecipe").Value = dr("lrecipe")
                    cmdPLUUpdateV9.Parameters("lonfly").Value = dr("lonfly")
                    cmdPLUUpdateV9.Parameters("luncexport").Value = dr("luncexport")
                    cmdPLUUpdateV9.Parameters("ltracking").Value = dr("ltracking")
                    cmdPLUUpdateV9.Parameters("ndcstubs").Value = dr("ndcstubs")
                    cmdPLUUpdateV9.Parameters("lrepair").Value = dr("lrepair")
                    cmdPLUUpdateV9.Parameters("nrepmargin").Value = dr("nrepmargin")
                    cmdPLUUpdateV9.Parameters("ldcmeasure").Value = dr("ldcmeasure")
                    cmdPLUUpdateV9.Parameters("nwsfcolour").Value = dr("nwsfcolour")
                    cmdPLUUpdateV9.Parameters("nwsbcolour").Value = dr("nwsbcolour")
                    cmdPLUUpdateV9.Parameters("lwsexclude").Value = dr("lwsexclude")
                    cmdPLUUpdateV9.Parameters("lsageexcl").Value = dr("lsageexcl")
                    cmdPLUUpdateV9.Parameters("nwsseq").Value = dr("nwsseq")
                    cmdPLUUpdateV9.Parameters("lusepict").Value = dr("lusepict")
                    cmdPLUUpdateV9.Parameters("lnontax").Value = dr("lnontax")
                    cmdPLUUpdateV9.Parameters("ltrainee").Value = dr("ltrainee")
                    cmdPLUUpdateV9.Parameters("lnoreturn").Value = dr("lnoreturn")
                    cmdPLUUpdateV9.Parameters("lwsconsol").Value = dr("lwsconsol")
                    cmdPLUUpdateV9.Parameters("lascondi").Value = dr("lascondi")
                    cmdPLUUpdateV9.Parameters("lusedmm").Value = dr("lusedmm")
                    cmdPLUUpdateV9.Parameters("ctheme").Value = dr("ctheme")
                    cmdPLUUpdateV9.Parameters("nrcpremote").Value = dr("nrcpremote")
                    cmdPLUUpdateV9.Parameters("mrcpinst").Value = dr("mrcpinst")
                    cmdPLUUpdateV9.Parameters("lrcpdispla").Value = dr("lrcpdispla")
                    cmdPLUUpdateV9.Parameters("lrcpdtrain").Value = dr("lrcpdtrain")
                    cmdPLUUpdateV9.Parameters("nthfcolour").Value = dr("nthfcolour")
                    cmdPLUUpdateV9.Parameters("lvoucher").Value = dr("lvoucher")
                    cmdPLUUpdateV9.Parameters("lvchaccnt").Value = dr("lvchaccnt")
                    cmdPLUUpdateV9.Parameters("lvchticket").Value = dr("lvchticket")
                    cmdPLUUpdateV9.Parameters("lvchserial").Value = dr("lvchserial")
                    cmdPLUUpdateV9.Parameters("lfreqplu").Value = dr("lfreqplu")
                    cmdPLUUpdateV9.Parameters("ifrequency").Value = dr("ifrequency")
                    cmdPLUUpdateV9.Parameters("ldelivery").Value = dr("ldelivery")
                    cmdPLUUpdateV9.Parameters("ilabwareid").Value = dr("ilabwareid")
                    cmdPLUUpdateV9.Parameters("lpackage").Value = dr("lpackage")
                    cmdPLUUpdateV9.Parameters("nthbcolour").Value = dr("nthbcolour")
                    cmdPLUUpdateV9.Parameters("linsurance").Value = dr("linsurance")
                    ' nonorderu is read from its own column, separate from nonorder above; the two
                    ' are distinct parameters and both must exist in the command and in dr.
                    cmdPLUUpdateV9.Parameters("nonorderu").Value = dr("nonorderu")
                    ' The edit time comes from the importing machine's local clock, not from the
                    ' export.
                    cmdPLUUpdateV9.Parameters("dtlastedit").Value = Date.Now
                    cmdPLUUpdateV9.Parameters("leodprint").Value = dr("leodprint")
                    cmdPLUUpdateV9.Parameters("lwghtbcode").Value = dr("lwghtbcode")
                    ' Only an exception counts as failure; the value ExecuteScalar returns is
                    ' discarded.
                    cmdPLUUpdateV9.ExecuteScalar()
                Catch ex As Exception
                    ' Lets the form handle pending messages between attempts. Nothing else waits
                    ' here, so the attempts follow one another with no pause.
                    Application.DoEvents()
                    attempt = attempt - 1
                    ' The count drops before the test, so the write runs at most twenty times.
                    ' After the first failure attempt is 19 and the loop repeats; after the
                    ' twentieth it is 0, and the failure is logged.
                    If attempt > 0 Then Continue Do
                    ' Both update paths log the same "update" wording, so the log line alone does
                    ' not show which update failed. Only the message of the last exception is
                    ' kept; the failures before it are not logged.
                    Write_Log("Failed to update row " + rownum.ToString + " error=" + ex.Message)
                    ' A False here follows twenty failed writes, while a False from a lookup can
                    ' come after none. The return value alone does not tell these apart; only the
                    ' log line does.
                    Return False
                End Try
                ' Leaving the loop after one successful write is what makes the function return
                ' True.
                Exit Do
            End If
            ' Reached only when the unique-id lookup returned no positive id. The search key
            ' follows the same rule as the written key: barcode when present, plu_number when the
            ' barcode is null or blank.
            If Trim("" & dr("Barcode")) = "" Then
                ' A null plu_number converts to an empty string here, so a record with no barcode
                ' and no item number searches for an empty key.
                cmdPLUFindID.Parameters("Plu").Value = UCase(dr("plu_number").ToString)
            Else
                ' Mid with start 1 and length 14 returns the whole string when it is shorter. A
                ' 9-character encoded barcode is therefore searched as all 9 characters, trimmed
                ' and then uppercased.
                cmdPLUFindID.Parameters("Plu").Value = UCase(Trim(Mid(Encode_String(dr("Barcode"), 14), 1, 14)))
            End If

            Try
                ' This overwrites plu_id. No matching row again gives 0, which leads to the
                ' insert.
                plu_id = cmdPLUFindID.ExecuteScalar
            Catch ex As Exception
                ' Like the first lookup, a failure here returns at once without using the attempt
                ' budget. That holds also when this lookup runs again on a retry after a failed
                ' insert.
                Write_Log("Failed to execute find ID1 command for row " + rownum.ToString + " error=" + ex.Message)
                ' This return can follow failed writes when the lookup runs again on a retry. By
                ' then up to nineteen attempts may already be spent, and they are not logged.
                Return False
            End Try
            ' This update takes the same parameters as the first one, field for field; only the
            ' command differs.
            If plu_id > 0 Then
                ' This Try matches the unique-id update's in layout. Its Catch differs only in
                ' clearing plu_id, which is what changes the route of the next pass.
                Try
                    ' The three write paths build the key, the cost and the edit time the same
                    ' way, so a change to one needs the same change in the other two.
                    If Trim("" & dr("Barcode")) = "" Then
                        cmdPLUUpdateIDV9.Parameters("plu").Value = dr("plu_number").ToString
                    Else
                        cmdPLUUpdateIDV9.Parameters("plu").Value = Trim(Mid(Encode_String(dr("Barcode"), 14), 1, 14))
                    End If
                    ' From desc onward this list matches the unique-id update one for one. A
                    ' column added to one update must be added here and to the insert as well, or
                    ' the paths will write different fields.
                    cmdPLUUpdateIDV9.Parameters("desc").Value = dr("alpha")
                    cmdPLUUpdateIDV9.Parameters("dept").Value = dr("dept")
                    cmdPLUUpdateIDV9.Parameters("supp").Value = dr("supp")
                    cmdPLUUpdateIDV9.Parameters("suppcode").Value = dr("supcode")
                    cost = Val(dr("cost").ToString)
                    cmdPLUUpdateIDV9.Parameters("cost").Value = cost
                    cmdPLUUpdateIDV9.Parameters("vatcode").Value = dr("vatcode")
                    cmdPLUUpdateIDV9.Parameters("vatrate").Value = dr("pluvatrate")
                    cmdPLUUpdateIDV9.Parameters("caseqty").Value = dr("caseqty")
                    cmdPLUUpdateIDV9.Parameters("min").Value = dr("min")
                    cmdPLUUpdateIDV9.Parameters("max").Value = dr("max")
                    cmdPLUUpdateIDV9.Parameters("stop").Value = dr("TOUCHONSTOP")
                    cmdPLUUpdateIDV9.Parameters("mixmatch").Value = dr("mixmatch")
                    cmdPLUUpdateIDV9.Parameters("pshift1").Value = dr("tshift1")
                    cmdPLUUpdateIDV9.Parameters("pshift2").Value = dr("tshift2")
                    cmdPLUUpdateIDV9.Parameters("pshift3").Value = dr("tshift3")
                    cmdPLUUpdateIDV9.Parameters("pshift4").Value = dr("tshift4")
                    cmdPLUUpdateIDV9.Parameters("pshift5").Value = dr("tshift5")
                    cmdPLUUpdateIDV9.Parameters("pshift6").Value = dr("tshift6")
                    cmdPLUUpdateIDV9.Parameters("followon").Value = dr("followon")
                    cmdPLUUpdateIDV9.Parameters("bonus").Value = dr("bonus")
                    cmdPLUUpdateIDV9.Parameters("kitchen").Value = dr("kitchen")
                    cmdPLUUpdateIDV9.Parameters("opalert").Value = dr("opalert")
                    cmdPLUUpdateIDV9.Parameters("prnalert").Value = dr("prnalert")
                    cmdPLUUpdateIDV9.Parameters("comment1").Value = dr("comment1")
                    cmdPLUUpdateIDV9.Parameters("comment2").Value = dr("comment2")
                    cmdPLUUpdateIDV9.Parameters("comment3").Value = dr("comment3")
                    cmdPLUUpdateIDV9.Parameters("location").Value = dr("location")
                    cmdPLUUpdateIDV9.Parameters("condiment1").Value = dr("tcondiment1")
                    cmdPLUUpdateIDV9.Parameters("condiment2").Value = dr("tcondiment2")
                    cmdPLUUpdateIDV9.Parameters("condiment3").Value = dr("tcondiment3")
                    cmdPLUUpdateIDV9.Parameters("lastsold").Value = dr("lastsold")
                    cmdPLUUpdateIDV9.Parameters("lastrece").Value = dr("lastrece")
                    cmdPLUUpdateIDV9.Parameters("lastorder").Value = dr("lastorder")
                    cmdPLUUpdateIDV9.Parameters("serialmin").Value = dr("serialmin")
                    cmdPLUUpdateIDV9.Parameters("serialmax").Value = dr("serialmax")
                    cmdPLUUpdateIDV9.Parameters("opcomment").Value = dr("opcomment")
                    cmdPLUUpdateIDV9.Parameters("question1").Value = dr("tquestion1")
                    cmdPLUUpdateIDV9.Parameters("question2").Value = dr("tquestion2")
                    cmdPLUUpdateIDV9.Parameters("question3").Value = dr("tquestion3")
                    cmdPLUUpdateIDV9.Parameters("comprece").Value = dr("comprece")
                    cmdPLUUpdateIDV9.Parameters("opening").Value = dr("opening")
                    cmdPLUUpdateIDV9.Parameters("stockin").Value = dr("stockin")
                    cmdPLUUpdateIDV9.Parameters("stockout").Value = dr("stockout")
                    cmdPLUUpdateIDV9.Parameters("avgcost").Value = dr("avgcost")
                    cmdPLUUpdateIDV9.Parameters("lasttake").Value = dr("lasttake")
                    cmdPLUUpdateIDV9.Parameters("maxdisc").Value = dr("maxdisc")
                    cmdPLUUpdateIDV9.Parameters("loypoints").Value = dr("loypoints")
                    cmdPLUUpdateIDV9.Parameters("compstock").Value = dr("compstock")
                    cmdPLUUpdateIDV9.Parameters("postsale").Value = dr("postsale")
                    cmdPLUUpdateIDV9.Parameters("takeout").Value = dr("takeout")
                    cmdPLUUpdateIDV9.Parameters("nonstock").Value = dr("nonstock")
                    cmdPLUUpdateIDV9.Parameters("custpts").Value = dr("custpts")
                    cmdPLUUpdateIDV9.Parameters("photo").Value = dr("photo")
                    cmdPLUUpdateIDV9.Parameters("remtext1").Value = dr("remtext1")
                    cmdPLUUpdateIDV9.Parameters("remtext2").Value = dr("remtext2")
                    cmdPLUUpdateIDV9.Parameters("loyex").Value = dr("loyex")
                    cmdPLUUpdateIDV9.Parameters("redonrem").Value = dr("redonrem")
                    cmdPLUUpdateIDV9.Parameters("shelf_lab").Value = dr("shelf_lab")
                    cmdPLUUpdateIDV9.Parameters("prod_lab").Value = dr("prod_lab")
                    cmdPLUUpdateIDV9.Parameters("sales_qty").Value = dr("sales_qty")
                    cmdPLUUpdateIDV9.Parameters("casecost").Value = dr("casecost")
                    cmdPLUUpdateIDV9.Parameters("saleslabel").Value = dr("saleslabel")
                    cmdPLUUpdateIDV9.Parameters("labelprn").Value = dr("labelprn")
                    cmdPLUUpdateIDV9.Parameters("cwmgroup").Value = dr("cwmgroup")
                    cmdPLUUpdateIDV9.Parameters("cwmplu").Value = dr("cwmplu")
                    cmdPLUUpdateIDV9.Parameters("nuovqty").Value = dr("nuovqty")
                    cmdPLUUpdateIDV9.Parameters("cuovlabel").Value = dr("tcuovlabel")
                    cmdPLUUpdateIDV9.Parameters("nweight").Value = dr("nweight")
                    cmdPLUUpdateIDV9.Parameters("lweighable").Value = dr("lweighable")
                    cmdPLUUpdateIDV9.Parameters("cgroupid").Value = dr("tgroupid")
                    ' The record was matched here by barcode or item number, not by unique id, yet
                    ' the export's uppercased unique id is still passed, just as in the other two
                    ' writes.
                    cmdPLUUpdateIDV9.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdPLUUpdateIDV9.Parameters("nonorder").Value = dr("nonorder")
                    cmdPLUUpdateIDV9.Parameters("lghost").Value = dr("lghost")
                    cmdPLUUpdateIDV9.Parameters("nghostsell").Value = dr("nghostsell")
                    cmdPLUUpdateIDV9.Parameters("nghostmsel").Value = dr("nghostmsel")
                    cmdPLUUpdateIDV9.Parameters("cmasterplu").Value = dr("cmasterplu")
                    cmdPLUUpdateIDV9.Parameters("lmodifier").Value = dr("lmodifier")
                    cmdPLUUpdateIDV9.Parameters("cdefloc").Value = dr("cdefloc")
                    cmdPLUUpdateIDV9.Parameters("letopup").Value = dr("letopup")
                    cmdPLUUpdateIDV9.Parameters("lrecipe").Value = dr("lrecipe")
                    cmdPLUUpdateIDV9.Parameters("lonfly").Value = dr("lonfly")
                    cmdPLUUpdateIDV9.Parameters("luncexport").Value = dr("luncexport")
                    cmdPLUUpdateIDV9.Parameters("ltracking").Value = dr("ltracking")
                    cmdPLUUpdateIDV9.Parameters("ndcstubs").Value = dr("ndcstubs")
                    cmdPLUUpdateIDV9.Parameters("lrepair").Value = dr("lrepair")
                    cmdPLUUpdateIDV9.Parameters("nrepmargin").Value = dr("nrepmargin")
                    cmdPLUUpdateIDV9.Parameters("ldcmeasure").Value = dr("ldcmeasure")
                    cmdPLUUpdateIDV9.Parameters("nwsfcolour").Value = dr("nwsfcolour")
                    cmdPLUUpdateIDV9.Parameters("nwsbcolour").Value = dr("nwsbcolour")
                    cmdPLUUpdateIDV9.Parameters("lwsexclude").Value = dr("lwsexclude")
                    cmdPLUUpdateIDV9.Parameters("lsageexcl").Value = dr("lsageexcl")
                    cmdPLUUpdateIDV9.Parameters("nwsseq").Value = dr("nwsseq")
                    cmdPLUUpdateIDV9.Parameters("lusepict").Value = dr("lusepict")
                    cmdPLUUpdateIDV9.Parameters("lnontax").Value = dr("lnontax")
                    cmdPLUUpdateIDV9.Parameters("ltrainee").Value = dr("ltrainee")
                    cmdPLUUpdateIDV9.Parameters("lnoreturn").Value = dr("lnoreturn")
                    cmdPLUUpdateIDV9.Parameters("lwsconsol").Value = dr("lwsconsol")
                    cmdPLUUpdateIDV9.Parameters("lascondi").Value = dr("lascondi")
                    cmdPLUUpdateIDV9.Parameters("lusedmm").Value = dr("lusedmm")
                    cmdPLUUpdateIDV9.Parameters("ctheme").Value = dr("ctheme")
                    cmdPLUUpdateIDV9.Parameters("nrcpremote").Value = dr("nrcpremote")
                    cmdPLUUpdateIDV9.Parameters("mrcpinst").Value = dr("mrcpinst")
                    cmdPLUUpdateIDV9.Parameters("lrcpdispla").Value = dr("lrcpdispla")
                    cmdPLUUpdateIDV9.Parameters("lrcpdtrain").Value = dr("lrcpdtrain")
                    cmdPLUUpdateIDV9.Parameters("nthfcolour").Value = dr("nthfcolour")
                    cmdPLUUpdateIDV9.Parameters("lvoucher").Value = dr("lvoucher")
                    cmdPLUUpdateIDV9.Parameters("lvchaccnt").Value = dr("lvchaccnt")
                    cmdPLUUpdateIDV9.Parameters("lvchticket").Value = dr("lvchticket")
                    cmdPLUUpdateIDV9.Parameters("lvchserial").Value = dr("lvchserial")
                    cmdPLUUpdateIDV9.Parameters("lfreqplu").Value = dr("lfreqplu")
                    cmdPLUUpdateIDV9.Parameters("ifrequency").Value = dr("ifrequency")
                    cmdPLUUpdateIDV9.Parameters("ldelivery").Value = dr("ldelivery")
                    cmdPLUUpdateIDV9.Parameters("ilabwareid").Value = dr("ilabwareid")
                    cmdPLUUpdateIDV9.Parameters("lpackage").Value = dr("lpackage")
                    cmdPLUUpdateIDV9.Parameters("nthbcolour").Value = dr("nthbcolour")
                    cmdPLUUpdateIDV9.Parameters("linsurance").Value = dr("linsurance")
                    cmdPLUUpdateIDV9.Parameters("nonorderu").Value = dr("nonorderu")
                    ' Each pass takes a fresh Date.Now, so a write that succeeds after several
                    ' retries carries the time of the pass that succeeded, not the time of the
                    ' first try.
                    cmdPLUUpdateIDV9.Parameters("dtlastedit").Value = Date.Now
                    cmdPLUUpdateIDV9.Parameters("leodprint").Value = dr("leodprint")
                    cmdPLUUpdateIDV9.Parameters("lwghtbcode").Value = dr("lwghtbcode")
                    cmdPLUUpdateIDV9.ExecuteScalar()
                Catch ex As Exception
                    ' Every pass sets each parameter of the command it runs before executing it.
                    ' Any value left in these shared command objects by handlers that ran during
                    ' DoEvents is therefore overwritten before the next attempt.
                    Application.DoEvents()
                    attempt = attempt - 1
                    ' Clearing the id sends the next pass back to the barcode lookup. If that
                    ' lookup now finds nothing, the retry goes on to the insert, still drawing on
                    ' the same remaining attempts.
                    plu_id = 0
                    If attempt > 0 Then Continue Do
                    Write_Log("Failed to update row " + rownum.ToString + " error=" + ex.Message)
                    Return False
                End Try
                ' A successful write always leaves the loop at once, so one call never both
                ' updates and inserts the same record.
                Exit Do
            End If
            ' Reached only when neither lookup gave a positive id.
            Try
                ' The insert builds its key by the same rule, so the key it writes is the one the
                ' barcode lookup searched for, apart from the uppercasing, which is applied only
                ' to the search.
                If Trim("" & dr("Barcode")) = "" Then
                    cmdPLUInsertV9.Parameters("plu").Value = dr("plu_number").ToString
                Else
                    cmdPLUInsertV9.Parameters("plu").Value = Trim(Mid(Encode_String(dr("Barcode"), 14), 1, 14))
                End If
                ' The insert reads every column the updates read, plus stock, so a record must
                ' carry that column too whenever it reaches this path.
                cmdPLUInsertV9.Parameters("desc").Value = dr("alpha")
                cmdPLUInsertV9.Parameters("dept").Value = dr("dept")
                cmdPLUInsertV9.Parameters("supp").Value = dr("supp")
                cmdPLUInsertV9.Parameters("suppcode").Value = dr("supcode")
                cost = Val(dr("cost").ToString)
                cmdPLUInsertV9.Parameters("cost").Value = cost
                cmdPLUInsertV9.Parameters("vatcode").Value = dr("vatcode")
                cmdPLUInsertV9.Parameters("vatrate").Value = dr("pluvatrate")
                ' Only the insert sets a stock parameter; neither update command is given one.
                cmdPLUInsertV9.Parameters("stock").Value = dr("stock")
                cmdPLUInsertV9.Parameters("caseqty").Value = dr("caseqty")
                cmdPLUInsertV9.Parameters("min").Value = dr("min")
                cmdPLUInsertV9.Parameters("max").Value = dr("max")
                cmdPLUInsertV9.Parameters("stop").Value = dr("TOUCHONSTOP")
                cmdPLUInsertV9.Parameters("mixmatch").Value = dr("mixmatch")
                cmdPLUInsertV9.Parameters("pshift1").Value = dr("tshift1")
                cmdPLUInsertV9.Parameters("pshift2").Value = dr("tshift2")
                cmdPLUInsertV9.Parameters("pshift3").Value = dr("tshift3")
                cmdPLUInsertV9.Parameters("pshift4").Value = dr("tshift4")
                cmdPLUInsertV9.Parameters("pshift5").Value = dr("tshift5")
                cmdPLUInsertV9.Parameters("pshift6").Value = dr("tshift6")
                cmdPLUInsertV9.Parameters("followon").Value = dr("followon")
                cmdPLUInsertV9.Parameters("bonus").Value = dr("bonus")
                cmdPLUInsertV9.Parameters("kitchen").Value = dr("kitchen")
                cmdPLUInsertV9.Parameters("opalert").Value = dr("opalert")
                cmdPLUInsertV9.Parameters("prnalert").Value = dr("prnalert")
                cmdPLUInsertV9.Parameters("comment1").Value = dr("comment1")
                cmdPLUInsertV9.Parameters("comment2").Value = dr("comment2")
                cmdPLUInsertV9.Parameters("comment3").Value = dr("comment3")
                cmdPLUInsertV9.Parameters("location").Value = dr("location")
                cmdPLUInsertV9.Parameters("condiment1").Value = dr("tcondiment1")
                cmdPLUInsertV9.Parameters("condiment2").Value = dr("tcondiment2")
                cmdPLUInsertV9.Parameters("condiment3").Value = dr("tcondiment3")
                cmdPLUInsertV9.Parameters("lastsold").Value = dr("lastsold")
                cmdPLUInsertV9.Parameters("lastrece").Value = dr("lastrece")
                cmdPLUInsertV9.Parameters("lastorder").Value = dr("lastorder")
                cmdPLUInsertV9.Parameters("serialmin").Value = dr("serialmin")
                cmdPLUInsertV9.Parameters("serialmax").Value = dr("serialmax")
                cmdPLUInsertV9.Parameters("opcomment").Value = dr("opcomment")
                cmdPLUInsertV9.Parameters("question1").Value = dr("tquestion1")
                cmdPLUInsertV9.Parameters("question2").Value = dr("tquestion2")
                cmdPLUInsertV9.Parameters("question3").Value = dr("tquestion3")
                cmdPLUInsertV9.Parameters("comprece").Value = dr("comprece")
                cmdPLUInsertV9.Parameters("opening").Value = dr("opening")
                cmdPLUInsertV9.Parameters("stockin").Value = dr("stockin")
                cmdPLUInsertV9.Parameters("stockout").Value = dr("stockout")
                cmdPLUInsertV9.Parameters("avgcost").Value = dr("avgcost")
                cmdPLUInsertV9.Parameters("lasttake").Value = dr("lasttake")
                cmdPLUInsertV9.Parameters("maxdisc").Value = dr("maxdisc")
                cmdPLUInsertV9.Parameters("loypoints").Value = dr("loypoints")
                cmdPLUInsertV9.Parameters("compstock").Value = dr("compstock")
                cmdPLUInsertV9.Parameters("postsale").Value = dr("postsale")
                cmdPLUInsertV9.Parameters("takeout").Value = dr("takeout")
                cmdPLUInsertV9.Parameters("nonstock").Value = dr("nonstock")
                cmdPLUInsertV9.Parameters("custpts").Value = dr("custpts")
                cmdPLUInsertV9.Parameters("photo").Value = dr("photo")
                cmdPLUInsertV9.Parameters("remtext1").Value = dr("remtext1")
                cmdPLUInsertV9.Parameters("remtext2").Value = dr("remtext2")
                cmdPLUInsertV9.Parameters("loyex").Value = dr("loyex")
                cmdPLUInsertV9.Parameters("redonrem").Value = dr("redonrem")
                cmdPLUInsertV9.Parameters("shelf_lab").Value = dr("shelf_lab")
                cmdPLUInsertV9.Parameters("prod_lab").Value = dr("prod_lab")
                cmdPLUInsertV9.Parameters("sales_qty").Value = dr("sales_qty")
                cmdPLUInsertV9.Parameters("casecost").Value = dr("casecost")
                cmdPLUInsertV9.Parameters("saleslabel").Value = dr("saleslabel")
                cmdPLUInsertV9.Parameters("labelprn").Value = dr("labelprn")
                cmdPLUInsertV9.Parameters("cwmgroup").Value = dr("cwmgroup")
                cmdPLUInsertV9.Parameters("cwmplu").Value = dr("cwmplu")
                cmdPLUInsertV9.Parameters("nuovqty").Value = dr("nuovqty")
                cmdPLUInsertV9.Parameters("cuovlabel").Value = dr("tcuovlabel")
                cmdPLUInsertV9.Parameters("nweight").Value = dr("nweight")
                cmdPLUInsertV9.Parameters("lweighable").Value = dr("lweighable")
                cmdPLUInsertV9.Parameters("cgroupid").Value = dr("tgroupid")
                cmdPLUInsertV9.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdPLUInsertV9.Parameters("nonorder").Value = dr("nonorder")
                cmdPLUInsertV9.Parameters("lghost").Value = dr("lghost")
                cmdPLUInsertV9.Parameters("nghostsell").Value = dr("nghostsell")
                cmdPLUInsertV9.Parameters("nghostmsel").Value = dr("nghostmsel")
                cmdPLUInsertV9.Parameters("cmasterplu").Value = dr("cmasterplu")
                cmdPLUInsertV9.Parameters("lmodifier").Value = dr("lmodifier")
                cmdPLUInsertV9.Parameters("cdefloc").Value = dr("cdefloc")
                cmdPLUInsertV9.Parameters("letopup").Value = dr("letopup")
                cmdPLUInsertV9.Parameters("lrecipe").Value = dr("lrecipe")
                cmdPLUInsertV9.Parameters("lonfly").Value = dr("lonfly")
                cmdPLUInsertV9.Parameters("luncexport").Value = dr("luncexport")
                cmdPLUInsertV9.Parameters("ltracking").Value = dr("ltracking")
                cmdPLUInsertV9.Parameters("ndcstubs").Value = dr("ndcstubs")
                cmdPLUInsertV9.Parameters("lrepair").Value = dr("lrepair")
                cmdPLUInsertV9.Parameters("nrepmargin").Value = dr("nrepmargin")
                cmdPLUInsertV9.Parameters("ldcmeasure").Value = dr("ldcmeasure")
                cmdPLUInsertV9.Parameters("nwsfcolour").Value = dr("nwsfcolour")
                cmdPLUInsertV9.Parameters("nwsbcolour").Value = dr("nwsbcolour")
                cmdPLUInsertV9.Parameters("lwsexclude").Value = dr("lwsexclude")
                cmdPLUInsertV9.Parameters("lsageexcl").Value = dr("lsageexcl")
                cmdPLUInsertV9.Parameters("nwsseq").Value = dr("nwsseq")
                cmdPLUInsertV9.Parameters("lusepict").Value = dr("lusepict")
                cmdPLUInsertV9.Parameters("lnontax").Value = dr("lnontax")
                cmdPLUInsertV9.Parameters("ltrainee").Value = dr("ltrainee")
                cmdPLUInsertV9.Parameters("lnoreturn").Value = dr("lnoreturn")
                cmdPLUInsertV9.Parameters("lwsconsol").Value = dr("lwsconsol")
                cmdPLUInsertV9.Parameters("lascondi").Value = dr("lascondi")
                cmdPLUInsertV9.Parameters("lusedmm").Value = dr("lusedmm")
                cmdPLUInsertV9.Parameters("ctheme").Value = dr("ctheme")
                cmdPLUInsertV9.Parameters("nrcpremote").Value = dr("nrcpremote")
                cmdPLUInsertV9.Parameters("mrcpinst").Value = dr("mrcpinst")
                cmdPLUInsertV9.Parameters("lrcpdispla").Value = dr("lrcpdispla")
                cmdPLUInsertV9.Parameters("lrcpdtrain").Value = dr("lrcpdtrain")
                cmdPLUInsertV9.Parameters("nthfcolour").Value = dr("nthfcolour")
                cmdPLUInsertV9.Parameters("lvoucher").Value = dr("lvoucher")
                cmdPLUInsertV9.Parameters("lvchaccnt").Value = dr("lvchaccnt")
                cmdPLUInsertV9.Parameters("lvchticket").Value = dr("lvchticket")
                cmdPLUInsertV9.Parameters("lvchserial").Value = dr("lvchserial")
                cmdPLUInsertV9.Parameters("lfreqplu").Value = dr("lfreqplu")
                cmdPLUInsertV9.Parameters("ifrequency").Value = dr("ifrequency")
                cmdPLUInsertV9.Parameters("ldelivery").Value = dr("ldelivery")
                cmdPLUInsertV9.Parameters("ilabwareid").Value = dr("ilabwareid")
                cmdPLUInsertV9.Parameters("lpackage").Value = dr("lpackage")
                cmdPLUInsertV9.Parameters("nthbcolour").Value = dr("nthbcolour")
                cmdPLUInsertV9.Parameters("linsurance").Value = dr("linsurance")
                cmdPLUInsertV9.Parameters("nonorderu").Value = dr("nonorderu")
                ' As in the updates, the edit time is taken at the moment this pass runs.
                cmdPLUInsertV9.Parameters("dtlastedit").Value = Date.Now
                cmdPLUInsertV9.Parameters("leodprint").Value = dr("leodprint")
                cmdPLUInsertV9.Parameters("lwghtbcode").Value = dr("lwghtbcode")
                ' The insert's scalar result is discarded too, so no new id is read back and
                ' plu_id stays 0 for any retry.
                cmdPLUInsertV9.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                attempt = attempt - 1
                ' The failure logged is always from the last path tried. If the twentieth failure
                ' is the insert, it is logged as an insert even when the earlier failures came
                ' from an update.
                If attempt > 0 Then Continue Do
                Write_Log("Failed to insert row " + rownum.ToString + " error=" + ex.Message)
                Return False
            End Try
            ' Leaving here after a successful insert, like leaving after either update, is what
            ' leads to True below.
            Exit Do
        Loop
        ' True is reached only through an Exit Do. Every failure inside the loop either continues
        ' it or returns False, and the While True condition never ends it.
        Return True
    End Function

#End Region

#End Region

End Module
