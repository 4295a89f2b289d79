Option Strict Off
Option Explicit On

Partial Module Touch

    'Department
    Dim cmdDepartmentFind As OleDb.OleDbCommand

    Dim cmdDepartmentInsert As OleDb.OleDbCommand

    Dim cmdDepartmentUpdate As OleDb.OleDbCommand

    Dim cmdDepartmentDelete As OleDb.OleDbCommand

    Dim cmdDepartmentDeleteID As OleDb.OleDbCommand

    Dim cmdDepartmentFindID As OleDb.OleDbCommand

    Dim cmdDepartmentUpdateID As OleDb.OleDbCommand


    ''' <summary>
    ''' Builds all seven department commands once against m_conn. m_conn must be assigned before
    ''' this runs. Each command keeps the connection object it was given here, so assigning a new
    ''' connection to m_conn later does not reach these commands, and this must run again.
    ''' </summary>
    Private Sub Init_Department_commands()

        ' Removes every row carrying this short code, so more than one row goes if the code is
        ' duplicated.
        cmdDepartmentDelete = New OleDb.OleDbCommand("DELETE FROM `depart` WHERE `cuniqueid`=?", m_conn)
        ' Size 0 leaves the provider to size the value from what is assigned, so no length is
        ' enforced on this side.
        cmdDepartmentDelete.Parameters.Add("cuniqueid", OleDb.OleDbType.Char, 0)

        ' Removes every row with this id. The key is bound as Char, like every other id parameter
        ' here.
        cmdDepartmentDeleteID = New OleDb.OleDbCommand("DELETE FROM `depart` WHERE `id`=?", m_conn)
        cmdDepartmentDeleteID.Parameters.Add("id", OleDb.OleDbType.Char, 0)

        ' COUNT(*) returns one row even when nothing matches, so a lookup yields 0 rather than no
        ' result. A count above 1 means the short code is held by more than one row.
        cmdDepartmentFind = New OleDb.OleDbCommand("SELECT COUNT(*) FROM `depart` WHERE `cuniqueid`=?", m_conn)
        cmdDepartmentFind.Parameters.Add("cuniqueid", OleDb.OleDbType.Char, 0)

        ' Same rule as the cuniqueid lookup: 0 when the id is absent.
        cmdDepartmentFindID = New OleDb.OleDbCommand("SELECT COUNT(*) FROM `depart` WHERE `id`=?", m_conn)
        cmdDepartmentFindID.Parameters.Add("id", OleDb.OleDbType.Char, 0)

        ' Every "?" is filled by position from the Parameters collection, so the Add calls below
        ' must stay in SET order with cuniqueid last for the WHERE. The parameter names are labels
        ' only. Adding a column means inserting its parameter at the matching place.
        cmdDepartmentUpdate = New OleDb.OleDbCommand("UPDATE `depart` SET `id`=?, `desc`=?, `lalo`=?, `halo`=?, `maxdisc`=?, `group`=?, `exp_code`=?, `isagedept`=?, `imainstay`=?, `lwavesoft`=?, `nwsfcolour`=?, `nwsbcolour`=?, `nsequence`=?, `lwsconsol`=?, `ctheme`=?, `nthfcolour`=?, `nthbcolour`=?, `nlabwaredp`=?, `nloyalty`=?, `ldefault`=?, `dtlastedit`=? WHERE `cuniqueid`=?", m_conn)
        ' The source column and DataRowVersion.Current give each parameter a link to a DataRow
        ' column of the same name. The column names must keep matching for that link to work.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("id", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "id", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("desc", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "desc", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 7, scale 2 allows five whole digits and two decimals, so the largest value is
        ' 99999.99. For example, 1234.5 is held as 1234.50, and 123456.00 does not fit. The same
        ' limit applies to halo and maxdisc in all three write commands.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lalo", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "lalo", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("halo", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "halo", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("maxdisc", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "maxdisc", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("group", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "group", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("exp_code", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "exp_code", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("isagedept", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "isagedept", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("imainstay", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "imainstay", System.Data.DataRowVersion.Current, False, Nothing))
        ' Boolean parameters for lwavesoft, lwsconsol and ldefault, while isagedept and imainstay
        ' are Integer. A flag moved between these groups needs its OleDbType changed in all three
        ' write commands.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwavesoft", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "lwavesoft", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 8, scale 0 allows whole numbers up to 99999999. The four colour columns share
        ' this limit, so a colour value must fit in eight decimal digits.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nwsfcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nwsfcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nwsbcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nwsbcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsequence", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "nsequence", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwsconsol", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "lwsconsol", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ctheme", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "ctheme", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nthfcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nthfcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nthbcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nthbcolour", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 2, scale 0 allows whole numbers 0 to 99 only.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nlabwaredp", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 2, 0, "nlabwaredp", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 4, scale 0 allows whole numbers up to 9999.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nloyalty", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 4, 0, "nloyalty", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldefault", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "ldefault", System.Data.DataRowVersion.Current, False, Nothing))
        ' The value is taken from what the caller assigns; nothing here fills in the current time.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, 0, 0, "dtlastedit", System.Data.DataRowVersion.Current, False, Nothing))

        ' This final parameter feeds the WHERE clause, so it must stay after all SET values.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))


        ' This SET list has no id and adds cuniqueid at the end, so a row found by id can have its
        ' short code changed. Its parameters run desc through dtlastedit, then cuniqueid, then id
        ' for the WHERE.
        cmdDepartmentUpdateID = New OleDb.OleDbCommand("UPDATE `depart` SET `desc`=?, `lalo`=?, `halo`=?, `maxdisc`=?, `group`=?, `exp_code`=?, `isagedept`=?, `imainstay`=?, `lwavesoft`=?, `nwsfcolour`=?, `nwsbcolour`=?, `nsequence`=?, `lwsconsol`=?, `ctheme`=?, `nthfcolour`=?, `nthbcolour`=?, `nlabwaredp`=?, `nloyalty`=?, `ldefault`=?, `dtlastedit`=?, `cuniqueid`=? WHERE `id`=?", m_conn)
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("desc", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "desc", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("lalo", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "lalo", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("halo", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "halo", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("maxdisc", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "maxdisc", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("group", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "group", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("exp_code", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "exp_code", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("isagedept", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "isagedept", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("imainstay", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "imainstay", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwavesoft", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "lwavesoft", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("nwsfcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nwsfcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("nwsbcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nwsbcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsequence", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "nsequence", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwsconsol", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "lwsconsol", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("ctheme", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "ctheme", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("nthfcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nthfcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("nthbcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nthbcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("nlabwaredp", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 2, 0, "nlabwaredp", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("nloyalty", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 4, 0, "nloyalty", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldefault", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "ldefault", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, 0, 0, "dtlastedit", System.Data.DataRowVersion.Current, False, Nothing))

        ' This second-to-last value goes to the SET clause, not the key. The row is matched on id
        ' below.
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        ' This last parameter feeds the WHERE clause and must stay at the end.
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("id", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "id", System.Data.DataRowVersion.Current, False, Nothing))

        ' OleDb binds "?" placeholders by position, not by parameter name. The Add calls below
        ' must follow the column list exactly. Here cuniqueid comes before dtlastedit, which is
        ' the reverse of the two UPDATE commands, so copying a parameter block between commands
        ' silently swaps those values.
        cmdDepartmentInsert = New OleDb.OleDbCommand("INSERT INTO `depart` (`id`, `desc`, `lalo`, `halo`, `maxdisc`, `group`, `exp_code`, `isagedept`, `imainstay`, `lwavesoft`, `nwsfcolour`, `nwsbcolour`, `nsequence`, `lwsconsol`, `ctheme`, `nthfcolour`, `nthbcolour`, `nlabwaredp`, `nloyalty`, `ldefault`, `cuniqueid`, `dtlastedit`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("id", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "id", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("desc", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "desc", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("lalo", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "lalo", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("halo", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "halo", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("maxdisc", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "maxdisc", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("group", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "group", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("exp_code", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "exp_code", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("isagedept", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "isagedept", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("imainstay", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "imainstay", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwavesoft", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "lwavesoft", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nwsfcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nwsfcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nwsbcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nwsbcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsequence", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "nsequence", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwsconsol", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "lwsconsol", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ctheme", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "ctheme", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nthfcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nthfcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nthbcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nthbcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nlabwaredp", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 2, 0, "nlabwaredp", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nloyalty", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 4, 0, "nloyalty", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldefault", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "ldefault", System.Data.DataRowVersion.Current, False, Nothing))
        ' This stays before dtlastedit to match the INSERT column list above.
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, 0, 0, "dtlastedit", System.Data.DataRowVersion.Current, False, Nothing))
    End Sub

End Module
