' Upserts one operator row from a DataRow into a database through prepared OleDb commands held at
' module level, in two variants that differ only in which update and insert commands they use and
' in whether the lwavesoft column is copied. Each call first runs the shared find command with the
' upper-cased id to choose between update and insert. It then copies the row's columns into the
' chosen command's named parameters and executes it. The find is tried once, while the write is
' attempted up to 20 times. Both functions return True after a completed write and False after
' logging a failure, and rownum appears only in log text.
Imports System.Data
Imports System.Management
Imports System.Data.OleDb
Imports BeltarixWatchdog
Imports System.Security.Cryptography

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports PosDataObject


Partial Module Touch

    ''' <summary>
    ''' Fills every parameter of the chosen command from the same-named column of dr, except
    ''' nsalelines, which comes from column nsaleslines. If dr lacks any column read inside a Try,
    ''' the indexer throws there, the write is retried, and the call ends with False after the last
    ''' attempt.
    ''' </summary>
    Public Function Process_Operator_Record(dr As DataRow, rownum As Integer) As Boolean
        Dim rowcount As Integer
        Dim retrycount As Integer
        Dim param As OleDbParameter
        param = cmdOperatorFind.Parameters("operator")
        ' The lookup uses the upper-cased id, while the update and insert below receive dr("id")
        ' in its original casing. A missing id column throws here, outside any Try, straight to
        ' the caller.
        param.Value = UCase(dr("id"))
        ' 20 is the total number of write attempts. Each failure lowers it by one, and the 20th
        ' failure brings it to 0, which ends the retries.
        retrycount = 20
