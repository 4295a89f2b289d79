' Builds the parameterized OleDb commands that read and write three tables over the shared
' connection m_conn. These are `reasons`, keyed by TITLE with 24 text slots; `Exchange`, keyed by
' Currency with a rate, a minimum and a Boolean flag; and `COMM_NAMES`, keyed by Comm_Name with an
' Exp_Code. Each table gets a COUNT(*) lookup by key plus insert, update and delete commands. The
' lookups are Public and the writers are Private to the Touch module. The three Init subs only
' create the command objects and their parameter lists, without values, so a caller must set each
' parameter's Value and have the connection open before executing. OleDb binds ? placeholders by
' position, so each run of Parameters.Add calls follows the placeholder order of its SQL text.
Imports Newtonsoft.Json
Imports System.IO.Ports
Imports System.Math
Imports System.Data.OleDb
Imports SystemMetrics.LinkManager


Partial Module Touch

    ''' <summary>
    ''' Returns the number of `reasons` rows whose TITLE equals its single parameter, so
    ''' ExecuteScalar yields 0 for an absent title and 1 or more for a present one.
    ''' </summary>
    Public cmdReasonFind As OleDbCommand

    ''' <summary>
    ''' Holds 25 positional parameters, TITLE first and then REASON1 to REASON24, matching the
    ''' column list of its INSERT.
    ''' </summary>
    Private cmdReasonInsert As OleDbCommand

    ''' <summary>
    ''' Rewrites all 24 reason columns of the rows matching one TITLE.
    ''' </summary>
    Private cmdReasonUpdate As OleDbCommand

    ''' <summary>
    ''' Takes no parameters and, having no WHERE clause, removes every row of `reasons`.
    ''' </summary>
    Private cmdReasonDelete As OleDbCommand

    ''' <summary>
    ''' Must run after m_conn has been assigned, because the OleDbCommand constructor keeps the
    ''' connection object passed to it at that moment. If m_conn is replaced later, these commands
    ''' stay on the old connection until this sub runs again. Calling it again builds fresh command
    ''' objects in place of the old ones.
    ''' </summary>
    Private Sub Init_Reason_Commands()
        'reason
        cmdReasonDelete = New OleDbCommand("DELETE FROM `reasons`", m_conn)
        ' The ? markers carry no names, and the provider fills them strictly in the order the
        ' parameters below are added. Names such as REASON1 only serve lookups by name in
        ' Parameters and the SourceColumn mapping. For example, swapping the TITLE and REASON1 Add
        ' lines would store the title in Reason1 and the first reason in TITLE.
        cmdReasonInsert = New OleDbCommand("INSERT INTO `reasons` (`TITLE`,`Reason1`,`Reason2`,`Reason3`,`Reason4`,`Reason5`,`Reason6`,`Reason7`,`Reason8`,`Reason9`,`Reason10`,`Reason11`,`Reason12`,`Reason13`,`Reason14`,`Reason15`,`Reason16`,`Reason17`,`Reason18`,`Reason19`,`Reason20`,`Reason21`,`Reason22`,`Reason23`,`Reason24`) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", m_conn)
        ' This overload sets precision and scale to 0, SourceColumn to the column name,
        ' SourceVersion to Current, SourceColumnNullMapping to False and Value to Nothing, so
        ' every parameter here starts with no value.
        cmdReasonInsert.Parameters.Add(New OleDbParameter("TITLE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TITLE", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON1", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON2", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON3", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON4", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON4", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON5", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON5", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON6", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON6", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON7", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON7", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON8", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON8", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON9", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON9", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON10", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON10", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON11", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON11", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON12", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON12", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON13", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON13", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON14", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON14", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON15", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON15", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON16", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON16", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON17", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON17", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON18", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON18", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON19", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON19", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON20", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON20", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON21", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON21", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON22", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON22", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON23", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON23", DataRowVersion.Current, False, Nothing))
        cmdReasonInsert.Parameters.Add(New OleDbParameter("REASON24", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON24", DataRowVersion.Current, False, Nothing))
        ' The 24 SET markers plus one WHERE marker give the same 25 parameters as the insert, but
        ' TITLE moves from first to last. Values filled by index for the insert would therefore
        ' land one column off if reused unchanged here.
        cmdReasonUpdate = New OleDbCommand("UPDATE `reasons` SET `REASON1`=?,`REASON2`=?,`REASON3`=?,`REASON4`=?,`REASON5`=?,`REASON6`=?,`REASON7`=?,`REASON8`=?,`REASON9`=?,`REASON10`=?, `REASON11`=?,`REASON12`=?,`REASON13`=?,`REASON14`=?,`REASON15`=?,`REASON16`=?,`REASON17`=?,`REASON18`=?,`REASON19`=?,`REASON20`=?, `REASON21`=?,`REASON22`=?,`REASON23`=?,`REASON24`=? WHERE `TITLE`=?", m_conn)
        ' REASON1 fills the first SET placeholder, and the following 23 parameters continue in
        ' column order.
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON1", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON2", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON3", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON4", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON4", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON5", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON5", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON6", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON6", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON7", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON7", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON8", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON8", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON9", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON9", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON10", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON10", DataRowVersion.Current, False, Nothing))

        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON11", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON11", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON12", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON12", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON13", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON13", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON14", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON14", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON15", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON15", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON16", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON16", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON17", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON17", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON18", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON18", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON19", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON19", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON20", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON20", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON21", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON21", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON22", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON22", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON23", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON23", DataRowVersion.Current, False, Nothing))
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("REASON24", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "REASON24", DataRowVersion.Current, False, Nothing))
        ' Added last to fill the WHERE `TITLE`=? marker; if no row has that title, nothing changes
        ' and ExecuteNonQuery returns 0.
        cmdReasonUpdate.Parameters.Add(New OleDbParameter("TITLE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TITLE", DataRowVersion.Current, False, Nothing))
        ' Counting instead of selecting rows gives one scalar that tells an existing title from a
        ' new one.
        cmdReasonFind = New OleDbCommand("SELECT COUNT(*) FROM `reasons` WHERE `TITLE`=?", m_conn)
        ' Uses the short Add overload, which sets only name, type and size; its Value must be set
        ' to the title before each execution.
        cmdReasonFind.Parameters.Add("TITLE", OleDbType.Char, 0)
    End Sub

    ''' <summary>
    ''' Counts `Exchange` rows for one Currency code; 0 means the code is not stored yet.
    ''' </summary>
    Public cmdCurrencyFind As OleDbCommand

    ''' <summary>
    ''' Four positional parameters in column order: Currency, Rate, Min, AllowChg.
    ''' </summary>
    Private cmdCurrencyInsert As OleDbCommand

    ''' <summary>
    ''' Updates Rate, Min and the flag for one Currency.
    ''' </summary>
    Private cmdCurrencyUpdate As OleDbCommand

    ''' <summary>
    ''' Unlike the reasons delete, this removes only the rows whose Currency equals its single
    ''' parameter.
    ''' </summary>
    Private cmdCurrencyDelete As OleDbCommand

    ''' <summary>
    ''' Follows the same ordering rule as Init_Reason_Commands: run it after m_conn is set, since
    ''' each command keeps the connection reference it was built with.
    ''' </summary>
    Private Sub Init_Currency_Commands()
        'Currency
        cmdCurrencyInsert = New OleDbCommand("INSERT INTO `Exchange` (`Currency`, `Rate`, `Min`, `AllowChg`) VALUES (?,?,?,?)", m_conn)
        cmdCurrencyInsert.Parameters.Add(New OleDbParameter("Currency", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Currency", DataRowVersion.Current, False, Nothing))
        ' Numeric with precision 12 and scale 6 allows up to 6 digits before the decimal point and
        ' 6 after, e.g. 123456.123456. Rate is declared the same way in the update, so both write
        ' paths describe the value alike.
        cmdCurrencyInsert.Parameters.Add(New OleDbParameter("Rate", OleDbType.Numeric, 0, ParameterDirection.Input, CType(12, Byte), CType(6, Byte), "Rate", DataRowVersion.Current, False, Nothing))
        ' Precision 10 and scale 4 leave 6 integer digits and 4 decimals, e.g. 999999.9999 as the
        ' largest positive value.
        cmdCurrencyInsert.Parameters.Add(New OleDbParameter("Min", OleDbType.Numeric, 0, ParameterDirection.Input, CType(10, Byte), CType(4, Byte), "Min", DataRowVersion.Current, False, Nothing))
        ' OleDbType.Boolean expects a Boolean Value such as True or False.
        cmdCurrencyInsert.Parameters.Add(New OleDbParameter("AllowChg", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AllowChg", DataRowVersion.Current, False, Nothing))
        ' Parameters follow the placeholder order Rate, Min, AllowChg, Currency, unlike the
        ' insert, where Currency comes first.
        cmdCurrencyUpdate = New OleDbCommand("UPDATE `Exchange` SET `Rate`=?, `Min`=?, `Allowchg`=? WHERE `Currency`=?", m_conn)
        cmdCurrencyUpdate.Parameters.Add(New OleDbParameter("Rate", OleDbType.Numeric, 0, ParameterDirection.Input, CType(12, Byte), CType(6, Byte), "Rate", DataRowVersion.Current, False, Nothing))
        cmdCurrencyUpdate.Parameters.Add(New OleDbParameter("Min", OleDbType.Numeric, 0, ParameterDirection.Input, CType(10, Byte), CType(4, Byte), "Min", DataRowVersion.Current, False, Nothing))
        cmdCurrencyUpdate.Parameters.Add(New OleDbParameter("AllowChg", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AllowChg", DataRowVersion.Current, False, Nothing))
        ' Must stay last because its marker is in the WHERE clause; moving it earlier would shift
        ' every value into the wrong column.
        cmdCurrencyUpdate.Parameters.Add(New OleDbParameter("Currency", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Currency", DataRowVersion.Current, False, Nothing))
        cmdCurrencyFind = New OleDbCommand("SELECT COUNT(*) FROM `Exchange` WHERE `Currency`=?", m_conn)
        ' The single parameter takes the currency code to count.
        cmdCurrencyFind.Parameters.Add("Currency", OleDbType.Char, 0)
        ' Deletes by key; when no row matches, nothing is removed and ExecuteNonQuery returns 0.
        cmdCurrencyDelete = New OleDbCommand("DELETE FROM `Exchange` WHERE `Currency`=?", m_conn)
        cmdCurrencyDelete.Parameters.Add("Currency", OleDbType.Char, 0)
    End Sub


    ''' <summary>
    ''' Counts `Comm_Names` rows whose Comm_Name equals the parameter; 0 means the name is absent.
    ''' </summary>
    Public cmdCommNameFind As OleDbCommand

    ''' <summary>
    ''' Two positional parameters, Comm_Name then Exp_Code.
    ''' </summary>
    Private cmdCommNameInsert As OleDbCommand

    ''' <summary>
    ''' Changes only Exp_Code; Comm_Name is the match key and this command never rewrites it.
    ''' </summary>
    Private cmdCommNameUpdate As OleDbCommand

    ''' <summary>
    ''' Removes the rows for one Comm_Name.
    ''' </summary>
    Private cmdCommNameDelete As OleDbCommand

    ''' <summary>
    ''' Like the other two Init subs, this must run after the connection object exists, and again
    ''' whenever it is replaced.
    ''' </summary>
    Private Sub Init_Commission_Commands()
        'Comm_Name
        cmdCommNameInsert = New OleDbCommand("INSERT INTO `COMM_NAMES` (`Comm_Name`, `Exp_Code`) VALUES (?,?)", m_conn)
        cmdCommNameInsert.Parameters.Add(New OleDbParameter("Comm_Name", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Comm_Name", DataRowVersion.Current, False, Nothing))
        cmdCommNameInsert.Parameters.Add(New OleDbParameter("Exp_Code", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Exp_Code", DataRowVersion.Current, False, Nothing))
        ' Exp_Code is added before Comm_Name because the SET placeholder comes before the WHERE
        ' placeholder. Reversing them would set Exp_Code to the name and match rows on the code.
        cmdCommNameUpdate = New OleDbCommand("UPDATE `COMM_NAMES` SET `Exp_Code`=? WHERE `Comm_Name`=?", m_conn)
        cmdCommNameUpdate.Parameters.Add(New OleDbParameter("Exp_Code", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Exp_Code", DataRowVersion.Current, False, Nothing))
        cmdCommNameUpdate.Parameters.Add(New OleDbParameter("Comm_Name", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Comm_Name", DataRowVersion.Current, False, Nothing))
        cmdCommNameFind = New OleDbCommand("SELECT COUNT(*) FROM `Comm_Names` WHERE `Comm_Name`=?", m_conn)
        ' The parameter name COMM_NAME differs in case from the column, but this does not affect
        ' binding, which is by position.
        cmdCommNameFind.Parameters.Add("COMM_NAME", OleDbType.Char, 0)
        cmdCommNameDelete = New OleDbCommand("DELETE FROM `Comm_Names` WHERE `Comm_Name`=?", m_conn)
        ' Has the same single-parameter shape as the lookup, so the name value is set on both in
        ' the same way.
        cmdCommNameDelete.Parameters.Add("COMM_NAME", OleDbType.Char, 0)
    End Sub


End Module
