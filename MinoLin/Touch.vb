' Builds the parameterized OleDb commands that find, insert, update and delete rows in the
' VATCODES and TaxShiftProfiles tables, and keeps them in module-level fields so the rest of the
' Touch module can reuse them. Init_Tax_commands creates every command against m_conn, so that
' connection must already be assigned when it runs; each command keeps the connection object it
' was given. No parameter gets a value here, so callers set each Value before executing. OleDb
' binds "?" placeholders by position, not by name, so each parameter list is added in the same
' order as the placeholders in its SQL text.
Imports System.Data.OleDb
Imports Microsoft.Win32

Partial Module Touch

    'Tax commands
    Dim cmdTaxFind, cmdTaxInsert, cmdTaxUpdate, cmdTaxDelete As OleDbCommand
    'Tax shift profiles
    Dim cmdVATShiftFind, cmdVATShiftInsert, cmdVATShiftUpdate, cmdVATShiftDelete As OleDbCommand

    'Commands initialization
    Private Sub Init_Tax_commands()
        ' A code with no matching row deletes nothing and ExecuteNonQuery returns 0 rather than
        ' raising an error.
        cmdTaxDelete = New OleDbCommand("DELETE FROM `VATCODES` WHERE `number`=?", m_conn)
        cmdTaxDelete.Parameters.Add("number", OleDbType.Numeric, 0)

        ' COUNT(*) always yields exactly one row, so ExecuteScalar returns 0 for an unknown code
        ' and a positive count when it exists, which lets a caller choose between cmdTaxUpdate and
        ' cmdTaxInsert without reading the row.
        cmdTaxFind = New OleDbCommand("SELECT COUNT(*) FROM `VATCODES` WHERE `number`=?", m_conn)
        cmdTaxFind.Parameters.Add("number", OleDbType.Numeric, 0)

        ' Names are quoted with backticks so that `desc` and the others are read as identifiers
        ' rather than SQL keywords. The key `number` is the last placeholder, in the WHERE clause,
        ' so its parameter must be added after the nine SET values.
        cmdTaxUpdate = New OleDbCommand("UPDATE `VATCODES` SET `desc`=?, `rate`=?, `caltdesc`=?, `nminvalue`=?, `nmaxvalue`=?, `lgross`=?, `ltaxontax`=?, `ldefault`=?, `LPIODEF`=? WHERE `number`=?", m_conn)
        ' The source-column and row-version arguments matter only when a data adapter runs the
        ' command over a DataRow; on direct execution the provider sends each parameter's Value.
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("desc", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "desc", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 6 with scale 4 allows two whole digits and four decimals, so the largest rate
        ' that fits is 99.9999.
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("rate", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(6, Byte), CType(4, Byte), "rate", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("caltdesc", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caltdesc", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 11 with scale 2 allows nine whole digits and two decimals, for example
        ' 123456789.12.
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nminvalue", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nminvalue", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("nmaxvalue", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nmaxvalue", System.Data.DataRowVersion.Current, False, Nothing))
        ' The four flags go out as OleDb Booleans, in the same order as lgross, ltaxontax,
        ' ldefault and LPIODEF in the SET list.
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("lgross", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lgross", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ltaxontax", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltaxontax", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldefault", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ldefault", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("LPIODEF", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LPIODEF", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 2 with scale 0 limits the key to whole numbers of at most two digits, so 99 is
        ' the largest positive code.
        cmdTaxUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("number", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "number", System.Data.DataRowVersion.Current, False, Nothing))

        ' Unlike the update, the key `number` is the first placeholder here, so it is added first
        ' and the other nine follow the column list in order.
        cmdTaxInsert = New OleDbCommand("INSERT INTO `vatcodes` (`number`, `desc`, `rate`, `caltdesc`, `nminvalue`, `nmaxvalue`, `lgross`, `ltaxontax`, `ldefault`, `LPIODEF`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' Same numeric definition as the update's key, so a code that fits one command also fits
        ' the other.
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("number", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "number", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("desc", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "desc", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("rate", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(6, Byte), CType(4, Byte), "rate", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("caltdesc", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caltdesc", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nminvalue", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nminvalue", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("nmaxvalue", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nmaxvalue", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("lgross", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lgross", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ltaxontax", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltaxontax", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldefault", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ldefault", System.Data.DataRowVersion.Current, False, Nothing))
        cmdTaxInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("LPIODEF", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LPIODEF", System.Data.DataRowVersion.Current, False, Nothing))

        'Tax Shift profiles
        cmdVATShiftInsert = New OleDbCommand("INSERT INTO `TaxShiftProfiles` (`CUNIQUEID`,`NID`,`CDESC`,`NPLEVEL`,`NPLEVELOFF`,`NTAXCODE`,`LONSTOP`,`MPRODUCTS`,`LRECALC`,`DTLASTEDIT`,`NSCREENNO`,`NPOPCLR`,`LPOP`) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?)", m_conn)
        ' Thirteen columns, thirteen placeholders and thirteen parameters, added in column order
        ' starting with the text key CUNIQUEID.
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUNIQUEID", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CUNIQUEID", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 4 with scale 0 takes whole numbers of up to four digits, e.g. 9999.
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("NID", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "NID", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("CDESC", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CDEC", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("NPLEVEL", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "NPLEVEL", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("NPLEVELOFF", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "NPLEVELOFF", System.Data.DataRowVersion.Current, False, Nothing))
        ' Precision 1 with scale 0 holds a single whole digit, 0 to 9.
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTAXCODE", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "NTAXCODE", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("LONSTOP", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LONSTOP", System.Data.DataRowVersion.Current, False, Nothing))
        ' Size 0 on a Char parameter lets ADO.NET infer the length from the value at execution
        ' time, so long text is not cut at a fixed width.
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("MPRODUCTS", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "MPRODUCTS", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("LRECALC", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LRECALC", System.Data.DataRowVersion.Current, False, Nothing))
        ' DBTimeStamp sends a date together with its time of day; the lowercase name has no effect
        ' because only the position counts.
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", System.Data.OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("NSCREENNO", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "NSCREENNO", System.Data.DataRowVersion.Current, False, Nothing))

        ' Precision 8 with scale 0 takes whole numbers of up to eight digits, e.g. 99999999.
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("NPOPCLR", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "NPOPCLR", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("LPOP", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LPOP", System.Data.DataRowVersion.Current, False, Nothing))


        ' Eleven columns are set and CUNIQUEID is the key in the WHERE clause, so the key
        ' parameter, first in the insert, comes last here. NID is not in the SET list, so an
        ' update leaves it unchanged; an unknown CUNIQUEID updates nothing and ExecuteNonQuery
        ' returns 0.
        cmdVATShiftUpdate = New OleDbCommand("Update `TAXShiftProfiles` SET `cDESC`=?,`NPLEVEL`=?,`NPLEVELOFF`=?,`NTAXCODE`=?,`LONSTOP`=?,`MPRODUCTS`=?,`LRECALC`=?,`DTLASTEDIT`=?,`NSCREENNO`=?,`NPOPCLR`=?,`LPOP`=? WHERE `CUNIQUEID`=?", m_conn)
        ' The update parameters repeat the insert definitions, minus NID and the key, so a value
        ' accepted by one command is shaped the same way for the other.
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("CDESC", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CDEC", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("NPLEVEL", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "NPLEVEL", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("NPLEVELOFF", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "NPLEVELOFF", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("NTAXCODE", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "NTAXCODE", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("LONSTOP", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LONSTOP", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("MPRODUCTS", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "MPRODUCTS", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("LRECALC", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LRECALC", System.Data.DataRowVersion.Current, False, Nothing))
        ' As in the insert, this carries both date and time of the last edit into DTLASTEDIT.
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", System.Data.OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("NSCREENNO", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "NSCREENNO", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("NPOPCLR", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "NPOPCLR", System.Data.DataRowVersion.Current, False, Nothing))
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("LPOP", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LPOP", System.Data.DataRowVersion.Current, False, Nothing))
        ' Added last to match the final placeholder; moving it earlier would shift every value
        ' into the wrong column.
        cmdVATShiftUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("CUNIQUEID", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CUNIQUEID", System.Data.DataRowVersion.Current, False, Nothing))


        ' Same single-row COUNT(*) pattern as cmdTaxFind, keyed on the text CUNIQUEID instead of a
        ' number, so ExecuteScalar gives 0 when no profile has that key.
        cmdVATShiftFind = New OleDbCommand("SELECT COUNT(*) FROM `TAXShiftProfiles` WHERE `CUNIQUEID`=?", m_conn)
        ' The Add(name, type, size) overload leaves the direction at Input, its default, and size
        ' 0 again lets the length follow the value.
        cmdVATShiftFind.Parameters.Add("CUNIQUEID", OleDbType.Char, 0)

        ' Removes the profile whose CUNIQUEID matches; a key with no row deletes nothing.
        cmdVATShiftDelete = New OleDbCommand("DELETE FROM `TAXShiftProfiles` WHERE `CUNIQUEID`=?", m_conn)
        ' Like the find command, this needs only the key value set before ExecuteNonQuery.
        cmdVATShiftDelete.Parameters.Add("CUNIQUEID", OleDbType.Char, 0)

    End Sub


End Module
