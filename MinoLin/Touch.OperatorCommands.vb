' Builds the parameterised OLE DB commands that count, delete, insert and update rows of the
' `operator` table, and keeps them in private fields of the Touch module so that other parts of
' the module can fill in parameter values and execute them. Init_Operator_Commands must run after
' m_conn holds the connection, because each command captures that connection object when it is
' constructed. There are two insert/update pairs. The plain pair writes 29 values including
' `lwavesoft`, while the V9 pair leaves that column out and writes 28. OLE DB binds each `?`
' placeholder by position, not by name, so the order of each command's Parameters collection must
' match the order of the placeholders in its SQL text.
Option Compare Binary

Imports System.Data.OleDb
Imports System.Linq
Imports System.Management
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports Newtonsoft

Partial Module Touch

    ''' <summary>
    ''' Removes every row whose `operator` equals the single parameter. The match is by equality, so
    ''' duplicate keys would all be deleted, and a key that matches nothing deletes no rows and
    ''' raises no error from the SQL itself.
    ''' </summary>
    Private cmdOperatorDelete As OleDbCommand
    ''' <summary>
    ''' Writes all 29 columns, including `lwavesoft`. Its parameter order differs from
    ''' cmdOperatorUpdate: the key comes first here, and `nsalelines` comes near the end. Parameter
    ''' values therefore cannot be copied between the two commands by index.
    ''' </summary>
    Private cmdOperatorInsert As OleDbCommand
    ''' <summary>
    ''' Rewrites every non-key column of one operator row, which is found by the key bound to the
    ''' last parameter. The key column is not in the SET list, so this command cannot change an
    ''' operator's key.
    ''' </summary>
    Private cmdOperatorUpdate As OleDbCommand

    ''' <summary>
    ''' Returns one scalar: the number of rows whose `operator` equals the parameter. It is 0 when
    ''' the key is absent and above 1 only if the table holds duplicate keys.
    ''' </summary>
    Private cmdOperatorFind As OleDbCommand

    ' V9
    Private cmdOperatorInsertV9 As OleDbCommand
    ''' <summary>
    ''' The V9 pair matches the plain insert and update except that `lwavesoft` is missing. With the
    ''' V9 update that column is left as it was, and with the V9 insert it takes whatever default
    ''' the table defines. Choosing which pair to run therefore decides whether `lwavesoft` is
    ''' written at all.
    ''' </summary>
    Private cmdOperatorUpdateV9 As OleDbCommand
    ''' <summary>
    ''' Creates all six commands in one go. Until it runs, every field above is Nothing and any use
    ''' of one throws. Calling it again replaces each command with a new object. That drops any
    ''' parameter values set on the earlier objects, and any variable still holding an old command
    ''' keeps pointing at the old one. Reassigning m_conn afterwards does not reach commands that
    ''' were already built.
    ''' </summary>
    Private Sub Init_Operator_Commands()
        ' The backticks quote identifiers. The table and its key column are both named `operator`,
        ' so the WHERE clause refers to the column.
        cmdOperatorDelete = New OleDbCommand("DELETE FROM `operator` WHERE `operator`=?", m_conn)
        ' The three-argument Add returns the new parameter. With size 0, the provider takes the
        ' length from the value assigned before execution instead of padding or truncating to a
        ' fixed width.
        cmdOperatorDelete.Parameters.Add("operator", OleDbType.Char, 0)

        ' There are 29 placeholders, filled in the order of the column list. Note that
        ' `nsalelines` is the 28th column here, after `cfollowon`, rather than next to
        ' `nsaleitems` as it is in the update. Adding a column means changing both this list and
        ' the Parameters.Add sequence below at the same position.
        cmdOperatorInsert = New OleDbCommand("INSERT INTO `operator` (`operator`, `password`, `hotcode`, `active`, `report`, `backoffice`, `training`, `signon`, `cash_drw`, `lschanges`, `msmallowed`, `ndefscreen`, `mterminals`, `ctitle`, `cqual`, `luncexport`, `nsaleitems`, `nsaletotal`, `nterminal`, `cwsempid`, `cwsgrpid`, `mpicture`, `lcashier`, `ltrainee`, `ldisable`, `cgroup`, `cfollowon`, `nsalelines`, `lwavesoft`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' The ten constructor arguments are: name, type, size 0, Input direction, precision,
        ' scale, SourceColumn, DataRowVersion.Current, no source null mapping, and an initial
        ' Value of Nothing. SourceColumn and Current let a data adapter copy each value from the
        ' current version of a DataRow. When the command is run directly, the caller must set each
        ' Value itself.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("operator", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "operator", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("password", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "password", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("hotcode", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "hotcode", System.Data.DataRowVersion.Current, False, Nothing))
        ' Boolean parameters carry the true/false flag columns. The same type is used for every
        ' logical column in all four insert/update commands.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("active", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "active", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("report", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "report", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("backoffice", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "backoffice", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("training", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "training", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("signon", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "signon", System.Data.DataRowVersion.Current, False, Nothing))
        ' Numeric with precision 1 and scale 0 declares a single whole digit. For example, drawer
        ' 3 fits, while 12 lies outside the declared range.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cash_drw", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "cash_drw", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("lschanges", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lschanges", System.Data.DataRowVersion.Current, False, Nothing))
        ' LongVarChar is the long-text type. It is used for the three columns whose names begin
        ' with m (`msmallowed`, `mterminals`, `mpicture`), and size 0 leaves their length
        ' unbounded on the client side.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("msmallowed", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "msmallowed", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 2 and scale 0 declare a whole number from 0 to 99.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ndefscreen", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "ndefscreen", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("mterminals", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mterminals", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ctitle", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctitle", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cqual", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cqual", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("luncexport", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "luncexport", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 4 and scale 0 declare a whole number of up to four digits, so 9999 is the
        ' largest value that fits.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsaleitems", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nsaleitems", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 11 and scale 2 leave 9 digits before the decimal point and 2 after it. The
        ' largest value described is 999999999.99, and a total of 1234.5 is described as 1234.50.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsaletotal", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nsaletotal", System.Data.DataRowVersion.Current, False, Nothing))
        ' Like nsaleitems, this is a four-digit whole number, covering 0 to 9999.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nterminal", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nterminal", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwsempid", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwsempid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwsgrpid", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwsgrpid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("mpicture", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mpicture", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("lcashier", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lcashier", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ltrainee", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltrainee", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldisable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ldisable", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cgroup", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cgroup", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cfollowon", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfollowon", System.Data.DataRowVersion.Current, False, Nothing))
        ' `nsalelines` uses the 32-bit Integer type, which takes no precision or scale. It sits at
        ' index 27 to match its position in the insert column list.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsalelines", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nsalelines", System.Data.DataRowVersion.Current, False, Nothing))
        ' `lwavesoft` is the last parameter, at index 28. It is the only column the V9 insert
        ' omits, so indexes 0 to 27 mean the same thing in both inserts.
        cmdOperatorInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwavesoft", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lwavesoft", System.Data.DataRowVersion.Current, False, Nothing))

        ' There are 28 SET placeholders followed by the WHERE key, for 29 parameters in total.
        ' Here `nsalelines` follows `nsaleitems` in the SET list, so its parameter index differs
        ' from the insert's. The key comes last because the WHERE clause comes last.
        cmdOperatorUpdate = New OleDbCommand("UPDATE `operator` SET `password`=?, `hotcode`=?, `active`=?, `report`=?, `backoffice`=?, `training`=?, `signon`=?, `cash_drw`=?, `lschanges`=?, `msmallowed`=?, `ndefscreen`=?, `mterminals`=?, `ctitle`=?, `cqual`=?, `luncexport`=?, `nsaleitems`=?, `nsalelines`=?, `nsaletotal`=?, `nterminal`=?, `cwsempid`=?, `cwsgrpid`=?, `mpicture`=?, `lcashier`=?, `ltrainee`=?, `ldisable`=?, `cgroup`=?, `cfollowon`=?, `lwavesoft`=? WHERE `operator`=?", m_conn)
        ' Index 0 here is `password`, not the key. Code that fills this command by index must
        ' start one position earlier than it does for the insert.
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("password", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "password", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("hotcode", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "hotcode", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("active", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "active", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("report", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "report", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("backoffice", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "backoffice", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("training", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "training", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("signon", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "signon", System.Data.DataRowVersion.Current, False, Nothing))
        ' This update repeats the insert's declarations, including the one-digit Numeric for
        ' `cash_drw`. Any change to a column's type or range must be made in all four
        ' insert/update commands.
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cash_drw", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "cash_drw", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lschanges", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lschanges", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("msmallowed", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "msmallowed", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ndefscreen", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "ndefscreen", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("mterminals", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mterminals", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ctitle", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctitle", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cqual", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cqual", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("luncexport", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "luncexport", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsaleitems", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nsaleitems", System.Data.DataRowVersion.Current, False, Nothing))
        ' `nsalelines` is at index 16, between `nsaleitems` and `nsaletotal`. This follows the SET
        ' order of this statement, not the insert's column order.
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsalelines", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nsalelines", System.Data.DataRowVersion.Current, False, Nothing))
        ' This repeats the precision 11 and scale 2 of the insert. A money value is described the
        ' same way whichever path writes the row.
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsaletotal", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nsaletotal", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nterminal", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nterminal", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwsempid", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwsempid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwsgrpid", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwsgrpid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("mpicture", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mpicture", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lcashier", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lcashier", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ltrainee", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltrainee", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldisable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ldisable", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cgroup", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cgroup", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cfollowon", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfollowon", System.Data.DataRowVersion.Current, False, Nothing))
        ' `lwavesoft` is the last SET value, at index 27. That is why the key parameter lands at
        ' index 28 in this command.
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lwavesoft", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lwavesoft", System.Data.DataRowVersion.Current, False, Nothing))
        ' The key binds the WHERE placeholder, so it must remain the final entry. If no row has
        ' this key, the update changes nothing.
        cmdOperatorUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("operator", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "operator", System.Data.DataRowVersion.Current, False, Nothing))

        ' A caller can run this with ExecuteScalar before choosing between the insert and the
        ' update. A count of 0 means no row exists for the key.
        cmdOperatorFind = New OleDbCommand("SELECT COUNT(*) FROM `operator` WHERE `operator`=?", m_conn)
        ' This is declared the same way as the delete parameter: Char with size 0, so the length
        ' follows the assigned key.
        cmdOperatorFind.Parameters.Add("operator", OleDbType.Char, 0)

        ' V9
        cmdOperatorInsertV9 = New OleDbCommand("INSERT INTO `operator` (`operator`, `password`, `hotcode`, `active`, `report`, `backoffice`, `training`, `signon`, `cash_drw`, `lschanges`, `msmallowed`, `ndefscreen`, `mterminals`, `ctitle`, `cqual`, `luncexport`, `nsaleitems`, `nsaletotal`, `nterminal`, `cwsempid`, `cwsgrpid`, `mpicture`, `lcashier`, `ltrainee`, `ldisable`, `cgroup`, `cfollowon`, `nsalelines`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' There are 28 parameters in the same order as the plain insert, minus the trailing
        ' `lwavesoft`. Code that fills indexes 0 to 27 can therefore serve both inserts.
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("operator", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "operator", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("password", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "password", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("hotcode", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "hotcode", System.Data.DataRowVersion.Current, False, Nothing))
        ' The flag columns keep their positions from the plain insert, so `active` is at index 3
        ' in both.
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("active", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "active", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("report", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "report", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("backoffice", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "backoffice", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("training", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "training", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("signon", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "signon", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cash_drw", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "cash_drw", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("lschanges", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lschanges", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("msmallowed", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "msmallowed", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ndefscreen", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "ndefscreen", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("mterminals", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mterminals", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ctitle", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctitle", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cqual", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cqual", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("luncexport", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "luncexport", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsaleitems", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nsaleitems", System.Data.DataRowVersion.Current, False, Nothing))
        ' This keeps the declaration of precision 11 and scale 2 used for the sale total in every
        ' insert and update.
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsaletotal", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nsaletotal", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("nterminal", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nterminal", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwsempid", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwsempid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwsgrpid", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwsgrpid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("mpicture", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mpicture", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("lcashier", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lcashier", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ltrainee", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltrainee", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldisable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ldisable", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cgroup", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cgroup", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cfollowon", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfollowon", System.Data.DataRowVersion.Current, False, Nothing))
        ' `nsalelines` is the last parameter here, at index 27. Nothing follows it because
        ' `lwavesoft` is not written.
        cmdOperatorInsertV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsalelines", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nsalelines", System.Data.DataRowVersion.Current, False, Nothing))

        ' There are 27 SET placeholders plus the WHERE key, for 28 parameters. Indexes 0 to 26
        ' match the plain update up to `cfollowon`. The key, however, is at index 27 here and at
        ' index 28 in the plain update, so code that sets the key by index must use a different
        ' position for each.
        cmdOperatorUpdateV9 = New OleDbCommand("UPDATE `operator` SET `password`=?, `hotcode`=?, `active`=?, `report`=?, `backoffice`=?, `training`=?, `signon`=?, `cash_drw`=?, `lschanges`=?, `msmallowed`=?, `ndefscreen`=?, `mterminals`=?, `ctitle`=?, `cqual`=?, `luncexport`=?, `nsaleitems`=?, `nsalelines`=?, `nsaletotal`=?, `nterminal`=?, `cwsempid`=?, `cwsgrpid`=?, `mpicture`=?, `lcashier`=?, `ltrainee`=?, `ldisable`=?, `cgroup`=?, `cfollowon`=? WHERE `operator`=?", m_conn)
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("password", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "password", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("hotcode", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "hotcode", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("active", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "active", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("report", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "report", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("backoffice", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "backoffice", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("training", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "training", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("signon", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "signon", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cash_drw", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "cash_drw", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("lschanges", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lschanges", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("msmallowed", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "msmallowed", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ndefscreen", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "ndefscreen", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("mterminals", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mterminals", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ctitle", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctitle", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cqual", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cqual", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("luncexport", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "luncexport", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsaleitems", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nsaleitems", System.Data.DataRowVersion.Current, False, Nothing))
        ' As in the plain update, `nsalelines` follows `nsaleitems` at index 16, which differs
        ' from its position in the V9 insert.
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsalelines", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nsalelines", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("nsaletotal", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nsaletotal", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("nterminal", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "nterminal", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwsempid", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwsempid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwsgrpid", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwsgrpid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("mpicture", System.Data.OleDb.OleDbType.[LongVarChar], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mpicture", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("lcashier", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lcashier", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ltrainee", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltrainee", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldisable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ldisable", System.Data.DataRowVersion.Current, False, Nothing))
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cgroup", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cgroup", System.Data.DataRowVersion.Current, False, Nothing))
        ' `cfollowon` is the last SET value at index 26, with nothing after it where the plain
        ' update has `lwavesoft`.
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("cfollowon", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfollowon", System.Data.DataRowVersion.Current, False, Nothing))
        ' The key is last, at index 27, binding the WHERE placeholder. This command therefore
        ' leaves `lwavesoft` and the key column unchanged.
        cmdOperatorUpdateV9.Parameters.Add(New System.Data.OleDb.OleDbParameter("operator", System.Data.OleDb.OleDbType.[Char], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "operator", System.Data.DataRowVersion.Current, False, Nothing))

    End Sub

End Module