ERR_HANDLE:
        Try
            ' ExecuteScalar returns an Object that is implicitly converted to Integer. Nothing (no
            ' result row) converts to 0 and selects the insert path, while DBNull or a non-numeric
            ' value throws and is handled below as a failed find.
            rowcount = cmdOperatorFind.ExecuteScalar
        Catch ex As Exception
            ' A failed find is not retried and returns False before any write is attempted.
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try
UPDATE_COMMAND:
        ' The retry jumps land here, but rowcount is not recomputed. A retry therefore always
        ' repeats the same branch, update after update or insert after insert, without running the
        ' find again.
        If rowcount > 0 Then
            Try
                ' Parameters are set by name, so the order of these assignments does not matter.
                ' OleDb binds by position, so it is the order in which the parameters were added
                ' to the command that must match the SQL placeholders. Values persist on the
                ' shared command between calls, which is why every one is reassigned on each call.
                cmdOperatorUpdate.Parameters("operator").Value = dr("id")
                cmdOperatorUpdate.Parameters("password").Value = dr("password")
                cmdOperatorUpdate.Parameters("hotcode").Value = dr("hotcode")
                cmdOperatorUpdate.Parameters("active").Value = dr("active")
                cmdOperatorUpdate.Parameters("report").Value = dr("report")
                cmdOperatorUpdate.Parameters("backoffice").Value = dr("backoffice")
                cmdOperatorUpdate.Parameters("training").Value = dr("training")
                cmdOperatorUpdate.Parameters("signon").Value = dr("signon")
                cmdOperatorUpdate.Parameters("cash_drw").Value = dr("cash_drw")
                cmdOperatorUpdate.Parameters("lschanges").Value = dr("lschanges")
                cmdOperatorUpdate.Parameters("msmallowed").Value = dr("msmallowed")
                cmdOperatorUpdate.Parameters("ndefscreen").Value = dr("ndefscreen")
                cmdOperatorUpdate.Parameters("mterminals").Value = dr("mterminals")
                cmdOperatorUpdate.Parameters("ctitle").Value = dr("ctitle")
                cmdOperatorUpdate.Parameters("cqual").Value = dr("cqual")
                cmdOperatorUpdate.Parameters("luncexport").Value = dr("luncexport")
                cmdOperatorUpdate.Parameters("nsaleitems").Value = dr("nsaleitems")
                cmdOperatorUpdate.Parameters("nsaletotal").Value = dr("nsaletotal")
                cmdOperatorUpdate.Parameters("nterminal").Value = dr("nterminal")
                cmdOperatorUpdate.Parameters("cwsempid").Value = dr("cwsempid")
                cmdOperatorUpdate.Parameters("cwsgrpid").Value = dr("cwsgrpid")
                cmdOperatorUpdate.Parameters("mpicture").Value = dr("mpicture")
                cmdOperatorUpdate.Parameters("lcashier").Value = dr("lcashier")
                cmdOperatorUpdate.Parameters("ltrainee").Value = dr("ltrainee")
                cmdOperatorUpdate.Parameters("ldisable").Value = dr("ldisable")
                cmdOperatorUpdate.Parameters("cgroup").Value = dr("cgroup")
                cmdOperatorUpdate.Parameters("cfollowon").Value = dr("cfollowon")
                ' The parameter is named nsalelines but is read from the column nsaleslines, and
                ' renaming either side must keep this pairing.
                cmdOperatorUpdate.Parameters("nsalelines").Value = dr("nsaleslines")
                cmdOperatorUpdate.Parameters("lwavesoft").Value = dr("lwavesoft")
                ' ExecuteScalar serves only to run the statement, and its result is discarded.
                cmdOperatorUpdate.ExecuteScalar()
            Catch ex As Exception
                ' Lets pending application events run between attempts. Nothing else separates the
                ' attempts, so the retries follow each other as fast as the statement fails.
                Application.DoEvents()
                retrycount = retrycount - 1
                If retrycount > 0 Then GoTo UPDATE_COMMAND
                ' Reached on the 20th consecutive failure. Only the last exception's message is
                ' logged.
                Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
        Else
            Try
                cmdOperatorInsert.Parameters("password").Value = dr("password")
                cmdOperatorInsert.Parameters("hotcode").Value = dr("hotcode")
                cmdOperatorInsert.Parameters("active").Value = dr("active")
                cmdOperatorInsert.Parameters("report").Value = dr("report")
                cmdOperatorInsert.Parameters("backoffice").Value = dr("backoffice")
                cmdOperatorInsert.Parameters("training").Value = dr("training")
                cmdOperatorInsert.Parameters("signon").Value = dr("signon")
                cmdOperatorInsert.Parameters("cash_drw").Value = dr("cash_drw")
                cmdOperatorInsert.Parameters("lschanges").Value = dr("lschanges")
                cmdOperatorInsert.Parameters("msmallowed").Value = dr("msmallowed")
                cmdOperatorInsert.Parameters("ndefscreen").Value = dr("ndefscreen")
                cmdOperatorInsert.Parameters("mterminals").Value = dr("mterminals")
                cmdOperatorInsert.Parameters("ctitle").Value = dr("ctitle")
                cmdOperatorInsert.Parameters("cqual").Value = dr("cqual")
                cmdOperatorInsert.Parameters("luncexport").Value = dr("luncexport")
                cmdOperatorInsert.Parameters("nsaleitems").Value = dr("nsaleitems")
                cmdOperatorInsert.Parameters("nsaletotal").Value = dr("nsaletotal")
                cmdOperatorInsert.Parameters("nterminal").Value = dr("nterminal")
                cmdOperatorInsert.Parameters("cwsempid").Value = dr("cwsempid")
                cmdOperatorInsert.Parameters("cwsgrpid").Value = dr("cwsgrpid")
                cmdOperatorInsert.Parameters("mpicture").Value = dr("mpicture")
                cmdOperatorInsert.Parameters("lcashier").Value = dr("lcashier")
                cmdOperatorInsert.Parameters("ltrainee").Value = dr("ltrainee")
                cmdOperatorInsert.Parameters("ldisable").Value = dr("ldisable")
                cmdOperatorInsert.Parameters("cgroup").Value = dr("cgroup")
                cmdOperatorInsert.Parameters("cfollowon").Value = dr("cfollowon")
                cmdOperatorInsert.Parameters("lwavesoft").Value = dr("lwavesoft")
                cmdOperatorInsert.Parameters("nsalelines").Value = dr("nsaleslines")
                ' The operator id is assigned last here, but because assignment is by name, this
                ' does not decide where it binds in the insert statement.
                cmdOperatorInsert.Parameters("operator").Value = dr("id")
                cmdOperatorInsert.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                retrycount = retrycount - 1
                ' Jumping to UPDATE_COMMAND re-tests the unchanged rowcount of 0, so this retries
                ' the insert rather than switching to an update.
                If retrycount > 0 Then GoTo UPDATE_COMMAND
                Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
        End If

        ' Reached only after the chosen write succeeded on one of its attempts.
        Return True
    End Function

    ''' <summary>
    ''' Follows the same find, branch and retry flow as Process_Operator_Record but writes through
    ''' cmdOperatorUpdateV9 and cmdOperatorInsertV9 and never reads lwavesoft, so dr does not need
    ''' that column. Both functions share cmdOperatorFind, whose parameter keeps whatever value the
    ''' most recent call of either one set.
    ''' </summary>
    Public Function Process_Operator_RecordV9(dr As DataRow, rownum As Integer) As Boolean
        Dim rowcount As Integer
        Dim retrycount As Integer
        Dim param As OleDbParameter
        param = cmdOperatorFind.Parameters("operator")
        ' As in the other function, the find compares against the upper-cased id, and a missing id
        ' column throws to the caller here.
        param.Value = UCase(dr("id"))
        retrycount = 20
