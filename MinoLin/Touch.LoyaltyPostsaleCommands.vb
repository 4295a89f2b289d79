' Builds the parameterised OleDb commands used to maintain rows in the LoyaltyPointsProfiles table
' and to fill or empty the post_comments table, and keeps them in module-level fields of Touch.
' Each command is bound to the shared connection m_conn when it is built, so m_conn must already
' be assigned before either initialiser runs. Until Init_Loyalty_Commands or
' Init_Postsale_Commands is called, the matching fields stay Nothing. All SQL uses positional ?
' markers, so the order in which parameters are added is what ties each value to its column, not
' the parameter names.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Module Touch

    ''' <summary>
    ''' Public so that code outside this file can run it; ExecuteScalar on it returns the number of
    ''' profiles with a given CUNIQUEID, which is 0 when there is none, so a caller can decide
    ''' between insert and update.
    ''' </summary>
    Public cmdLoyaltyFind As OleDbCommand

    ''' <summary>
    ''' The insert, update and delete commands are private to the Touch module and are only created
    ''' by Init_Loyalty_Commands; any use before that call finds Nothing.
    ''' </summary>
    Private cmdLoyaltyInsert As OleDbCommand
    Private cmdLoyaltyUpdate As OleDbCommand
    Private cmdLoyaltyDelete As OleDbCommand

    ''' <summary>
    ''' The purge command takes no parameters, and the add command takes a single comment value;
    ''' both are created by Init_Postsale_Commands.
    ''' </summary>
    Private cmdPostsalePurge As OleDbCommand
    Private cmdPostsaleAdd As OleDbCommand

    '----------------------------------------------------------------------------------------------------------
    Private Sub Init_Loyalty_Commands()

        ' The column list has 29 entries and the VALUES list has 29 markers; the parameters below
        ' are added in exactly that order, so adding, removing or reordering a column means
        ' changing the SQL text and the Add calls together.
        cmdLoyaltyInsert = New OleDbCommand("INSERT INTO `LoyaltyPointsProfiles` (`CUNIQUEID`,`CNAME`,`LMonday`,`LTuesday`,`LWednesday`,`LThursday`,`LFriday`,`LSaturday`,`LSunday`,`CMostime`,`CMoendtime`,`CTustime`,`CTuendtime`,`CWestime`,`CWeendtime`,`CThstime`,`CThendtime`,`CFrstime`,`CFrendtime`,`CSastime`,`CSaendtime`,`CSustime`,`CSuendtime`,`MGroups`,`NMultiply`,`LOnstop`,`NPriority`,`NMinsalet`,`MGrpDept`) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", m_conn)
        ' Each parameter's source column and DataRowVersion.Current let a data adapter copy the
        ' value from the current version of a DataRow; a size of 0 leaves the length to be taken
        ' from the value that is supplied.
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CUNIQUEID", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CNAME", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CName", DataRowVersion.Current, False, Nothing))
        ' Seven Boolean flags, one per weekday from Monday to Sunday, follow in the same order as
        ' in the SQL.
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("LMonday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LMonday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("LTuesday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LTuesday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("LWednesday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LWednesday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("LThursday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LThursday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("LFriday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LFriday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("LSaturday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LSaturday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("LSunday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LSunday", DataRowVersion.Current, False, Nothing))
        ' Fourteen Char values come next, a start and an end value for each day from Monday to
        ' Sunday, always in the pair order start then end.
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CMostime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CMostime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CMoendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CMoendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CTustime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CTustime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CTuendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CTuendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CWestime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CWestime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CWeendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CWeendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CThstime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CThstime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CThendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CThendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CFrstime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CFrstime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CFrendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CFrendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CSastime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CSastime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CSaendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CSaendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CSustime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CSustime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("CSuendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CSuendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("MGroups", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "MGroups", DataRowVersion.Current, False, Nothing))
        ' Precision 4 and scale 0 describe a whole number of at most four digits, such as 1 or
        ' 9999.
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("NMultiply", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "NMultiply", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("LOnstop", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LOnstop", DataRowVersion.Current, False, Nothing))
        ' Precision 2 with scale 0 allows whole numbers up to 99.
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("NPriority", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "NPriority", DataRowVersion.Current, False, Nothing))
        ' Precision 12 with scale 2 allows ten digits before the decimal point and two after it,
        ' so the largest value is 9999999999.99; a value such as 15.5 is sent as 15.50.
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("NMinsalet", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 2, "NMinsalet", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyInsert.Parameters.Add(New OleDbParameter("MGrpDept", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "MGrpdept", DataRowVersion.Current, False, Nothing))

        ' Same column set as the insert, but CUNIQUEID is moved out of the SET list and into the
        ' WHERE clause; the row key is therefore not changed by an update, and 28 SET markers plus
        ' 1 WHERE marker give 29 parameters.
        cmdLoyaltyUpdate = New OleDbCommand("Update `LoyaltyPointsProfiles` SET `CNAME`=?,`LMonday`=?,`LTuesday`=?,`LWednesday`=?,`LThursday`=?,`LFriday`=?,`LSaturday`=?,`LSunday`=?,`CMostime`=?,`CMoendtime`=?,`CTustime`=?,`CTuendtime`=?,`CWestime`=?,`CWeendtime`=?,`CThstime`=?,`CThendtime`=?,`CFrstime`=?,`CFrendtime`=?,`CSastime`=?,`CSaendtime`=?,`CSustime`=?,`CSuendtime`=?,`MGroups`=?,`NMultiply`=?,`LOnstop`=?,`NPriority`=?,`NMinsalet`=?,`MGrpDept`=? WHERE `CUNIQUEID`=?", m_conn)
        ' The parameters start at CNAME because the first marker in this statement belongs to
        ' CNAME, not to the key as in the insert.
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CNAME", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CName", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("LMonday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LMonday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("LTuesday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LTuesday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("LWednesday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LWednesday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("LThursday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LThursday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("LFriday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LFriday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("LSaturday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LSaturday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("LSunday", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LSunday", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CMostime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CMostime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CMoendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CMoendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CTustime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CTustime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CTuendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CTuendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CWestime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CWestime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CWeendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CWeendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CThstime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CThstime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CThendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CThendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CFrstime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CFrstime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CFrendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CFrendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CSastime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CSastime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CSaendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CSaendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CSustime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CSustime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CSuendtime", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CSuendtime", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("MGroups", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "MGroups", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("NMultiply", OleDbType.Numeric, 0, ParameterDirection.Input, 4, 0, "NMultiply", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("LOnstop", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LOnstop", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("NPriority", OleDbType.Numeric, 0, ParameterDirection.Input, 2, 0, "NPriority", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("NMinsalet", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 2, "NMinsalet", DataRowVersion.Current, False, Nothing))
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("MGrpDept", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "MGrpdept", DataRowVersion.Current, False, Nothing))
        ' The key parameter is added last because its marker is the last one in the statement,
        ' inside the WHERE clause; if it were added first, every value would be bound to the wrong
        ' column.
        cmdLoyaltyUpdate.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CUNIQUEID", DataRowVersion.Current, False, Nothing))

        ' COUNT(*) always returns exactly one row, so the scalar result is a number even when no
        ' profile matches, and never an empty result.
        cmdLoyaltyFind = New OleDbCommand("SELECT COUNT(*) FROM `LoyaltyPointsProfiles` WHERE `CUNIQUEID`=?", m_conn)
        ' Added without a source column, so callers must set this parameter's Value directly
        ' before executing; no DataRow supplies it.
        cmdLoyaltyFind.Parameters.Add("CUNIQUEID", OleDbType.Char, 0)

        ' Removes only the rows whose CUNIQUEID equals the single parameter value; if no row
        ' matches, it runs without error and affects 0 rows.
        cmdLoyaltyDelete = New OleDbCommand("DELETE FROM `LoyaltyPointsProfiles` WHERE `CUNIQUEID`=?", m_conn)
        ' Like the find command, this parameter has no source column and its Value is set by the
        ' caller before each run.
        cmdLoyaltyDelete.Parameters.Add("CUNIQUEID", OleDbType.Char, 0)

    End Sub
    '----------------------------------------------------------------------------------------------------------
    Private Sub Init_Postsale_Commands()

        ' Inserts one comment per execution; several comments need one execution each, with the
        ' parameter value changed between them.
        cmdPostsaleAdd = New OleDbCommand("INSERT INTO `post_comments` (`COMMENT`) VALUES (?)", m_conn)
        ' The single Char parameter maps to the COMMENT column, and its size of 0 leaves the
        ' length to be taken from the text that is supplied.
        cmdPostsaleAdd.Parameters.Add(New OleDbParameter("COMMENT", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "COMMENT", DataRowVersion.Current, False, Nothing))

        ' Has no WHERE clause, so each execution deletes every row in post_comments; running it on
        ' an empty table simply affects 0 rows.
        cmdPostsalePurge = New OleDbCommand("DELETE FROM `post_comments`", m_conn)


    End Sub
    '----------------------------------------------------------------------------------------------------------

End Module
