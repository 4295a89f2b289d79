' Builds the parameterised OleDb commands that save touch-screen department buttons, screen titles
' and open-price entries. Each Init sub creates its commands once on the shared m_conn and stores
' them in Private module fields, so every part of the Touch partial module can reuse them. A
' caller is expected to fill each parameter's Value and then run the command. Each table gets a
' COUNT(*) find command, and its result lets the caller choose between the insert and the update.
' Each Init sub must run after m_conn is assigned and before any of its commands are used.
Imports System.Data.OleDb
Partial Module Touch
    ''' <summary>
    ''' Module-level and Private, so it is shared by every partial file of Touch but hidden outside
    ''' it; it stays Nothing until Init_DeptButton_Commands runs.
    ''' </summary>
    Private cmdDeptButtonFind As OleDbCommand
    Private cmdDeptButtonInsert As OleDbCommand
    Private cmdDeptButtonUpdate As OleDbCommand
    ''' <summary>
    ''' Unlike the open-price delete, this command has no parameter, because it clears the whole
    ''' table.
    ''' </summary>
    Private cmdDeptButtonDelete As OleDbCommand
    ''' <summary>
    ''' Each New OleDbCommand stores the m_conn object it is given at that moment, so m_conn must
    ''' already be set. Running this sub again replaces all four commands with new objects, which
    ''' start with no parameter values.
    ''' </summary>
    Private Sub Init_DeptButton_Commands()
        ' There is no WHERE clause, so every row in departmentbuttons is removed. This is usually
        ' followed by inserts of the full button set.
        cmdDeptButtonDelete = New OleDbCommand("DELETE FROM `departmentbuttons`", m_conn)
        ' Build find command
        cmdDeptButtonFind = New OleDbCommand("SELECT COUNT(*) FROM `departmentbuttons` WHERE `nbuttonno`=?", m_conn)
        ' This uses the short Add overload with no precision. Set Value to the button number
        ' before running; the scalar count is 0 when no row has that number, and 1 or more when
        ' the update should be used instead.
        cmdDeptButtonFind.Parameters.Add("nbuttonno", OleDbType.Numeric, 0)

        ' Build update command
        cmdDeptButtonUpdate = New OleDbCommand("UPDATE `departmentbuttons` SET `cuniqueid`=?, `caction`=?, `forecolour`=?, `backcolour`=?, `ccaption`=?, `cfont`=?, `nfontsize`=?, `lbold`=?, `litalic`=?, `lvisible`=?, `cphoto`=?, `cpassword`=?, `dupdated`=?, `nwidth`=?, `ctheme`=? WHERE  `nbuttonno`=?", m_conn)
        ' OleDb binds each ? by its position, not by the parameter name. These sixteen Adds must
        ' therefore follow the SQL order: fifteen SET columns, then nbuttonno for the WHERE. The
        ' constructor arguments are size 0, Input, precision, scale, source column, Current row
        ' version, not nullable and an initial Value of Nothing.
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("caction", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caction", System.Data.DataRowVersion.Current, False, Nothing))
        ' A precision of 8 with scale 0 declares whole numbers of up to eight digits, for example
        ' 16777215 but not 123456789.
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("forecolour", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "forecolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("backcolour", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "backcolour", System.Data.DataRowVersion.Current, False, Nothing))
        ' With size 0, ADO.NET infers the length of a Char parameter from the Value supplied at
        ' run time. A long caption therefore needs no change here.
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("ccaption", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccaption", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("cfont", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfont", System.Data.DataRowVersion.Current, False, Nothing))
        ' A precision of 4 declares a font size of up to four whole digits, so 12 or 1000 fit.
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("nfontsize", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nfontsize", System.Data.DataRowVersion.Current, False, Nothing))
        ' The three l-prefixed flag columns are bound as OleDbType.Boolean, so callers should
        ' supply True or False values.
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("lbold", OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lbold", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("litalic", OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "litalic", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("lvisible", OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lvisible", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("cphoto", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoto", System.Data.DataRowVersion.Current, False, Nothing))
        ' A Value assigned for one run stays on the parameter until it is overwritten, so a reused
        ' command keeps the previous button's data in any field the caller does not reset.
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("cpassword", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpassword", System.Data.DataRowVersion.Current, False, Nothing))
        ' DBTimeStamp carries both the date and the time of day into dupdated.
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("dupdated", OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dupdated", System.Data.DataRowVersion.Current, False, Nothing))
        ' A precision of 1 declares a single digit, so nwidth is declared as a whole number from 0
        ' to 9.
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("nwidth", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nwidth", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("ctheme", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctheme", System.Data.DataRowVersion.Current, False, Nothing))
        ' This comes last because the WHERE clause's ? is the final placeholder. The button number
        ' is only matched, never changed, and precision 3 declares values up to 999.
        cmdDeptButtonUpdate.Parameters.Add(New OleDbParameter("nbuttonno", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nbuttonno", System.Data.DataRowVersion.Current, False, Nothing))

        ' Build insert command
        cmdDeptButtonInsert = New OleDbCommand("INSERT INTO `departmentbuttons` (`cuniqueid`, `caction`, `forecolour`, `backcolour`, `ccaption`, `cfont`, `nfontsize`, `lbold`, `litalic`, `lvisible`, `cphoto`, `cpassword`, `nbuttonno`, `dupdated`, `nwidth`, `ctheme`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' The insert's order differs from the update's: nbuttonno is the thirteenth placeholder,
        ' between cpassword and dupdated, matching the column list. Copying the update's parameter
        ' order here would shift every later value into the wrong column.
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("caction", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caction", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("forecolour", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "forecolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("backcolour", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "backcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("ccaption", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccaption", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("cfont", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfont", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("nfontsize", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nfontsize", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("lbold", OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lbold", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("litalic", OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "litalic", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("lvisible", OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lvisible", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("cphoto", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoto", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("cpassword", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpassword", System.Data.DataRowVersion.Current, False, Nothing))
        ' This is placed thirteenth to line up with nbuttonno's place in the INSERT column list.
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("nbuttonno", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nbuttonno", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("dupdated", OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dupdated", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("nwidth", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nwidth", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDeptButtonInsert.Parameters.Add(New OleDbParameter("ctheme", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctheme", System.Data.DataRowVersion.Current, False, Nothing))

    End Sub
    ''' <summary>
    ''' These are the shared screen_titles commands, built by Init_Title_Commands.
    ''' </summary>
    Private cmdTitleDelete As OleDbCommand
    Private cmdTitleInsert As OleDbCommand
    Private cmdTitleInsertNew As OleDbCommand
    Private cmdTitleUpdateNew As OleDbCommand
    Private cmdTitleFindNew As OleDbCommand

    ''' <summary>
    ''' There are two insert variants. cmdTitleInsert writes only three columns, while the New trio
    ''' identifies a title by Nscreenno for find, insert and update.
    ''' </summary>
    Private Sub Init_Title_Commands()
        ' Like the department-button delete, this has no WHERE clause, so it empties screen_titles
        ' completely.
        cmdTitleDelete = New OleDbCommand("DELETE FROM `screen_titles`", m_conn)
        ' This command does not supply Nscreenno or Cuniqueid, so those columns get whatever the
        ' table itself provides.
        cmdTitleInsert = New OleDbCommand("INSERT INTO `screen_titles` (`title`, `nnobuttons`, `lactive`) VALUES (?, ?, ?)", m_conn)
        cmdTitleInsert.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "title", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTitleInsert.Parameters.Add(New OleDbParameter("nnobuttons", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nnobuttons", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTitleInsert.Parameters.Add(New OleDbParameter("lactive", OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lactive", System.Data.DataRowVersion.Current, False, Nothing))
        ' This counts titles with the given screen number. A result of 0 points to
        ' cmdTitleInsertNew, and anything higher points to cmdTitleUpdateNew.
        cmdTitleFindNew = New OleDbCommand("SELECT COUNT(*) FROM `screen_titles` WHERE `Nscreenno`=?", m_conn)
        cmdTitleFindNew.Parameters.Add("Nscreenno", OleDbType.Numeric, 0)
        ' The five parameters below follow the column list: title, nnobuttons, lactive, then the
        ' Nscreenno key and Cuniqueid.
        cmdTitleInsertNew = New OleDbCommand("INSERT INTO `screen_titles` (`title`, `nnobuttons`, `lactive`, `Nscreenno`, `Cuniqueid`) VALUES (?, ?, ?, ?, ?)", m_conn)
        cmdTitleInsertNew.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "title", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTitleInsertNew.Parameters.Add(New OleDbParameter("nnobuttons", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nnobuttons", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTitleInsertNew.Parameters.Add(New OleDbParameter("lactive", OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lactive", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTitleInsertNew.Parameters.Add(New OleDbParameter("Nscreenno", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Nscreenno", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTitleInsertNew.Parameters.Add(New OleDbParameter("Cuniqueid", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        ' The update keys on Nscreenno and leaves Cuniqueid as it is, so a row keeps the unique id
        ' it was inserted with.
        cmdTitleUpdateNew = New OleDbCommand("UPDATE `Screen_titles` SET `title`=?, `nnobuttons`=?, `lactive`=? WHERE `Nscreenno`=?", m_conn)
        cmdTitleUpdateNew.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "title", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTitleUpdateNew.Parameters.Add(New OleDbParameter("nnobuttons", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nnobuttons", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTitleUpdateNew.Parameters.Add(New OleDbParameter("lactive", OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lactive", System.Data.DataRowVersion.Current, False, Nothing))
        ' This is added last because the WHERE placeholder follows the three SET placeholders.
        cmdTitleUpdateNew.Parameters.Add(New OleDbParameter("Nscreenno", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Nscreenno", System.Data.DataRowVersion.Current, False, Nothing))


    End Sub
    ''' <summary>
    ''' These are the shared open_price commands, built by Init_OpenPrice_Commands and all keyed on
    ''' cuniqueid.
    ''' </summary>
    Private cmdOpenPriceFind As OleDbCommand
    Private cmdOpenPriceInsert As OleDbCommand
    Private cmdOpenPriceUpdate As OleDbCommand
    Private cmdOpenPriceDelete As OleDbCommand
    ''' <summary>
    ''' Unlike the other two groups, every open_price command here, including the delete, targets a
    ''' single cuniqueid.
    ''' </summary>
    Private Sub Init_OpenPrice_Commands()
        ' The deletion is limited to one cuniqueid. A value that matches no row removes nothing
        ' and raises no error.
        cmdOpenPriceDelete = New OleDbCommand("DELETE FROM `open_price` WHERE `cuniqueid`=?", m_conn)
        cmdOpenPriceDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        ' Build insert command
        cmdOpenPriceInsert = New OleDbCommand("INSERT INTO `open_price` (`prefix`, `pri_len`, `cuniqueid`, `dlastedit`) Values(?, ? ,?, ?)", m_conn)
        cmdOpenPriceInsert.Parameters.Add(New OleDbParameter("prefix", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "prefix", System.Data.DataRowVersion.Current, False, Nothing))
        ' A precision of 2 with scale 0 declares pri_len as a whole number from 0 to 99.
        cmdOpenPriceInsert.Parameters.Add(New OleDbParameter("pri_len", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "pri_len", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOpenPriceInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOpenPriceInsert.Parameters.Add(New OleDbParameter("dlastedit", OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dlastedit", System.Data.DataRowVersion.Current, False, Nothing))
        ' Build update command
        cmdOpenPriceUpdate = New OleDbCommand("UPDATE `Open_Price` Set `prefix`=?, `pri_len`=?, `dlastedit`=? WHERE `cuniqueid`=?", m_conn)
        cmdOpenPriceUpdate.Parameters.Add(New OleDbParameter("prefix", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "prefix", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOpenPriceUpdate.Parameters.Add(New OleDbParameter("pri_len", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "pri_len", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOpenPriceUpdate.Parameters.Add(New OleDbParameter("dlastedit", OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dlastedit", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOpenPriceUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        ' Build find command
        cmdOpenPriceFind = New OleDbCommand("SELECT COUNT(*) FROM `open_price` WHERE `cuniqueid`=?", m_conn)
        cmdOpenPriceFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)
    End Sub
End Module
