' Keeps the `depart` table in step with imported department rows, using OleDb commands that are
' built once and then reused. Init_Department_commands creates every command on m_conn and has to
' run before Process_Department_Record, which reads the module-level command fields and would
' otherwise hit unset references. For each DataRow, Process_Department_Record counts matches by
' upper-cased unique code and then by ID, and picks an update by code, an update by ID or an
' insert from those counts. All three writes share one retry counter. Option Strict Off lets the
' Object returned by ExecuteScalar be stored in an Integer without an explicit conversion.
Option Strict Off
Option Explicit On

Partial Module Touch

    'Department
    Dim cmdDepartmentFind As OleDb.OleDbCommand

    ''' <summary>
    ''' Adds a complete department row. Its parameters follow the insert's column list, in which
    ''' cuniqueid comes before dtlastedit.
    ''' </summary>
    Dim cmdDepartmentInsert As OleDb.OleDbCommand

    ''' <summary>
    ''' Rewrites every column of the row whose cuniqueid matches, id included, so an import can
    ''' change a department's ID while its unique code stays the same.
    ''' </summary>
    Dim cmdDepartmentUpdate As OleDb.OleDbCommand

    ''' <summary>
    ''' Removes every row whose cuniqueid equals the bound value.
    ''' </summary>
    Dim cmdDepartmentDelete As OleDb.OleDbCommand

    ''' <summary>
    ''' Removes every row whose id equals the bound value.
    ''' </summary>
    Dim cmdDepartmentDeleteID As OleDb.OleDbCommand

    ''' <summary>
    ''' Counts rows by id. Process_Department_Record only checks whether that count is above zero.
    ''' </summary>
    Dim cmdDepartmentFindID As OleDb.OleDbCommand

    ''' <summary>
    ''' Counterpart of cmdDepartmentUpdate keyed on id. It also overwrites cuniqueid with the
    ''' imported value.
    ''' </summary>
    Dim cmdDepartmentUpdateID As OleDb.OleDbCommand


    ''' <summary>
    ''' Creates all seven department commands on m_conn. Each command keeps the connection object
    ''' that m_conn refers to at this moment, so assigning a new connection to m_conn later leaves
    ''' the commands on the old one, and they can execute only while that connection is open.
    ''' </summary>
    Private Sub Init_Department_commands()

        ' OleDb binds ? placeholders by position, not by name, so each command's parameters must
        ' be added in the order their placeholders appear; the names only let
        ' Process_Department_Record look parameters up. The backticks quote identifiers, which
        ' matters for `desc` and `group`, both SQL keywords.
        cmdDepartmentDelete = New OleDb.OleDbCommand("DELETE FROM `depart` WHERE `cuniqueid`=?", m_conn)
        ' A size of 0 lets the provider take the length from whatever value is assigned before
        ' execution.
        cmdDepartmentDelete.Parameters.Add("cuniqueid", OleDb.OleDbType.Char, 0)

        cmdDepartmentDeleteID = New OleDb.OleDbCommand("DELETE FROM `depart` WHERE `id`=?", m_conn)
        ' Same shape as the delete above but keyed on id, which is also bound as character data.
        cmdDepartmentDeleteID.Parameters.Add("id", OleDb.OleDbType.Char, 0)

        ' COUNT(*) always yields one number, so ExecuteScalar returns 0 for an unknown code and
        ' the caller never has to deal with an empty result.
        cmdDepartmentFind = New OleDb.OleDbCommand("SELECT COUNT(*) FROM `depart` WHERE `cuniqueid`=?", m_conn)
        cmdDepartmentFind.Parameters.Add("cuniqueid", OleDb.OleDbType.Char, 0)

        ' Counting by id lets the caller tell an existing department whose unique code differs
        ' from a department that is entirely new.
        cmdDepartmentFindID = New OleDb.OleDbCommand("SELECT COUNT(*) FROM `depart` WHERE `id`=?", m_conn)
        cmdDepartmentFindID.Parameters.Add("id", OleDb.OleDbType.Char, 0)

        ' Twenty-two placeholders: twenty-one SET columns followed by the cuniqueid key, matching
        ' the twenty-two Add calls below one for one.
        cmdDepartmentUpdate = New OleDb.OleDbCommand("UPDATE `depart` SET `id`=?, `desc`=?, `lalo`=?, `halo`=?, `maxdisc`=?, `group`=?, `exp_code`=?, `isagedept`=?, `imainstay`=?, `lwavesoft`=?, `nwsfcolour`=?, `nwsbcolour`=?, `nsequence`=?, `lwsconsol`=?, `ctheme`=?, `nthfcolour`=?, `nthbcolour`=?, `nlabwaredp`=?, `nloyalty`=?, `ldefault`=?, `dtlastedit`=? WHERE `cuniqueid`=?", m_conn)
        ' The long constructor also sets SourceColumn and SourceVersion, which only a DataAdapter
        ' reads. Here every value is assigned by hand before each execution, so those two settings
        ' have no effect.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("id", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "id", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("desc", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "desc", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 7 with scale 2 allows five digits before the point and two after, so 12345.67
        ' fits, while 123456.70 needs eight digits and does not.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lalo", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "lalo", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("halo", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "halo", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("maxdisc", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 7, 2, "maxdisc", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("group", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "group", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("exp_code", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "exp_code", System.Data.DataRowVersion.Current, False, Nothing))
        ' Integer parameters carry no precision. isagedept, imainstay and nsequence use them,
        ' while the other whole-number columns use Numeric with a fixed precision.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("isagedept", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "isagedept", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("imainstay", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "imainstay", System.Data.DataRowVersion.Current, False, Nothing))
        ' Boolean parameters bind the logical columns lwavesoft, lwsconsol and ldefault.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwavesoft", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "lwavesoft", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 8 with scale 0 holds whole numbers of up to eight digits, so 12345678 fits and
        ' 123456789 does not.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nwsfcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nwsfcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nwsbcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nwsbcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsequence", OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, 0, 0, "nsequence", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwsconsol", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "lwsconsol", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ctheme", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "ctheme", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nthfcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nthfcolour", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nthbcolour", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 8, 0, "nthbcolour", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 2 limits this column to two-digit whole numbers, at most 99; nloyalty below
        ' allows four digits, up to 9999.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nlabwaredp", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 2, 0, "nlabwaredp", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nloyalty", OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, 4, 0, "nloyalty", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldefault", OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, 0, 0, "ldefault", System.Data.DataRowVersion.Current, False, Nothing))
        ' DBTimeStamp carries both date and time. Process_Department_Record fills it with Date.Now
        ' on every attempt.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, 0, 0, "dtlastedit", System.Data.DataRowVersion.Current, False, Nothing))

        ' The key is added last because the WHERE placeholder comes after all the SET
        ' placeholders.
        cmdDepartmentUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))


        ' Uses the same columns as cmdDepartmentUpdate, except that id moves from SET to WHERE and
        ' cuniqueid moves from WHERE to SET.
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

        ' cuniqueid and then id mirror the order of the last SET placeholder and the WHERE
        ' placeholder.
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("id", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "id", System.Data.DataRowVersion.Current, False, Nothing))

        ' Twenty-two columns and twenty-two placeholders. Unlike the updates, cuniqueid is listed
        ' before dtlastedit here, so the Add calls below follow that order.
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
        ' Added before dtlastedit to match the column list; swapping these two Add calls would
        ' send the timestamp into cuniqueid.
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cuniqueid", OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, 0, 0, "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdDepartmentInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, 0, 0, "dtlastedit", System.Data.DataRowVersion.Current, False, Nothing))
    End Sub

    ''' <summary>
    ''' Writes one imported department row the way Process_Supplier_Record writes a supplier: update
    ''' by unique code, else update by ID, else insert. The row carries Prog_Department, Touch_Department
    ''' and the department's group ID as GroupID. Returns True once a write succeeds and False after
    ''' logging a failure; rownum is used only in log messages.
    ''' </summary>
    Public Function Process_Department_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean

        ' department holds the latest COUNT result and chooses the branch on each pass; cnt counts
        ' down the write attempts that remain.
        Dim department As Integer, cnt As Integer
        ' The code is upper-cased for the lookup, and every write applies the same UCase, so
        ' stored codes stay upper case and a lower-case import still finds them.
        cmdDepartmentFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        ' One budget of 20 attempts is shared by the three write branches.
        cnt = 20
        ' A failure here is not retried: the row is logged and abandoned before any write is
        ' attempted.
        Try
            department = cmdDepartmentFind.ExecuteScalar()
        Catch ex As Exception
            Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try
        ' The loop ends only through Exit Do after a write that throws nothing, or through Return
        ' False. A failure that still has attempts left re-enters the loop, and department decides
        ' which branch runs next.
        Do While True
            ' On the first pass this reflects the code lookup. Later passes see whatever the ID
            ' lookup or a catch block left here, because the code lookup is never repeated inside
            ' the loop.
            If department > 0 Then
                Try
                    ' Every parameter is reassigned on every attempt, so a retry sends the same
                    ' row values with a fresh Date.Now.
                    cmdDepartmentUpdate.Parameters("id").Value = dr("ID")
                    ' Description is passed through Encode_String with 20 in all three branches,
                    ' so every write stores it the same way.
                    cmdDepartmentUpdate.Parameters("desc").Value = Encode_String("" & dr("Description"), 20)
                    ' Columns assigned straight from dr pass DBNull through unchanged, and the
                    ' provider sends it as SQL NULL.
                    cmdDepartmentUpdate.Parameters("lalo").Value = dr("Lalo")
                    cmdDepartmentUpdate.Parameters("halo").Value = dr("Halo")
                    cmdDepartmentUpdate.Parameters("maxdisc").Value = dr("Maxdisc")
                    cmdDepartmentUpdate.Parameters("group").Value = dr("GroupID")
                    ' Concatenating with "" produces a String, which turns a DBNull column into
                    ' zero-length text instead of NULL.
                    cmdDepartmentUpdate.Parameters("exp_code").Value = "" & dr("Exp_code")
                    cmdDepartmentUpdate.Parameters("isagedept").Value = dr("Isagedept")
                    cmdDepartmentUpdate.Parameters("imainstay").Value = dr("Imainstay")
                    cmdDepartmentUpdate.Parameters("lwavesoft").Value = dr("Lwavesoft")
                    cmdDepartmentUpdate.Parameters("nwsfcolour").Value = dr("Nwsfcolour")
                    cmdDepartmentUpdate.Parameters("nwsbcolour").Value = dr("Nwsbcolour")
                    cmdDepartmentUpdate.Parameters("nsequence").Value = dr("Nsequence")
                    cmdDepartmentUpdate.Parameters("lwsconsol").Value = dr("Lwsconsol")
                    cmdDepartmentUpdate.Parameters("ctheme").Value = "" & dr("Ctheme")
                    cmdDepartmentUpdate.Parameters("nthfcolour").Value = dr("Nthfcolour")
                    cmdDepartmentUpdate.Parameters("nthbcolour").Value = dr("Nthbcolour")
                    cmdDepartmentUpdate.Parameters("nlabwaredp").Value = dr("Nlabwaredp")
                    cmdDepartmentUpdate.Parameters("nloyalty").Value = dr("Nloyalty")
                    cmdDepartmentUpdate.Parameters("ldefault").Value = dr("Ldefault")
                    ' Because the timestamp is taken per attempt, the stored time after retries is
                    ' that of the attempt that succeeded.
                    cmdDepartmentUpdate.Parameters("dtlastedit").Value = Date.Now
                    cmdDepartmentUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    ' The result of ExecuteScalar is discarded. Success means only that no
                    ' exception was thrown, so an update that matched no rows still counts as
                    ' written and the function returns True.
                    cmdDepartmentUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' DoEvents lets the form process queued messages between attempts. There is no
                    ' pause, so retries follow one another immediately.
                    System.Windows.Forms.Application.DoEvents()
                    ' cnt starts at 20, so the first failure leaves 19 and retries. The twentieth
                    ' failure leaves 0, the test below fails and the row is logged, which caps all
                    ' branches together at 20 write attempts.
                    cnt -= 1
                    If cnt > 0 Then
                        ' department is still above zero, so the next pass repeats this same
                        ' update.
                        Continue Do
                    End If
                    ' Only the last exception's message reaches the log; earlier failures of the
                    ' same row are not recorded.
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                ' Leaving here skips the ID lookup and the insert, so a row matched by code is
                ' written exactly once.
                Exit Do
            End If
            ' Reached when the code lookup, or a failed update by ID, left department at 0. The ID
            ' is upper-cased for this lookup, while the writes below store dr("ID") exactly as
            ' given.
            cmdDepartmentFindID.Parameters("id").Value = UCase(dr("ID"))
            Try
                ' Like the code lookup, a failure here ends the row at once without using the
                ' retry budget, even when it happens on a retry pass.
                department = cmdDepartmentFindID.ExecuteScalar()
            Catch ex As Exception
                Write_Log("Failed to execute find ID command for row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            ' Matched by ID, so the stored unique code is replaced by the imported one.
            If department > 0 Then
                Try
                    cmdDepartmentUpdateID.Parameters("desc").Value = Encode_String("" & dr("Description"), 20)
                    cmdDepartmentUpdateID.Parameters("lalo").Value = dr("Lalo")
                    cmdDepartmentUpdateID.Parameters("halo").Value = dr("Halo")
                    cmdDepartmentUpdateID.Parameters("maxdisc").Value = dr("Maxdisc")
                    cmdDepartmentUpdateID.Parameters("group").Value = dr("GroupID")
                    cmdDepartmentUpdateID.Parameters("exp_code").Value = "" & dr("Exp_code")
                    cmdDepartmentUpdateID.Parameters("isagedept").Value = dr("Isagedept")
                    cmdDepartmentUpdateID.Parameters("imainstay").Value = dr("Imainstay")
                    cmdDepartmentUpdateID.Parameters("lwavesoft").Value = dr("Lwavesoft")
                    cmdDepartmentUpdateID.Parameters("nwsfcolour").Value = dr("Nwsfcolour")
                    cmdDepartmentUpdateID.Parameters("nwsbcolour").Value = dr("Nwsbcolour")
                    cmdDepartmentUpdateID.Parameters("nsequence").Value = dr("Nsequence")
                    cmdDepartmentUpdateID.Parameters("lwsconsol").Value = dr("Lwsconsol")
                    cmdDepartmentUpdateID.Parameters("ctheme").Value = "" & dr("Ctheme")
                    cmdDepartmentUpdateID.Parameters("nthfcolour").Value = dr("Nthfcolour")
                    cmdDepartmentUpdateID.Parameters("nthbcolour").Value = dr("Nthbcolour")
                    cmdDepartmentUpdateID.Parameters("nlabwaredp").Value = dr("Nlabwaredp")
                    cmdDepartmentUpdateID.Parameters("nloyalty").Value = dr("Nloyalty")
                    cmdDepartmentUpdateID.Parameters("ldefault").Value = dr("Ldefault")
                    cmdDepartmentUpdateID.Parameters("dtlastedit").Value = Date.Now
                    cmdDepartmentUpdateID.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    ' id is the WHERE key and is bound last to match its placeholder.
                    cmdDepartmentUpdateID.Parameters("id").Value = dr("ID")
                    cmdDepartmentUpdateID.ExecuteScalar()
                Catch ex As Exception
                    System.Windows.Forms.Application.DoEvents()
                    cnt -= 1
                    ' Resetting department sends the retry back through the ID lookup instead of
                    ' straight into this update, so a row that disappeared in the meantime is
                    ' inserted on the next pass rather than updated again.
                    department = 0
                    If cnt > 0 Then
                        Continue Do
                    End If
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                ' Leaving here skips the insert, so a department matched by ID is not added a
                ' second time by this call.
                Exit Do
            End If
            ' Neither lookup matched. A failed insert retries from the top, so the ID lookup runs again.
            Try
                ' The values match the update branches. Parameters are looked up by name, so the
                ' order of these assignments is free; the binding order is fixed in
                ' Init_Department_commands.
                cmdDepartmentInsert.Parameters("id").Value = dr("ID")
                cmdDepartmentInsert.Parameters("desc").Value = Encode_String("" & dr("Description"), 20)
                cmdDepartmentInsert.Parameters("lalo").Value = dr("Lalo")
                cmdDepartmentInsert.Parameters("halo").Value = dr("Halo")
                cmdDepartmentInsert.Parameters("maxdisc").Value = dr("Maxdisc")
                cmdDepartmentInsert.Parameters("group").Value = dr("GroupID")
                cmdDepartmentInsert.Parameters("exp_code").Value = "" & dr("Exp_code")
                cmdDepartmentInsert.Parameters("isagedept").Value = dr("Isagedept")
                cmdDepartmentInsert.Parameters("imainstay").Value = dr("Imainstay")
                cmdDepartmentInsert.Parameters("lwavesoft").Value = dr("Lwavesoft")
                cmdDepartmentInsert.Parameters("nwsfcolour").Value = dr("Nwsfcolour")
                cmdDepartmentInsert.Parameters("nwsbcolour").Value = dr("Nwsbcolour")
                cmdDepartmentInsert.Parameters("nsequence").Value = dr("Nsequence")
                cmdDepartmentInsert.Parameters("lwsconsol").Value = dr("Lwsconsol")
                cmdDepartmentInsert.Parameters("ctheme").Value = "" & dr("Ctheme")
                cmdDepartmentInsert.Parameters("nthfcolour").Value = dr("Nthfcolour")
                cmdDepartmentInsert.Parameters("nthbcolour").Value = dr("Nthbcolour")
                cmdDepartmentInsert.Parameters("nlabwaredp").Value = dr("Nlabwaredp")
                cmdDepartmentInsert.Parameters("nloyalty").Value = dr("Nloyalty")
                cmdDepartmentInsert.Parameters("ldefault").Value = dr("Ldefault")
                cmdDepartmentInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdDepartmentInsert.Parameters("dtlastedit").Value = Date.Now
                ' If a row with this ID appears before a retry, the next pass's ID lookup finds it
                ' and the update-by-ID branch takes over from the insert.
                cmdDepartmentInsert.ExecuteScalar()
            Catch ex As Exception
                System.Windows.Forms.Application.DoEvents()
                cnt -= 1
                If cnt > 0 Then
                    Continue Do
                End If
                ' Reached only once the shared budget is spent, and update attempts on earlier
                ' passes may have used most of it.
                Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            Exit Do
        Loop
        ' Reached only after Exit Do, that is, after one write completed without an exception.
        Return True
    End Function

End Module
