' Creates parameterised OLE DB commands that copy button layout rows into the `button` table, and
' builds matching commands for the `chargesheetbuttons` table. Init_Button_commands and
' Init_Charge_Commands each create their commands once against the shared m_conn, so the
' connection must be assigned first. Init_Button_commands must also run before
' Process_Button_Record uses the button commands. Process_Button_Record counts rows with the same
' button and page number, copies every column value from one DataRow into the update or insert
' command, and runs it, retrying after exceptions. OLE DB placeholders are positional, so each
' parameter collection is added in the same order as the ? marks in its SQL.
Imports System.Data.OleDb

Partial Module Touch
    ''' <summary>
    ''' Shared connection handed to every command at construction, so the commands keep whatever
    ''' connection object m_conn held when the Init routine ran; assigning a new connection later
    ''' does not reach the existing commands.
    ''' </summary>
    Public m_conn As OleDbConnection
    ''' <summary>
    ''' Commands live at module level and are reused for every row, so parameter values set by one
    ''' call stay in them until the next call overwrites them.
    ''' </summary>
    Dim cmdButtonFind, cmdButtonInsert, cmdButtonUpdate, cmdButtonDelete As OleDbCommand
    ''' <summary>
    ''' Builds the four `button` commands with their parameter collections; it runs no SQL itself,
    ''' so it can be called before the connection is opened.
    ''' </summary>
    Private Sub Init_Button_commands()

        ' Has no WHERE clause and no parameters, so running it removes every row in `button`.
        cmdButtonDelete = New OleDbCommand("DELETE FROM `button`", m_conn)


        ' Returns how many rows already hold this button and page pair; Process_Button_Record
        ' reads a result above 0 as "exists" and chooses update, and 0 as insert.
        cmdButtonFind = New OleDbCommand("SELECT COUNT(*) FROM `button` WHERE `nbuttonno`=? AND `npageno`=?", m_conn)
        ' Added by name in the same order as the two ? marks: button number first, page number
        ' second.
        cmdButtonFind.Parameters.Add("nbuttonno", OleDbType.Numeric, 0)
        cmdButtonFind.Parameters.Add("npageno", OleDbType.Numeric, 0)


        ' The WHERE pair comes after all 22 SET columns, so its two parameters must be the last
        ' ones added below; moving any Add line would bind values to the wrong columns because OLE
        ' DB ignores the names when matching ? marks.
        cmdButtonUpdate = New OleDbCommand("UPDATE `button` SET `info`=?, `forecolour`=?, `backcolour`=?, `line1`=?, `line2`=?, `line3`=?, `font`=?, `size`=?, `bold`=?, `italic`=?, `height`=?, `width`=?, `visible`=?, `photo`=?, `password`=?, `nbuttonw`=?, `nbuttonh`=?, `mterminals`=?, `lactive`=?, `dupdated`=?, `ctheme`=?, `ntype`=? WHERE `nbuttonno`=? AND `npageno`=?", m_conn)
        ' The constructor arguments are name, type, size 0, input direction, precision, scale,
        ' source column, row version, nullable flag and value; text columns pass precision 0
        ' because precision only matters for numeric types.
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("info", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "info", DataRowVersion.Current, False, Nothing))
        ' Precision 8 with scale 0 declares a whole number of up to eight digits, so a colour
        ' value such as 16777215 fits while a nine-digit value exceeds the declared precision.
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("forecolour", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "forecolour", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("backcolour", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "backcolour", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("line1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "line1", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("line2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "line2", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("line3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "line3", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("font", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "font", DataRowVersion.Current, False, Nothing))
        ' Precision 4 with scale 0 declares whole numbers up to 9999 for size, height and width
        ' alike.
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("size", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "size", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("bold", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "bold", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("italic", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "italic", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("height", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "height", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("width", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "width", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("visible", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "visible", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("photo", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "photo", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("password", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "password", DataRowVersion.Current, False, Nothing))
        ' Precision 2 declares at most two digits, so a button width or height count of 99 is the
        ' largest declared value.
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("nbuttonw", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "nbuttonw", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("nbuttonh", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "nbuttonh", DataRowVersion.Current, False, Nothing))
        ' LongVarChar rather than Char, so this column is bound as long text instead of a fixed
        ' character field.
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("mterminals", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mterminals", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("lactive", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lactive", DataRowVersion.Current, False, Nothing))
        ' DBTimeStamp binds a date together with its time of day, so the row's full timestamp
        ' reaches the update.
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("dupdated", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dupdated", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("ctheme", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctheme", DataRowVersion.Current, False, Nothing))
        ' Precision 1 limits the declared type value to a single digit, 0 through 9.
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("ntype", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "ntype", DataRowVersion.Current, False, Nothing))
        ' Key parameters for the WHERE clause; precision 3 declares button and page numbers up to
        ' 999.
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("nbuttonno", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nbuttonno", DataRowVersion.Current, False, Nothing))
        cmdButtonUpdate.Parameters.Add(New OleDbParameter("npageno", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "npageno", DataRowVersion.Current, False, Nothing))


        ' Unlike the update, the column list places nbuttonno and npageno after password, so their
        ' parameters sit in the middle of the collection below, not at the end.
        cmdButtonInsert = New OleDbCommand("INSERT INTO `button` (`info`, `forecolour`, `backcolour`, `line1`, `line2`, `line3`, `font`, `size`, `bold`, `italic`, `height`, `width`, `visible`, `photo`, `password`, `nbuttonno`, `npageno`, `nbuttonw`, `nbuttonh`, `mterminals`, `lactive`, `dupdated`, `ctheme`, `ntype`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        cmdButtonInsert.Parameters.Add(New OleDbParameter("info", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "info", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("forecolour", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "forecolour", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("backcolour", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "backcolour", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("line1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "line1", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("line2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "line2", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("line3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "line3", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("font", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "font", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("size", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "size", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("bold", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "bold", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("italic", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "italic", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("height", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "height", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("width", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "width", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("visible", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "visible", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("photo", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "photo", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("password", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "password", DataRowVersion.Current, False, Nothing))
        ' Positioned 16th and 17th to match the INSERT column list, not the UPDATE order.
        cmdButtonInsert.Parameters.Add(New OleDbParameter("nbuttonno", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nbuttonno", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("npageno", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "npageno", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("nbuttonw", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "nbuttonw", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("nbuttonh", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "nbuttonh", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("mterminals", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mterminals", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("lactive", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lactive", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("dupdated", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dupdated", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("ctheme", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctheme", DataRowVersion.Current, False, Nothing))
        cmdButtonInsert.Parameters.Add(New OleDbParameter("ntype", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "ntype", DataRowVersion.Current, False, Nothing))

    End Sub

    ''' <summary>
    ''' Writes one Touch_Button row, matched on the pair of button number and page number: update
    ''' when found, else insert. Each write is tried up to 20 times. Returns False after logging a
    ''' failed find or write.
    ''' </summary>
    Public Function Process_Button_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        ' Receives the COUNT(*) result through implicit conversion from the Object that
        ' ExecuteScalar returns.
        Dim cnt As Integer
        ' Shared by both branches: each failed write lowers it by one, and when it reaches 0 the
        ' method logs and gives up, so at most 20 attempts run in total.
        Dim retries As Integer = 20

        ' The find is keyed on the same two columns the UPDATE uses in its WHERE clause, so a
        ' count above 0 means the update will match a row.
        cmdButtonFind.Parameters("nbuttonno").Value = dr("nbuttonno")
        cmdButtonFind.Parameters("npageno").Value = dr("npageno")
        Try
            ' Runs once per call; the chosen branch is not revisited even if another writer adds
            ' or removes the row during the retries.
            cnt = cmdButtonFind.ExecuteScalar()
        Catch ex As Exception
            ' A failed find returns before any write is attempted, so no row is changed and no
            ' retry happens.
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try

        ' Loops only to repeat a failed write; a successful write falls through to Exit Do, and
        ' exhausted retries leave by Return False.
        Do
            ' With cnt = 1 for an existing row this branch updates; with cnt = 0 it inserts.
            ' Duplicate pairs giving cnt = 2 still update, and the UPDATE then changes every
            ' matching row.
            If cnt > 0 Then
                Try
                    ' Concatenating with an empty string turns DBNull into an empty string in
                    ' Visual Basic, so text columns are never sent as null; non-text columns below
                    ' are passed as-is and keep DBNull.
                    cmdButtonUpdate.Parameters("info").Value = "" & dr("info")
                    cmdButtonUpdate.Parameters("forecolour").Value = dr("forecolour")
                    cmdButtonUpdate.Parameters("backcolour").Value = dr("backcolour")
                    cmdButtonUpdate.Parameters("line1").Value = "" & dr("line1")
                    cmdButtonUpdate.Parameters("line2").Value = "" & dr("line2")
                    cmdButtonUpdate.Parameters("line3").Value = "" & dr("line3")
                    cmdButtonUpdate.Parameters("font").Value = "" & dr("font")
                    cmdButtonUpdate.Parameters("size").Value = dr("size")
                    cmdButtonUpdate.Parameters("bold").Value = dr("bold")
                    cmdButtonUpdate.Parameters("italic").Value = dr("italic")
                    cmdButtonUpdate.Parameters("height").Value = dr("height")
                    cmdButtonUpdate.Parameters("width").Value = dr("width")
                    cmdButtonUpdate.Parameters("visible").Value = dr("visible")
                    cmdButtonUpdate.Parameters("photo").Value = "" & dr("photo")
                    cmdButtonUpdate.Parameters("password").Value = "" & dr("password")
                    cmdButtonUpdate.Parameters("nbuttonw").Value = dr("nbuttonw")
                    cmdButtonUpdate.Parameters("nbuttonh").Value = dr("nbuttonh")
                    cmdButtonUpdate.Parameters("mterminals").Value = "" & dr("mterminals")
                    cmdButtonUpdate.Parameters("lactive").Value = dr("lactive")
                    cmdButtonUpdate.Parameters("dupdated").Value = dr("dupdated")
                    cmdButtonUpdate.Parameters("ctheme").Value = "" & dr("ctheme")
                    cmdButtonUpdate.Parameters("ntype").Value = dr("ntype")
                    ' The key values are rebound on every attempt, together with all other values,
                    ' because the whole block re-executes after Continue Do.
                    cmdButtonUpdate.Parameters("nbuttonno").Value = dr("nbuttonno")
                    cmdButtonUpdate.Parameters("npageno").Value = dr("npageno")
                    ' ExecuteScalar is used only to run the statement; its return value is
                    ' discarded and the affected row count is not checked.
                    cmdButtonUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' Pumps pending window messages so the interface keeps responding between
                    ' attempts; there is no pause, so the next attempt follows straight away.
                    Application.DoEvents()
                    retries -= 1
                    ' Trace: the first failure leaves 19 and loops; the 20th failure leaves 0,
                    ' which is not above 0, so the error is logged and False is returned.
                    If retries > 0 Then Continue Do
                    ' Only the exception from the last attempt is logged; the earlier 19 messages
                    ' are dropped.
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            Else
                Try
                    ' Same conversions as the update branch, but bound to the insert command,
                    ' whose parameter order differs.
                    cmdButtonInsert.Parameters("info").Value = "" & dr("info")
                    cmdButtonInsert.Parameters("forecolour").Value = dr("forecolour")
                    cmdButtonInsert.Parameters("backcolour").Value = dr("backcolour")
                    cmdButtonInsert.Parameters("line1").Value = "" & dr("line1")
                    cmdButtonInsert.Parameters("line2").Value = "" & dr("line2")
                    cmdButtonInsert.Parameters("line3").Value = "" & dr("line3")
                    cmdButtonInsert.Parameters("font").Value = "" & dr("font")
                    cmdButtonInsert.Parameters("size").Value = dr("size")
                    cmdButtonInsert.Parameters("bold").Value = dr("bold")
                    cmdButtonInsert.Parameters("italic").Value = dr("italic")
                    cmdButtonInsert.Parameters("height").Value = dr("height")
                    cmdButtonInsert.Parameters("width").Value = dr("width")
                    cmdButtonInsert.Parameters("visible").Value = dr("visible")
                    cmdButtonInsert.Parameters("photo").Value = "" & dr("photo")
                    cmdButtonInsert.Parameters("password").Value = "" & dr("password")
                    ' Set here in insert order; the names ensure each value reaches its own
                    ' parameter even though the positions differ from the update.
                    cmdButtonInsert.Parameters("nbuttonno").Value = dr("nbuttonno")
                    cmdButtonInsert.Parameters("npageno").Value = dr("npageno")
                    cmdButtonInsert.Parameters("nbuttonw").Value = dr("nbuttonw")
                    cmdButtonInsert.Parameters("nbuttonh").Value = dr("nbuttonh")
                    cmdButtonInsert.Parameters("mterminals").Value = "" & dr("mterminals")
                    cmdButtonInsert.Parameters("lactive").Value = dr("lactive")
                    cmdButtonInsert.Parameters("dupdated").Value = dr("dupdated")
                    cmdButtonInsert.Parameters("ctheme").Value = "" & dr("ctheme")
                    cmdButtonInsert.Parameters("ntype").Value = dr("ntype")
                    ' A failure such as a duplicate-key error repeats the same insert, since the
                    ' find is not rerun before the next attempt.
                    cmdButtonInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    ' Same countdown as the update branch, sharing one counter, so at most 20
                    ' insert attempts run before logging.
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            End If
            ' Reached only after a write runs without an exception, ending the loop so the row is
            ' written once.
            Exit Do
        Loop
        ' True means the find succeeded and one write ran without an exception.
        Return True
    End Function
    ''' <summary>
    ''' Module-level like the button commands, so they are shared across calls and keep their last
    ''' parameter values between uses.
    ''' </summary>
    Dim cmdChargeFind, cmdChargeInsert, cmdChargeUpdate, cmdChargeDelete As OleDbCommand
    ''' <summary>
    ''' Builds the `chargesheetbuttons` commands against the current m_conn; it runs no SQL and must
    ''' be called before any of these commands is used.
    ''' </summary>
    Private Sub Init_Charge_Commands()


        ' No WHERE clause, so executing it empties the whole `chargesheetbuttons` table.
        cmdChargeDelete = New OleDbCommand("DELETE FROM `chargesheetbuttons`", m_conn)

        ' Keyed on nbuttonno alone, with no page number, unlike the button lookup, so one button
        ' number identifies one charge sheet button row.
        cmdChargeFind = New OleDbCommand("SELECT COUNT(*) FROM `chargesheetbuttons` WHERE `nbuttonno`=?", m_conn)
        cmdChargeFind.Parameters.Add("nbuttonno", OleDbType.Numeric, 0)


        ' Fifteen SET placeholders followed by the single WHERE key, so nbuttonno must be the 16th
        ' and final parameter added.
        cmdChargeUpdate = New OleDbCommand("UPDATE `chargesheetbuttons` SET `cuniqueid`=?, `caction`=?, `forecolour`=?, `backcolour`=?, `ccaption`=?, `cfont`=?, `nfontsize`=?, `lbold`=?, `litalic`=?, `lvisible`=?, `cphoto`=?, `cpassword`=?, `dupdated`=?, `nwidth`=?, `ctheme`=?  WHERE `nbuttonno`=?", m_conn)
        ' Text parameters are declared with precision 0 and scale 0, as in the button commands.
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("caction", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caction", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("forecolour", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "forecolour", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("backcolour", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "backcolour", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("ccaption", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccaption", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("cfont", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfont", DataRowVersion.Current, False, Nothing))
        ' Precision 4 declares font sizes up to 9999, matching the button size column.
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("nfontsize", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nfontsize", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("lbold", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lbold", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("litalic", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "litalic", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("lvisible", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lvisible", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("cphoto", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoto", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("cpassword", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpassword", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("dupdated", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dupdated", DataRowVersion.Current, False, Nothing))
        ' Precision 1 declares a single-digit width value, 0 through 9.
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("nwidth", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nwidth", DataRowVersion.Current, False, Nothing))
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("ctheme", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctheme", DataRowVersion.Current, False, Nothing))
        ' Added last to line up with the trailing WHERE `nbuttonno`=? placeholder.
        cmdChargeUpdate.Parameters.Add(New OleDbParameter("nbuttonno", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nbuttonno", DataRowVersion.Current, False, Nothing))


        ' Sixteen columns and sixteen placeholders, with nbuttonno placed between cpassword and
        ' dupdated, so the parameter list below follows that order rather than the update's.
        cmdChargeInsert = New OleDbCommand("INSERT INTO `chargesheetbuttons` (`cuniqueid`, `caction`, `forecolour`, `backcolour`, `ccaption`, `cfont`, `nfontsize`, `lbold`, `litalic`, `lvisible`, `cphoto`, `cpassword`, `nbuttonno`, `dupdated`, `nwidth`, `ctheme`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        cmdChargeInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("caction", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caction", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("forecolour", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "forecolour", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("backcolour", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "backcolour", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("ccaption", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccaption", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("cfont", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfont", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("nfontsize", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nfontsize", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("lbold", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lbold", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("litalic", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "litalic", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("lvisible", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lvisible", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("cphoto", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoto", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("cpassword", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpassword", DataRowVersion.Current, False, Nothing))
        ' Placed 13th to match nbuttonno's position in the INSERT column list; precision 3
        ' declares numbers up to 999.
        cmdChargeInsert.Parameters.Add(New OleDbParameter("nbuttonno", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nbuttonno", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("dupdated", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dupdated", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("nwidth", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nwidth", DataRowVersion.Current, False, Nothing))
        cmdChargeInsert.Parameters.Add(New OleDbParameter("ctheme", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctheme", DataRowVersion.Current, False, Nothing))

    End Sub
End Module