ERR_HANDLE:
        Try
            ' The same conversion rule applies: no result row gives 0 and leads to insert, and a
            ' DBNull result fails the find.
            rowcount = cmdOperatorFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try
UPDATE_COMMAND:
        If rowcount > 0 Then
            Try
                ' Every value on this shared command is overwritten on each call, so nothing from
                ' a previous row can leak into this update as long as the list covers all of its
                ' parameters.
                cmdOperatorUpdateV9.Parameters("operator").Value = dr("id")
                cmdOperatorUpdateV9.Parameters("password").Value = dr("password")
                cmdOperatorUpdateV9.Parameters("hotcode").Value = dr("hotcode")
                cmdOperatorUpdateV9.Parameters("active").Value = dr("active")
                cmdOperatorUpdateV9.Parameters("report").Value = dr("report")
                cmdOperatorUpdateV9.Parameters("backoffice").Value = dr("backoffice")
                cmdOperatorUpdateV9.Parameters("training").Value = dr("training")
                cmdOperatorUpdateV9.Parameters("signon").Value = dr("signon")
                cmdOperatorUpdateV9.Parameters("cash_drw").Value = dr("cash_drw")
                cmdOperatorUpdateV9.Parameters("lschanges").Value = dr("lschanges")
                cmdOperatorUpdateV9.Parameters("msmallowed").Value = dr("msmallowed")
                cmdOperatorUpdateV9.Parameters("ndefscreen").Value = dr("ndefscreen")
                cmdOperatorUpdateV9.Parameters("mterminals").Value = dr("mterminals")
                cmdOperatorUpdateV9.Parameters("ctitle").Value = dr("ctitle")
                cmdOperatorUpdateV9.Parameters("cqual").Value = dr("cqual")
                cmdOperatorUpdateV9.Parameters("luncexport").Value = dr("luncexport")
                cmdOperatorUpdateV9.Parameters("nsaleitems").Value = dr("nsaleitems")
                cmdOperatorUpdateV9.Parameters("nsaletotal").Value = dr("nsaletotal")
                cmdOperatorUpdateV9.Parameters("nterminal").Value = dr("nterminal")
                cmdOperatorUpdateV9.Parameters("cwsempid").Value = dr("cwsempid")
                cmdOperatorUpdateV9.Parameters("cwsgrpid").Value = dr("cwsgrpid")
                cmdOperatorUpdateV9.Parameters("mpicture").Value = dr("mpicture")
                cmdOperatorUpdateV9.Parameters("lcashier").Value = dr("lcashier")
                cmdOperatorUpdateV9.Parameters("ltrainee").Value = dr("ltrainee")
                cmdOperatorUpdateV9.Parameters("ldisable").Value = dr("ldisable")
                cmdOperatorUpdateV9.Parameters("cgroup").Value = dr("cgroup")
                cmdOperatorUpdateV9.Parameters("cfollowon").Value = dr("cfollowon")
                ' The nsalelines parameter is again fed from the nsaleslines column.
                cmdOperatorUpdateV9.Parameters("nsalelines").Value = dr("nsaleslines")
                cmdOperatorUpdateV9.ExecuteScalar()
            Catch ex As Exception
                ' Lets pending application events run before the next attempt.
                Application.DoEvents()
                retrycount = retrycount - 1
                ' Retries the update while attempts remain. With retrycount starting at 20, the
                ' statement runs at most 20 times before the failure is logged.
                If retrycount > 0 Then GoTo UPDATE_COMMAND
                Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
        Else
            Try
                cmdOperatorInsertV9.Parameters("password").Value = dr("password")
                cmdOperatorInsertV9.Parameters("hotcode").Value = dr("hotcode")
                cmdOperatorInsertV9.Parameters("active").Value = dr("active")
                cmdOperatorInsertV9.Parameters("report").Value = dr("report")
                cmdOperatorInsertV9.Parameters("backoffice").Value = dr("backoffice")
                cmdOperatorInsertV9.Parameters("training").Value = dr("training")
                cmdOperatorInsertV9.Parameters("signon").Value = dr("signon")
                cmdOperatorInsertV9.Parameters("cash_drw").Value = dr("cash_drw")
                cmdOperatorInsertV9.Parameters("lschanges").Value = dr("lschanges")
                cmdOperatorInsertV9.Parameters("msmallowed").Value = dr("msmallowed")
                cmdOperatorInsertV9.Parameters("ndefscreen").Value = dr("ndefscreen")
                cmdOperatorInsertV9.Parameters("mterminals").Value = dr("mterminals")
                cmdOperatorInsertV9.Parameters("ctitle").Value = dr("ctitle")
                cmdOperatorInsertV9.Parameters("cqual").Value = dr("cqual")
                cmdOperatorInsertV9.Parameters("luncexport").Value = dr("luncexport")
                cmdOperatorInsertV9.Parameters("nsaleitems").Value = dr("nsaleitems")
                cmdOperatorInsertV9.Parameters("nsaletotal").Value = dr("nsaletotal")
                cmdOperatorInsertV9.Parameters("nterminal").Value = dr("nterminal")
                cmdOperatorInsertV9.Parameters("cwsempid").Value = dr("cwsempid")
                cmdOperatorInsertV9.Parameters("cwsgrpid").Value = dr("cwsgrpid")
                cmdOperatorInsertV9.Parameters("mpicture").Value = dr("mpicture")
                cmdOperatorInsertV9.Parameters("lcashier").Value = dr("lcashier")
                cmdOperatorInsertV9.Parameters("ltrainee").Value = dr("ltrainee")
                cmdOperatorInsertV9.Parameters("ldisable").Value = dr("ldisable")
                cmdOperatorInsertV9.Parameters("cgroup").Value = dr("cgroup")
                cmdOperatorInsertV9.Parameters("cfollowon").Value = dr("cfollowon")
                cmdOperatorInsertV9.Parameters("nsalelines").Value = dr("nsaleslines")
                ' The assignment order does not affect binding, because the parameter is looked up
                ' by name in the command's collection.
                cmdOperatorInsertV9.Parameters("operator").Value = dr("id")
                cmdOperatorInsertV9.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                retrycount = retrycount - 1
                ' Because rowcount is unchanged, this jump repeats the insert, not an update.
                If retrycount > 0 Then GoTo UPDATE_COMMAND
                Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
        End If

        ' Reached only after the update or insert completed without throwing.
        Return True
    End Function

End Module
