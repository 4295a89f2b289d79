' Builds the parameterised OleDb commands for three tables (stock locations, stock quantities per
' location, and hotcodes) and keeps them in fields of the Touch module for other routines to
' execute. Each Init_ routine binds its commands to whatever object m_conn holds at that moment,
' so m_conn must be assigned first, and each command field stays Nothing until its routine has
' run. Every statement uses positional "?" placeholders, so the order of the Parameters.Add calls,
' not the parameter names, decides which value fills which placeholder. The Find commands return a
' COUNT(*) that callers can check before choosing between an insert and an update.
Imports System.Data.OleDb


Partial Module Touch

    ''' <summary>
    ''' Sets up the database command objects for the stocklocation table.
    ''' </summary>
    Public cmdLocationFind As OleDbCommand
    ''' <summary>
    ''' Only the Find command is Public, so code outside the Touch module can test whether a
    ''' location exists but can only change rows through routines in this module.
    ''' </summary>
    Private cmdLocationInsert As OleDbCommand
    Private cmdLocationUpdate As OleDbCommand
    Private cmdLocationDelete As OleDbCommand
    Private cmdLocationDeleteStocks As OleDbCommand
    ''' <summary>
    ''' Creates the location insert, update, find and delete commands, the delete for a location's
    ''' stock quantity rows, and the purge command whose field is declared further down.
    ''' </summary>
    Private Sub Init_Location_Commands()
        ' The eight parameters below are added in the same order as the eight columns in the
        ' column list, which keeps each value matched to its placeholder.
        cmdLocationInsert = New OleDbCommand("INSERT INTO `stocklocations` (`CUNIQUEID`, `CTYPE`, `CCODE`, `CDESC`, `CBRANCHID`, `LDEFAULT`,`NBRANCH`,`DTLASTEDIT`) VALUES (?,?,?,?,?,?,?,?)", m_conn)
        cmdLocationInsert.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdLocationInsert.Parameters.Add(New OleDbParameter("CTYPE", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CTYPE", DataRowVersion.Current, False, Nothing))
        cmdLocationInsert.Parameters.Add(New OleDbParameter("CCODE", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CCODE", DataRowVersion.Current, False, Nothing))
        cmdLocationInsert.Parameters.Add(New OleDbParameter("CDESC", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CDESC", DataRowVersion.Current, False, Nothing))
        cmdLocationInsert.Parameters.Add(New OleDbParameter("CBRANCHID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CBRANCHID", DataRowVersion.Current, False, Nothing))
        cmdLocationInsert.Parameters.Add(New OleDbParameter("LDEFAULT", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LDEFAULT", DataRowVersion.Current, False, Nothing))
        ' Precision 3 with scale 0 limits NBRANCH to whole numbers of up to three digits, for
        ' example 999.
        cmdLocationInsert.Parameters.Add(New OleDbParameter("NBRANCH", OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "NBRANCH", DataRowVersion.Current, False, Nothing))
        cmdLocationInsert.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dlastedit", DataRowVersion.Current, False, Nothing))

        ' The key comes last in this statement, after the seven SET placeholders, so the parameter
        ' order differs from the insert command.
        cmdLocationUpdate = New OleDbCommand("UPDATE `stocklocations` SET `CTYPE`=?, `CCODE`=?, `CDESC`=?, `CBRANCHID`=?, `LDEFAULT`=?,`NBRANCH`=?,`DTLASTEDIT`=? WHERE `cuniqueid`=?", m_conn)
        cmdLocationUpdate.Parameters.Add(New OleDbParameter("CTYPE", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CTYPE", DataRowVersion.Current, False, Nothing))
        cmdLocationUpdate.Parameters.Add(New OleDbParameter("CCODE", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CCODE", DataRowVersion.Current, False, Nothing))
        cmdLocationUpdate.Parameters.Add(New OleDbParameter("CDESC", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CDESC", DataRowVersion.Current, False, Nothing))
        cmdLocationUpdate.Parameters.Add(New OleDbParameter("CBRANCHID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CBRANCHID", DataRowVersion.Current, False, Nothing))
        cmdLocationUpdate.Parameters.Add(New OleDbParameter("LDEFAULT", OleDbType.Boolean, 0, ParameterDirection.Input, 0, 0, "LDEFAULT", DataRowVersion.Current, False, Nothing))
        cmdLocationUpdate.Parameters.Add(New OleDbParameter("NBRANCH", OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "NBRANCH", DataRowVersion.Current, False, Nothing))
        cmdLocationUpdate.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dlastedit", DataRowVersion.Current, False, Nothing))
        ' CUNIQUEID is added last because it fills the WHERE placeholder; adding it first would
        ' shift every value into the wrong column.
        cmdLocationUpdate.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))

        ' ExecuteScalar on this command returns how many rows already use the given id, 0 when
        ' none do.
        cmdLocationFind = New OleDbCommand("SELECT COUNT(*) FROM `stocklocations` WHERE `cuniqueid`=?", m_conn)
        cmdLocationFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        cmdLocationDelete = New OleDbCommand("DELETE FROM `stocklocations` WHERE `cuniqueid`=?", m_conn)
        cmdLocationDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        ' Clears the quantity rows that point at a location through CLOCID; cmdLocationDelete
        ' leaves those rows in place, so removing both needs two executions.
        cmdLocationDeleteStocks = New OleDbCommand("DELETE FROM `stockquantitiesbylocation` WHERE `CLOCID`=?", m_conn)
        cmdLocationDeleteStocks.Parameters.Add("CLOCID", OleDbType.Char, 0)

        ' With no WHERE clause and no parameters, this deletes every row in stocklocations but
        ' none of the rows in stockquantitiesbylocation.
        cmdLocationPurge = New OleDbCommand("DELETE FROM `stocklocations`", m_conn)
    End Sub

    Public cmdLevelFind As OleDbCommand
    Private cmdLevelInsert As OleDbCommand
    Private cmdLevelUpdate As OleDbCommand
    Private cmdLevelSet As OleDbCommand
    ''' <summary>
    ''' Field order in a module has no effect on initialisation; this field is filled by
    ''' Init_Location_Commands, not by Init_Level_Commands.
    ''' </summary>
    Private cmdLocationPurge As OleDbCommand
    ''' <summary>
    ''' Creates the per-location stock quantity commands, which identify a row by the pair of CPLUID
    ''' and CLOCID, plus the REINDEX command.
    ''' </summary>
    Private Sub Init_Level_Commands()

        ' Eleven placeholders match the eleven parameters below one for one, with NONORDERU last
        ' in both lists.
        cmdLevelInsert = New OleDbCommand("INSERT INTO `stockquantitiesbylocation` (`CUNIQUEID`, `CPLUID`, `NSTOCKLVL`, `DLASTSOLD`, `DLASTRECV`, `NONORDER`,`DDUEDATE`,`CLOCID`, `NBRANCH`, `DTLASTEDIT`, `NONORDERU`) VALUES (?,?,?,?,?,?,?,?,?,?,?)", m_conn)
        cmdLevelInsert.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdLevelInsert.Parameters.Add(New OleDbParameter("CPLUID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CPLUID", DataRowVersion.Current, False, Nothing))
        ' Precision 12 with scale 4 allows eight integer digits and four decimals, for example
        ' 12345678.1234; NONORDER uses scale 0 and so holds whole numbers only.
        cmdLevelInsert.Parameters.Add(New OleDbParameter("NSTOCKLVL", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 4, "NSTOCKLVL", DataRowVersion.Current, False, Nothing))
        cmdLevelInsert.Parameters.Add(New OleDbParameter("DLASTSOLD", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "DLASTSOLD", DataRowVersion.Current, False, Nothing))
        cmdLevelInsert.Parameters.Add(New OleDbParameter("DLASTRECV", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "DLASTRECV", DataRowVersion.Current, False, Nothing))
        cmdLevelInsert.Parameters.Add(New OleDbParameter("NONORDER", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 0, "NONORDER", DataRowVersion.Current, False, Nothing))
        cmdLevelInsert.Parameters.Add(New OleDbParameter("DDUEDATE", OleDbType.DBDate, 0, ParameterDirection.Input, 0, 0, "DDUEDATE", DataRowVersion.Current, False, Nothing))
        cmdLevelInsert.Parameters.Add(New OleDbParameter("CLOCID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CLOCID", DataRowVersion.Current, False, Nothing))
        cmdLevelInsert.Parameters.Add(New OleDbParameter("NBRANCH", OleDbType.Numeric, 0, ParameterDirection.Input, 3, 0, "NBRANCH", DataRowVersion.Current, False, Nothing))
        cmdLevelInsert.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dlastedit", DataRowVersion.Current, False, Nothing))
        cmdLevelInsert.Parameters.Add(New OleDbParameter("NONORDERU", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 4, "NONORDERU", DataRowVersion.Current, False, Nothing))

        ' Adds the parameter to the stored level instead of replacing it, so a stored 10 with a
        ' parameter of -2.5 becomes 7.5; when no row matches the pair, nothing changes and nothing
        ' is inserted, so cmdLevelFind can be used to check first.
        cmdLevelUpdate = New OleDbCommand("UPDATE `stockquantitiesbylocation` SET `NSTOCKLVL` = `NSTOCKLVL` + ?, `DTLASTEDIT`=? WHERE `CPLUID`=? AND `CLOCID`=?", m_conn)
        cmdLevelUpdate.Parameters.Add(New OleDbParameter("NSTOCKLVL", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 4, "NSTOCKLVL", DataRowVersion.Current, False, Nothing))
        cmdLevelUpdate.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dlastedit", DataRowVersion.Current, False, Nothing))
        cmdLevelUpdate.Parameters.Add(New OleDbParameter("CPLUID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CPLUID", DataRowVersion.Current, False, Nothing))
        cmdLevelUpdate.Parameters.Add(New OleDbParameter("CLOCID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CLOCID", DataRowVersion.Current, False, Nothing))

        ' Unlike cmdLevelUpdate, this overwrites the level, so a stored 10 with a parameter of 4
        ' becomes 4.
        cmdLevelSet = New OleDbCommand("UPDATE `stockquantitiesbylocation` SET `NSTOCKLVL`=?, `DTLASTEDIT`=? WHERE `CPLUID`=? AND `CLOCID`=?", m_conn)
        cmdLevelSet.Parameters.Add(New OleDbParameter("NSTOCKLVL", OleDbType.Numeric, 0, ParameterDirection.Input, 12, 4, "NSTOCKLVL", DataRowVersion.Current, False, Nothing))
        cmdLevelSet.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, 0, 0, "dlastedit", DataRowVersion.Current, False, Nothing))
        ' CPLUID must come before CLOCID to match the order of the two WHERE placeholders.
        cmdLevelSet.Parameters.Add(New OleDbParameter("CPLUID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CPLUID", DataRowVersion.Current, False, Nothing))
        cmdLevelSet.Parameters.Add(New OleDbParameter("CLOCID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CLOCID", DataRowVersion.Current, False, Nothing))

        ' Counts the rows for one CPLUID and CLOCID pair; a result of 0 means an insert is needed
        ' before either level update can affect anything.
        cmdLevelFind = New OleDbCommand("SELECT COUNT(*) FROM `stockquantitiesbylocation` WHERE `CPLUID`=? AND `CLOCID`=?", m_conn)
        cmdLevelFind.Parameters.Add(New OleDbParameter("CPLUID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CPLUID", DataRowVersion.Current, False, Nothing))
        cmdLevelFind.Parameters.Add(New OleDbParameter("CLOCID", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "CLOCID", DataRowVersion.Current, False, Nothing))

        ' The command text is sent without parameters, and this line is the only place the field
        ' declared at the bottom of the module is assigned.
        cmdStockLevelReindex = New OleDbCommand("REINDEX", m_conn)
    End Sub

    ''' <summary>
    ''' Initialises the Hotcode database commands. They are stored in the 'hotcodes' table.
    ''' </summary>
    Public cmdHotcodeFind As OleDbCommand
    Private cmdHotcodeInsert As OleDbCommand
    Private cmdHotcodeUpdate As OleDbCommand
    Private cmdHotcodeDelete As OleDbCommand
    ''' <summary>
    ''' Creates the hotcode insert, update, find and delete commands, all keyed on the HOTCODE
    ''' column.
    ''' </summary>
    Private Sub Init_Hotcode_Commands()

        ' HOTCODE fills the first placeholder and ACTION the second, in the order the parameters
        ' are added below.
        cmdHotcodeInsert = New OleDbCommand("INSERT INTO `hotcodes` (`HOTCODE`, `ACTION`) VALUES (?,?)", m_conn)
        cmdHotcodeInsert.Parameters.Add(New OleDbParameter("HOTCODE", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "HOTCODE", DataRowVersion.Current, False, Nothing))
        cmdHotcodeInsert.Parameters.Add(New OleDbParameter("ACTION", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "HOTCODE", DataRowVersion.Current, False, Nothing))

        ' The order is reversed from the insert: ACTION fills the SET placeholder first and
        ' HOTCODE fills the WHERE placeholder second.
        cmdHotcodeUpdate = New OleDbCommand("UPDATE `Hotcodes` SET `ACTION`=? WHERE `HOTCODE`=?", m_conn)
        cmdHotcodeUpdate.Parameters.Add(New OleDbParameter("ACTION", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "HOTCODE", DataRowVersion.Current, False, Nothing))
        cmdHotcodeUpdate.Parameters.Add(New OleDbParameter("HOTCODE", OleDbType.Char, 0, ParameterDirection.Input, 0, 0, "HOTCODE", DataRowVersion.Current, False, Nothing))

        ' Returns the number of rows that use the given hotcode, 0 when none do.
        cmdHotcodeFind = New OleDbCommand("SELECT COUNT(*) FROM `hotcodes` WHERE `HOTCODE`=?", m_conn)
        cmdHotcodeFind.Parameters.Add("HOTCODE", OleDbType.Char, 0)

        cmdHotcodeDelete = New OleDbCommand("DELETE FROM `hotcodes` WHERE `HOTCODE`=?", m_conn)
        cmdHotcodeDelete.Parameters.Add("HOTCODE", OleDbType.Char, 0)
    End Sub

    ''' <summary>
    ''' Holds the REINDEX command and stays Nothing until Init_Level_Commands has run.
    ''' </summary>
    Private cmdStockLevelReindex As OleDbCommand


End Module
