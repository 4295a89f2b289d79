Option Explicit On

Imports System.Data.OleDb
Imports System.Data
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient

Partial Module Touch

#Region "New &Updated Data Functions"
    ''' <summary>
    ''' Stores one incoming customer row in the local database. It matches on cuniqueid first, then
    ''' on id, and updates the first match or inserts a new row. Returns True once a write goes
    ''' through, and False when a lookup fails or every write attempt fails. rownum is used only to
    ''' label log lines.
    ''' </summary>
    Function Process_Customer_Record(dr As DataRow, rownum As Integer) As Boolean
        ' reccount holds the count from whichever find command ran last, and the If after
        ' RetryRecord reads it on every attempt. A positive count from the cuniqueid lookup is
        ' never reset, so retries from the first update stay on that update. The other two
        ' branches leave reccount at 0 or set it to 0, so their retries pass through the id lookup
        ' again.
        Dim reccount As Integer

        ' This line sits outside any Try. A DBNull key cannot be converted for UCase, so the
        ' exception leaves this function instead of producing a False return.
        cmdCustomerFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        'set how many times we will try ...
        Dim trycount As Integer = 20
        ' The single trycount of 20 is shared by all three writes. A retry can move from the id
        ' update to the insert, or from the insert to the id update, and failures on both sides
        ' draw from the same counter. So one row gets at most 20 write attempts in total, not 20
        ' per branch.
        Try
            ' The Object from ExecuteScalar is converted to Integer here. Nothing becomes 0, and
            ' DBNull throws and is handled below. Only a result above zero counts as a match, so a
            ' count of 2 takes the update path just like a count of 1.
            reccount = cmdCustomerFind.ExecuteScalar
        Catch ex As Exception
            ' Lookups are not retried; a failed find returns False at once.
            Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            ' Nothing has been written for this row yet. The command objects are not declared in
            ' this function, so their parameters keep the values the previous call left until each
            ' one is assigned again.
            Return False
        End Try
' Retries jump back here and branch on reccount as it stands, without repeating the cuniqueid
' lookup. Every parameter is assigned again from the same dr on each attempt.
RetryRecord:
        ' Only the first lookup decides this branch. The cuniqueid lookup is not repeated, so a
        ' row that fails here keeps retrying the same update and never falls back to the id update
        ' or the insert.
        If reccount > 0 Then
            ' All assignments and the execute share one Try. A column missing from dr, a parameter
            ' name the command lacks, a conversion error and a database error therefore all count
            ' as one failed attempt and are handled the same way.
            Try
                ' The row matched by cuniqueid also takes the incoming id, so its local id follows
                ' the central record.
                cmdCustomerUpdate.Parameters("id").Value = dr("id")
                ' Values are copied from the DataRow as Object with no conversion here. A DBNull
                ' field goes to the database as a null, and any conversion to the parameter's type
                ' happens only when the command executes.
                cmdCustomerUpdate.Parameters("name").Value = dr("name")
                cmdCustomerUpdate.Parameters("addr1").Value = dr("addr1")
                cmdCustomerUpdate.Parameters("addr2").Value = dr("addr2")
                cmdCustomerUpdate.Parameters("town").Value = dr("town")
                cmdCustomerUpdate.Parameters("county").Value = dr("county")
                cmdCustomerUpdate.Parameters("postcode").Value = dr("postcode")
                ' Parameter names do not always match the incoming column names (tel from
                ' telephone, ccustgrp from CustomerGroupCuniqueid, csalutatio from csalutaio,
                ' cudf2 from cduf2, cphoneare2 from cphonearea2). A name missing on either side
                ' throws inside the Try and uses up an attempt. It fails the same way every time,
                ' so all 20 attempts are spent before the error is logged.
                cmdCustomerUpdate.Parameters("tel").Value = dr("telephone")

                cmdCustomerUpdate.Parameters("stop").Value = dr("stop")
                cmdCustomerUpdate.Parameters("followon").Value = dr("followon")
                cmdCustomerUpdate.Parameters("comments").Value = dr("comments")

                cmdCustomerUpdate.Parameters("fax").Value = dr("fax")
                cmdCustomerUpdate.Parameters("email").Value = dr("email")
                cmdCustomerUpdate.Parameters("poffset").Value = dr("poffset")

                cmdCustomerUpdate.Parameters("ndiscount").Value = dr("ndiscount")
                cmdCustomerUpdate.Parameters("tel2").Value = dr("tel2")
                cmdCustomerUpdate.Parameters("lmailflag").Value = dr("lmailflag")

                ' The three date fields dhisbday, dherbday and dwedding are sent alongside the
                ' separate day, month and year parts further down (chisbdayd to cweddayy). Both
                ' forms come straight from dr, and nothing here checks that they agree.
                cmdCustomerUpdate.Parameters("dhisbday").Value = dr("dhisbday")
                cmdCustomerUpdate.Parameters("dherbday").Value = dr("dherbday")
                cmdCustomerUpdate.Parameters("dwedding").Value = dr("dwedding")

                cmdCustomerUpdate.Parameters("ccustgrp").Value = dr("CustomerGroupCuniqueid")
                cmdCustomerUpdate.Parameters("laccount").Value = dr("laccount")
                cmdCustomerUpdate.Parameters("cmobile").Value = dr("cmobile")

                cmdCustomerUpdate.Parameters("ccensus").Value = dr("ccensus")
                cmdCustomerUpdate.Parameters("caddr3").Value = dr("caddr3")
                cmdCustomerUpdate.Parameters("ccountry").Value = dr("ccountry")

                cmdCustomerUpdate.Parameters("ctitle").Value = dr("ctitle")
                cmdCustomerUpdate.Parameters("cfname").Value = dr("cfname")
                cmdCustomerUpdate.Parameters("cmname").Value = dr("cmname")
                cmdCustomerUpdate.Parameters("clname").Value = dr("clname")
                cmdCustomerUpdate.Parameters("cknownas").Value = dr("cknownas")
                cmdCustomerUpdate.Parameters("csalutatio").Value = dr("csalutaio")
                cmdCustomerUpdate.Parameters("nhisage").Value = dr("nhisage")
                cmdCustomerUpdate.Parameters("nherage").Value = dr("nherage")
                cmdCustomerUpdate.Parameters("cpartner").Value = dr("cpartner")
                cmdCustomerUpdate.Parameters("cpnumber").Value = dr("cpnumber")
                cmdCustomerUpdate.Parameters("cinterests").Value = dr("cinterests")
                cmdCustomerUpdate.Parameters("ccontactby").Value = dr("ccontactby")
                cmdCustomerUpdate.Parameters("cudf1").Value = dr("cudf1")
                cmdCustomerUpdate.Parameters("cudf2").Value = dr("cduf2")
                ' cudf3 reads from cduf3, the same spelling swap as cudf2. The swap is repeated in
                ' the id update and the insert, so renaming the incoming column means changing the
                ' assignment in all three commands.
                cmdCustomerUpdate.Parameters("cudf3").Value = dr("cduf3")
                cmdCustomerUpdate.Parameters("cudfms1").Value = dr("cudfms1")
                cmdCustomerUpdate.Parameters("cphonecty").Value = dr("cphonecty")
                cmdCustomerUpdate.Parameters("cphonearea").Value = dr("cphonearea")
                cmdCustomerUpdate.Parameters("cphonecty2").Value = dr("cphonecty2")
                cmdCustomerUpdate.Parameters("cphoneare2").Value = dr("cphonearea2")
                cmdCustomerUpdate.Parameters("cfaxcty").Value = dr("cfaxcty")
                cmdCustomerUpdate.Parameters("cfaxarea").Value = dr("cfaxarea")
                cmdCustomerUpdate.Parameters("cmobcty").Value = dr("cmobcty")
                cmdCustomerUpdate.Parameters("cmobarea").Value = dr("cmobarea")
                cmdCustomerUpdate.Parameters("cgender").Value = dr("cgender")
                ' dlastedit is taken from the incoming row rather than from the clock, so the
                ' local row records the edit time carried by the incoming record.
                cmdCustomerUpdate.Parameters("dlastedit").Value = dr("dlastedit")
                cmdCustomerUpdate.Parameters("cudfms2").Value = dr("cudfms2")
                cmdCustomerUpdate.Parameters("chisbdayd").Value = dr("chisbdayd")
                cmdCustomerUpdate.Parameters("chisbdaym").Value = dr("chisbdaym")
                cmdCustomerUpdate.Parameters("chisbdayy").Value = dr("chisbdayy")
                cmdCustomerUpdate.Parameters("cherbdayd").Value = dr("cherbdayd")
                cmdCustomerUpdate.Parameters("cherbdaym").Value = dr("cherbdaym")
                cmdCustomerUpdate.Parameters("cherbdayy").Value = dr("cherbdayy")
                cmdCustomerUpdate.Parameters("cweddayd").Value = dr("cweddayd")
                cmdCustomerUpdate.Parameters("cweddaym").Value = dr("cweddaym")
                cmdCustomerUpdate.Parameters("cweddayy").Value = dr("cweddayy")
                cmdCustomerUpdate.Parameters("ltextmsg").Value = dr("ltextmsg")
                cmdCustomerUpdate.Parameters("lemailmsg").Value = dr("lemailmsg")
                cmdCustomerUpdate.Parameters("caddressid").Value = dr("caddressid")
                cmdCustomerUpdate.Parameters("ncreditlmt").Value = dr("ncreditlmt")
                cmdCustomerUpdate.Parameters("ccompany").Value = dr("ccompany")
                cmdCustomerUpdate.Parameters("noverride").Value = dr("noverride")
                cmdCustomerUpdate.Parameters("npaycred").Value = dr("npaycred")
                cmdCustomerUpdate.Parameters("nminpay").Value = dr("nminpay")
                ' The key is passed exactly as it appears in dr, without the UCase that was
                ' applied to the lookup parameter.
                cmdCustomerUpdate.Parameters("cuniqueid").Value = dr("cuniqueid")
                ' Success is judged only by the absence of an exception. The value ExecuteScalar
                ' returns is discarded, and no affected-row count is checked, so a statement that
                ' changes nothing still leads to True.
                cmdCustomerUpdate.ExecuteScalar()
            Catch ex As Exception
                ' Lets the form handle pending messages between attempts. There is no other pause,
                ' so the attempts run back to back.
                Application.DoEvents()
                ' Worked count: the first failure takes trycount from 20 to 19 and jumps back. The
                ' twentieth takes it from 1 to 0, the jump is skipped and the failure is logged.
                ' So twenty executions are tried at most.
                trycount -= 1
                ' GoTo leaves the Catch for the label above the If. The next attempt therefore
                ' starts in a fresh Try and reassigns every parameter before executing again.
                If trycount > 0 Then GoTo RetryRecord
                ' Only the message of the last failed attempt is logged; the errors of the earlier
                ' attempts are discarded.
                Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                ' No transaction or rollback is handled in this function. Returning False simply
                ' stops here, and no other branch is tried for this row.
                Return False
            End Try
        Else
            ' The match by id is tried only when no row has this cuniqueid. As with the unique key
            ' above, a DBNull id throws here outside the Try.
            cmdCustomerFindID.Parameters("id").Value = UCase(dr("id"))
            ' This lookup comes after the label, so it runs again on every retry from the id
            ' update or the insert, unlike the cuniqueid lookup, which runs once per call. If it
            ' fails during a retry, the function still returns False at once and the remaining
            ' attempts go unused.
            Try
                ' As with the first lookup, the result is narrowed to Integer. It replaces
                ' reccount, which decides the branch below and, through it, where any later retry
                ' goes.
                reccount = cmdCustomerFindID.ExecuteScalar
            Catch ex As Exception
                ' The id lookup is not retried either. Its failure ends the call with only the
                ' writes of earlier passes attempted.
                Write_Log("Failed to execute find ID command for row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            ' A positive count selects the update by id. Zero, including a Nothing result
            ' converted to 0, falls through to the insert.
            If reccount > 0 Then
                ' If this write keeps failing, each retry runs the id lookup again, because
                ' reccount is reset in the Catch below. The branch can therefore change between
                ' attempts.
                Try
                    ' This row was matched by id, so it takes the incoming cuniqueid, which links
                    ' it to the central record's unique key from now on.
                    cmdCustomerUpdateID.Parameters("cuniqueid").Value = dr("cuniqueid")
                    ' Apart from cuniqueid set first and id set last, this list takes the same
                    ' parameters from the same columns as the update by cuniqueid, renamed columns
                    ' included. Keep the two lists in step when a field is added or removed, or
                    ' the two update paths will write different sets of columns.
                    cmdCustomerUpdateID.Parameters("name").Value = dr("name")
                    cmdCustomerUpdateID.Parameters("addr1").Value = dr("addr1")
                    cmdCustomerUpdateID.Parameters("addr2").Value = dr("addr2")
                    cmdCustomerUpdateID.Parameters("town").Value = dr("town")
                    cmdCustomerUpdateID.Parameters("county").Value = dr("county")
                    cmdCustomerUpdateID.Parameters("postcode").Value = dr("postcode")
                    cmdCustomerUpdateID.Parameters("tel").Value = dr("telephone")

                    cmdCustomerUpdateID.Parameters("stop").Value = dr("stop")
                    cmdCustomerUpdateID.Parameters("followon").Value = dr("followon")
                    cmdCustomerUpdateID.Parameters("comments").Value = dr("comments")

                    cmdCustomerUpdateID.Parameters("fax").Value = dr("fax")
                    cmdCustomerUpdateID.Parameters("email").Value = dr("email")
                    cmdCustomerUpdateID.Parameters("poffset").Value = dr("poffset")

                    cmdCustomerUpdateID.Parameters("ndiscount").Value = dr("ndiscount")
                    cmdCustomerUpdateID.Parameters("tel2").Value = dr("tel2")
                    cmdCustomerUpdateID.Parameters("lmailflag").Value = dr("lmailflag")

                    cmdCustomerUpdateID.Parameters("dhisbday").Value = dr("dhisbday")
                    cmdCustomerUpdateID.Parameters("dherbday").Value = dr("dherbday")
                    cmdCustomerUpdateID.Parameters("dwedding").Value = dr("dwedding")

                    cmdCustomerUpdateID.Parameters("ccustgrp").Value = dr("CustomerGroupCuniqueid")
                    cmdCustomerUpdateID.Parameters("laccount").Value = dr("laccount")
                    cmdCustomerUpdateID.Parameters("cmobile").Value = dr("cmobile")

                    cmdCustomerUpdateID.Parameters("ccensus").Value = dr("ccensus")
                    cmdCustomerUpdateID.Parameters("caddr3").Value = dr("caddr3")
                    cmdCustomerUpdateID.Parameters("ccountry").Value = dr("ccountry")

                    cmdCustomerUpdateID.Parameters("ctitle").Value = dr("ctitle")
                    cmdCustomerUpdateID.Parameters("cfname").Value = dr("cfname")
                    cmdCustomerUpdateID.Parameters("cmname").Value = dr("cmname")
                    cmdCustomerUpdateID.Parameters("clname").Value = dr("clname")
                    cmdCustomerUpdateID.Parameters("cknownas").Value = dr("cknownas")
                    cmdCustomerUpdateID.Parameters("csalutatio").Value = dr("csalutaio")
                    cmdCustomerUpdateID.Parameters("nhisage").Value = dr("nhisage")
                    cmdCustomerUpdateID.Parameters("nherage").Value = dr("nherage")
                    cmdCustomerUpdateID.Parameters("cpartner").Value = dr("cpartner")
                    cmdCustomerUpdateID.Parameters("cpnumber").Value = dr("cpnumber")
                    cmdCustomerUpdateID.Parameters("cinterests").Value = dr("cinterests")
                    cmdCustomerUpdateID.Parameters("ccontactby").Value = dr("ccontactby")
                    cmdCustomerUpdateID.Parameters("cudf1").Value = dr("cudf1")
                    cmdCustomerUpdateID.Parameters("cudf2").Value = dr("cduf2")
                    cmdCustomerUpdateID.Parameters("cudf3").Value = dr("cduf3")
                    cmdCustomerUpdateID.Parameters("cudfms1").Value = dr("cudfms1")
                    cmdCustomerUpdateID.Parameters("cphonecty").Value = dr("cphonecty")
                    cmdCustomerUpdateID.Parameters("cphonearea").Value = dr("cphonearea")
                    cmdCustomerUpdateID.Parameters("cphonecty2").Value = dr("cphonecty2")
                    cmdCustomerUpdateID.Parameters("cphoneare2").Value = dr("cphonearea2")
                    cmdCustomerUpdateID.Parameters("cfaxcty").Value = dr("cfaxcty")
                    cmdCustomerUpdateID.Parameters("cfaxarea").Value = dr("cfaxarea")
                    cmdCustomerUpdateID.Parameters("cmobcty").Value = dr("cmobcty")
                    cmdCustomerUpdateID.Parameters("cmobarea").Value = dr("cmobarea")
                    cmdCustomerUpdateID.Parameters("cgender").Value = dr("cgender")
                    cmdCustomerUpdateID.Parameters("dlastedit").Value = dr("dlastedit")
                    cmdCustomerUpdateID.Parameters("cudfms2").Value = dr("cudfms2")
                    cmdCustomerUpdateID.Parameters("chisbdayd").Value = dr("chisbdayd")
                    cmdCustomerUpdateID.Parameters("chisbdaym").Value = dr("chisbdaym")
                    cmdCustomerUpdateID.Parameters("chisbdayy").Value = dr("chisbdayy")
                    cmdCustomerUpdateID.Parameters("cherbdayd").Value = dr("cherbdayd")
                    cmdCustomerUpdateID.Parameters("cherbdaym").Value = dr("cherbdaym")
                    cmdCustomerUpdateID.Parameters("cherbdayy").Value = dr("cherbdayy")
                    cmdCustomerUpdateID.Parameters("cweddayd").Value = dr("cweddayd")
                    cmdCustomerUpdateID.Parameters("cweddaym").Value = dr("cweddaym")
                    cmdCustomerUpdateID.Parameters("cweddayy").Value = dr("cweddayy")
                    cmdCustomerUpdateID.Parameters("ltextmsg").Value = dr("ltextmsg")
                    cmdCustomerUpdateID.Parameters("lemailmsg").Value = dr("lemailmsg")
                    cmdCustomerUpdateID.Parameters("caddressid").Value = dr("caddressid")
                    cmdCustomerUpdateID.Parameters("ncreditlmt").Value = dr("ncreditlmt")
                    cmdCustomerUpdateID.Parameters("ccompany").Value = dr("ccompany")
                    cmdCustomerUpdateID.Parameters("noverride").Value = dr("noverride")
                    cmdCustomerUpdateID.Parameters("npaycred").Value = dr("npaycred")
                    cmdCustomerUpdateID.Parameters("nminpay").Value = dr("nminpay")
                    ' The order of these assignments does not matter to the execute, because each
                    ' value goes to the parameter found by its name.
                    cmdCustomerUpdateID.Parameters("id").Value = dr("id")
                    cmdCustomerUpdateID.ExecuteScalar()
                Catch ex As Exception
                    ' Other event handlers can run here, before the retry starts.
                    Application.DoEvents()
                    ' This decrements the same counter the insert branch uses. If the retry falls
                    ' through to an insert, the attempts already spent here still count.
                    trycount -= 1
                    ' Resetting reccount to 0 sends the retry down the Else again, so the id
                    ' lookup runs before the next attempt. Without it, the positive count from the
                    ' id lookup would still be in reccount and the retry would take the cuniqueid
                    ' update instead. Trace: the id lookup returns 1, the update fails, reccount
                    ' becomes 0 and control jumps back. 0 > 0 is false, so the id lookup runs and
                    ' returns 1 again, and the id update is retried; if the lookup returns 0 this
                    ' time, the insert runs.
                    reccount = 0
                    If trycount > 0 Then GoTo RetryRecord
                    ' This message is word for word the same as the cuniqueid update failure, so
                    ' the log alone does not show which update failed.
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            Else
                ' Neither key matched any local row, so a new row is created from the full
                ' incoming record.
                Try
                    ' The insert list is the longest of the three. Besides every field the two
                    ' updates send, it sends the extra values listed below. It takes both id and
                    ' cuniqueid from dr, so the new row carries both keys of the incoming record.
                    cmdCustomerInsert.Parameters("id").Value = dr("id")
                    cmdCustomerInsert.Parameters("name").Value = dr("name")
                    cmdCustomerInsert.Parameters("addr1").Value = dr("addr1")
                    cmdCustomerInsert.Parameters("addr2").Value = dr("addr2")
                    cmdCustomerInsert.Parameters("town").Value = dr("town")
                    cmdCustomerInsert.Parameters("county").Value = dr("county")
                    cmdCustomerInsert.Parameters("postcode").Value = dr("postcode")
                    cmdCustomerInsert.Parameters("tel").Value = dr("telephone")

                    ' Only the insert sends first and expiry dates, sales totals, loyalty points,
                    ' daily point counters, payment figures, money held and flags such as
                    ' lexported and lnewcust. The update commands are given none of these values,
                    ' so a later update of the same customer does not pass them on.
                    cmdCustomerInsert.Parameters("firstdate").Value = dr("firstdate")
                    cmdCustomerInsert.Parameters("expirydate").Value = dr("expirydate")
                    cmdCustomerInsert.Parameters("lastsale").Value = dr("lastsale")
                    cmdCustomerInsert.Parameters("salesvalue").Value = dr("salesvalue")
                    cmdCustomerInsert.Parameters("salescount").Value = dr("salescount")
                    cmdCustomerInsert.Parameters("stop").Value = dr("stop")
                    cmdCustomerInsert.Parameters("followon").Value = dr("followon")
                    cmdCustomerInsert.Parameters("comments").Value = dr("comments")

                    cmdCustomerInsert.Parameters("loypoints").Value = dr("loypoints")
                    cmdCustomerInsert.Parameters("pointstod").Value = dr("pointstod")
                    cmdCustomerInsert.Parameters("redeemtod").Value = dr("redeemtod")
                    cmdCustomerInsert.Parameters("redeemval").Value = dr("redeemval")
                    cmdCustomerInsert.Parameters("fax").Value = dr("fax")
                    cmdCustomerInsert.Parameters("email").Value = dr("email")
                    ' The fourteen parameters from sunpts to sattod are copied one to one under
                    ' the same names, in pairs.
                    cmdCustomerInsert.Parameters("sunpts").Value = dr("sunpts")
                    cmdCustomerInsert.Parameters("suntod").Value = dr("suntod")
                    cmdCustomerInsert.Parameters("monpts").Value = dr("monpts")
                    cmdCustomerInsert.Parameters("montod").Value = dr("montod")
                    cmdCustomerInsert.Parameters("tuepts").Value = dr("tuepts")
                    cmdCustomerInsert.Parameters("tuetod").Value = dr("tuetod")
                    cmdCustomerInsert.Parameters("wedpts").Value = dr("wedpts")
                    cmdCustomerInsert.Parameters("wedtod").Value = dr("wedtod")
                    cmdCustomerInsert.Parameters("thrpts").Value = dr("thrpts")
                    cmdCustomerInsert.Parameters("thrtod").Value = dr("thrtod")
                    cmdCustomerInsert.Parameters("fripts").Value = dr("fripts")
                    cmdCustomerInsert.Parameters("fritod").Value = dr("fritod")
                    cmdCustomerInsert.Parameters("satpts").Value = dr("satpts")
                    cmdCustomerInsert.Parameters("sattod").Value = dr("sattod")
                    ' photo and card_info are passed through as whatever Object dr holds for them,
                    ' with no conversion or size check here.
                    cmdCustomerInsert.Parameters("photo").Value = dr("photo")
                    cmdCustomerInsert.Parameters("weekmax").Value = dr("weekmax")
                    cmdCustomerInsert.Parameters("poffset").Value = dr("poffset")
                    cmdCustomerInsert.Parameters("card_info").Value = dr("card_info")
                    cmdCustomerInsert.Parameters("ndiscount").Value = dr("ndiscount")
                    cmdCustomerInsert.Parameters("tel2").Value = dr("tel2")
                    cmdCustomerInsert.Parameters("lmailflag").Value = dr("lmailflag")

                    cmdCustomerInsert.Parameters("dhisbday").Value = dr("dhisbday")
                    cmdCustomerInsert.Parameters("dherbday").Value = dr("dherbday")
                    cmdCustomerInsert.Parameters("dwedding").Value = dr("dwedding")

                    cmdCustomerInsert.Parameters("ccustgrp").Value = dr("CustomerGroupCuniqueid")
                    cmdCustomerInsert.Parameters("lexported").Value = dr("lexported")
                    cmdCustomerInsert.Parameters("lnewcust").Value = dr("lnewcust")
                    cmdCustomerInsert.Parameters("laccount").Value = dr("laccount")
                    cmdCustomerInsert.Parameters("dsignedin").Value = dr("dsignedin")
                    cmdCustomerInsert.Parameters("luncexport").Value = dr("luncexport")
                    cmdCustomerInsert.Parameters("cmobile").Value = dr("cmobile")

                    cmdCustomerInsert.Parameters("ccensus").Value = dr("ccensus")
                    cmdCustomerInsert.Parameters("caddr3").Value = dr("caddr3")
                    cmdCustomerInsert.Parameters("ccountry").Value = dr("ccountry")
                    ' cstatepc, like dsignedin, luncexport, cfinger, dhisref, dherref, cudf4,
                    ' nagerange and ngender, is another value only the insert sends.
                    cmdCustomerInsert.Parameters("cstatepc").Value = dr("cstatepc")

                    cmdCustomerInsert.Parameters("ctitle").Value = dr("ctitle")
                    cmdCustomerInsert.Parameters("cfname").Value = dr("cfname")
                    cmdCustomerInsert.Parameters("cmname").Value = dr("cmname")
                    cmdCustomerInsert.Parameters("clname").Value = dr("clname")
                    cmdCustomerInsert.Parameters("cknownas").Value = dr("cknownas")
                    cmdCustomerInsert.Parameters("csalutatio").Value = dr("csalutaio")
                    cmdCustomerInsert.Parameters("nhisage").Value = dr("nhisage")
                    cmdCustomerInsert.Parameters("nherage").Value = dr("nherage")
                    cmdCustomerInsert.Parameters("cpartner").Value = dr("cpartner")
                    cmdCustomerInsert.Parameters("cpnumber").Value = dr("cpnumber")
                    cmdCustomerInsert.Parameters("cinterests").Value = dr("cinterests")
                    cmdCustomerInsert.Parameters("ccontactby").Value = dr("ccontactby")
                    cmdCustomerInsert.Parameters("cudf1").Value = dr("cudf1")
                    cmdCustomerInsert.Parameters("cudf2").Value = dr("cduf2")
                    cmdCustomerInsert.Parameters("cudf3").Value = dr("cduf3")
                    cmdCustomerInsert.Parameters("cudfms1").Value = dr("cudfms1")
                    cmdCustomerInsert.Parameters("cphonecty").Value = dr("cphonecty")
                    cmdCustomerInsert.Parameters("cphonearea").Value = dr("cphonearea")
                    cmdCustomerInsert.Parameters("cphonecty2").Value = dr("cphonecty2")
                    cmdCustomerInsert.Parameters("cphoneare2").Value = dr("cphonearea2")
                    cmdCustomerInsert.Parameters("cfaxcty").Value = dr("cfaxcty")
                    cmdCustomerInsert.Parameters("cfaxarea").Value = dr("cfaxarea")
                    cmdCustomerInsert.Parameters("cmobcty").Value = dr("cmobcty")
                    cmdCustomerInsert.Parameters("cmobarea").Value = dr("cmobarea")
                    cmdCustomerInsert.Parameters("cgender").Value = dr("cgender")
                    cmdCustomerInsert.Parameters("cfinger").Value = dr("cfinger")

                    cmdCustomerInsert.Parameters("dhisref").Value = dr("dhisref")
                    cmdCustomerInsert.Parameters("dherref").Value = dr("dherref")

                    cmdCustomerInsert.Parameters("dlastedit").Value = dr("dlastedit")
                    ' lexempt reads from lexmpt. This renamed column is used only in the insert,
                    ' so a name mismatch here fails only rows that match neither key, after all 20
                    ' attempts. Rows that take either update never read it.
                    cmdCustomerInsert.Parameters("lexempt").Value = dr("lexmpt")

                    cmdCustomerInsert.Parameters("cudf4").Value = dr("cudf4")
                    cmdCustomerInsert.Parameters("cudfms2").Value = dr("cudfms2")
                    cmdCustomerInsert.Parameters("nmoneyheld").Value = dr("nmoneyheld")
                    cmdCustomerInsert.Parameters("chisbdayd").Value = dr("chisbdayd")
                    cmdCustomerInsert.Parameters("chisbdaym").Value = dr("chisbdaym")
                    cmdCustomerInsert.Parameters("chisbdayy").Value = dr("chisbdayy")
                    cmdCustomerInsert.Parameters("cherbdayd").Value = dr("cherbdayd")
                    cmdCustomerInsert.Parameters("cherbdaym").Value = dr("cherbdaym")
                    cmdCustomerInsert.Parameters("cherbdayy").Value = dr("cherbdayy")
                    cmdCustomerInsert.Parameters("cweddayd").Value = dr("cweddayd")
                    cmdCustomerInsert.Parameters("cweddaym").Value = dr("cweddaym")
                    cmdCustomerInsert.Parameters("cweddayy").Value = dr("cweddayy")
                    cmdCustomerInsert.Parameters("ltextmsg").Value = dr("ltextmsg")
                    cmdCustomerInsert.Parameters("nagerange").Value = dr("nagerange")
                    cmdCustomerInsert.Parameters("ngender").Value = dr("ngender")
                    cmdCustomerInsert.Parameters("lemailmsg").Value = dr("lemailmsg")
                    cmdCustomerInsert.Parameters("caddressid").Value = dr("caddressid")
                    cmdCustomerInsert.Parameters("ncreditlmt").Value = dr("ncreditlmt")
                    cmdCustomerInsert.Parameters("ccompany").Value = dr("ccompany")
                    cmdCustomerInsert.Parameters("cuniqueid").Value = dr("cuniqueid")
                    cmdCustomerInsert.Parameters("linscomp").Value = dr("linscomp")
                    cmdCustomerInsert.Parameters("lnodelnote").Value = dr("lnodelnote")
                    cmdCustomerInsert.Parameters("npaycount").Value = dr("npaycount")
                    cmdCustomerInsert.Parameters("npayvalue").Value = dr("npayvalue")
                    cmdCustomerInsert.Parameters("dlastpay").Value = dr("dlastpay")
                    cmdCustomerInsert.Parameters("noverride").Value = dr("noverride")
                    cmdCustomerInsert.Parameters("npaycred").Value = dr("npaycred")
                    cmdCustomerInsert.Parameters("nminpay").Value = dr("nminpay")
                    cmdCustomerInsert.Parameters("lvoucher").Value = dr("lvoucher")
                    cmdCustomerInsert.Parameters("lemailstmt").Value = dr("lemailstmt")
                    cmdCustomerInsert.Parameters("cdelpluid").Value = dr("cdelpluid")
                    cmdCustomerInsert.Parameters("nstatus").Value = dr("nstatus")
                    ' This is the last value assigned. Nothing is computed locally, so each column
                    ' receives exactly what the incoming row carried.
                    cmdCustomerInsert.Parameters("ndailychge").Value = dr("ndailychge")

                    ' On success, control leaves both Ifs and reaches Return True.
                    cmdCustomerInsert.ExecuteScalar()
                Catch ex As Exception
                    ' Other event handlers can run here, between a failed insert and the next id
                    ' lookup.
                    Application.DoEvents()
                    ' The counter is shared with the id update, so a row that alternates between
                    ' inserting and updating still stops after 20 failures in total.
                    trycount -= 1
                    ' reccount is still 0 here, so the retry runs the id lookup again. If a row
                    ' with this id exists by then, the next attempt updates it instead of
                    ' inserting a second time.
                    If trycount > 0 Then GoTo RetryRecord
                    ' Only the last insert error is logged; earlier errors, which may have
                    ' differed, are dropped.
                    Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            End If
        End If
        ' Reached only after one of the three writes has completed without an exception.
        Return True
    End Function
#End Region
End Module
