' Builds the OleDb commands that the Touch module uses to read and write the supplier table:
' existence counts, deletes, full-row updates and an insert. Apart from the insert, each comes in
' two forms, one matched on cuniqueid and one on id. Init_Supplier_commands creates all of them
' against the module's m_conn connection and defines their parameters without values. It must
' therefore run after m_conn has been assigned and before any of these fields is used. Callers
' then fill each parameter's Value and execute the command; because OleDb binds "?" placeholders
' by position, each parameter list is added in the same order as the placeholders in its SQL text.
Option Strict Off
Option Explicit On

Imports System.data.oledb
Imports Newtonsoft.Json


Partial Module Touch
    '-------------------------------------------------------------------------------
    'GLOBAL DEFINITIONS
    ' Used for Supplier command objects....
    Private cmdSupplierFind As OleDbCommand
    ''' <summary>
    ''' Adds one complete supplier row through 18 positional parameters covering every column,
    ''' including both id and cuniqueid, so the caller supplies both identifiers along with the
    ''' dtlastedit timestamp.
    ''' </summary>
    Private cmdSupplierInsert As OleDbCommand
    ''' <summary>
    ''' Overwrites every column of the rows whose cuniqueid matches, including id, so a row can
    ''' receive a new id while keeping its cuniqueid.
    ''' </summary>
    Private cmdSupplierUpdate As OleDbCommand
    ''' <summary>
    ''' Deletes all rows with the given cuniqueid; a value that matches nothing affects zero rows,
    ''' and ExecuteNonQuery then returns 0.
    ''' </summary>
    Private cmdSupplierDelete As OleDbCommand


    ''' <summary>
    ''' Same delete as cmdSupplierDelete, but matched on id for callers that hold only that key.
    ''' </summary>
    Private cmdSupplierDeleteID As OleDbCommand
    ''' <summary>
    ''' Counts rows with the given id; ExecuteScalar yields 0 when no such row exists, and a result
    ''' above 1 means several rows share that id.
    ''' </summary>
    Private cmdSupplierFindID As OleDbCommand
    ''' <summary>
    ''' Counterpart of cmdSupplierUpdate with the roles of the keys swapped: it matches on id and
    ''' writes cuniqueid, so a row found by id can be given a new cuniqueid.
    ''' </summary>
    Private cmdSupplierUpdateID As OleDbCommand


    ''' <summary>
    ''' Creates the seven supplier commands and their parameter collections. m_conn is read at the
    ''' moment each command is constructed, so a connection assigned later is not picked up until
    ''' this runs again. Running it again replaces every field with a fresh command whose parameters
    ''' have no values.
    ''' </summary>
    Private Sub Init_Supplier_commands()

        'Database Commands for SUPPLIER Table
        cmdSupplierDelete = New OleDbCommand("DELETE FROM `SUPPLIER` WHERE `cuniqueid`=?", m_conn)
        ' Text keys use Char with size 0 throughout this method. The Value of this single
        ' parameter starts unset and must be filled before each execution.
        cmdSupplierDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)
        ' Deletes by id; the id column is matched with a placeholder declared the same way as the
        ' text keys.
        cmdSupplierDeleteID = New OleDbCommand("DELETE FROM `SUPPLIER` WHERE `id`=?", m_conn)
        ' id is declared as Char like cuniqueid, so the value the caller assigns is passed to the
        ' provider as character data.
        cmdSupplierDeleteID.Parameters.Add("id", OleDbType.Char, 0)

        ' COUNT(*) always returns one row with one value, so ExecuteScalar gives a count rather
        ' than Nothing. For example, 0 means no row carries that cuniqueid and 1 means exactly one
        ' does.
        cmdSupplierFind = New OleDbCommand("SELECT COUNT(*) FROM `SUPPLIER` WHERE `cuniqueid`=?", m_conn)
        ' Unlike the update and insert parameters, this one is added by name, type and size only,
        ' with no source column, so it is filled only through Value.
        cmdSupplierFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)
        ' Existence check on id, matching cmdSupplierFind but keyed the other way.
        cmdSupplierFindID = New OleDbCommand("SELECT COUNT(*) FROM `SUPPLIER` WHERE `id`=?", m_conn)
        ' The name "id" is only a label here; OleDb ignores parameter names and binds this value
        ' to the single "?" by position.
        cmdSupplierFindID.Parameters.Add("id", OleDbType.Char, 0)

        ' The SET list starts with id and ends with dtlastedit, 17 values in all, and the WHERE
        ' key cuniqueid takes the 18th placeholder. The Add calls below must keep exactly this
        ' order, or values shift into the wrong columns without any error.
        cmdSupplierUpdate = New OleDbCommand("UPDATE `supplier` SET `id`=?, `company`=?, `address1`=?, `address2`=?, `address3`=?, `address4`=?, `contact`=?, `tel`=?, `fax`=?, `email`=?, `comments`=?, `ccountry`=?, `cmailbox`=?, `cwebsite`=?, `cpostcode`=?, `ldefault`=?, `dtlastedit`=? WHERE `cuniqueid`=?", m_conn)
        ' Each parameter uses the full OleDbParameter constructor: input direction, zero precision
        ' and scale, a source column of the same name read from the DataRow's Current version, no
        ' null mapping and no initial value. The source column lets a data adapter fill values
        ' from a row, while direct callers set Value themselves.
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("id", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("company", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "company", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("address1", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address1", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("address2", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address2", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("address3", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address3", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("address4", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address4", System.Data.DataRowVersion.Current, false, Nothing))
        ' contact through email are plain Char fields like the address lines; only the position of
        ' each Add decides which placeholder it fills.
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("contact", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "contact", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("tel", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("fax", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("email", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email", System.Data.DataRowVersion.Current, false, Nothing))
        ' comments is declared LongVarChar instead of Char in all three write commands, because it
        ' is the one free-text column that may hold long text.
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("comments", System.Data.OleDb.OleDbType.LongVarChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "comments", System.Data.DataRowVersion.Current, false, Nothing))
        ' The c-prefixed fields that follow are plain text again, bound to the next four SET
        ' placeholders in order.
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ccountry", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccountry", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cmailbox", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmailbox", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwebsite", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwebsite", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cpostcode", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpostcode", System.Data.DataRowVersion.Current, false, Nothing))
        ' ldefault is the only Boolean parameter, so callers assign a True or False value rather
        ' than text.
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldefault", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ldefault", System.Data.DataRowVersion.Current, false, Nothing))
        ' dtlastedit is a DBTimeStamp carrying date and time. The SQL does not fill it on the
        ' server, so the caller must set the edit time in Value.
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", System.Data.OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", System.Data.DataRowVersion.Current, false, Nothing))
        ' This last parameter feeds the WHERE clause. If no row has this cuniqueid, the update
        ' changes nothing and ExecuteNonQuery returns 0; it never creates a new row.
        cmdSupplierUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("cuniqueid", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        ' id leaves the SET list, cuniqueid becomes the 17th SET value after dtlastedit, and id
        ' moves to the 18th placeholder as the WHERE key. The parameters below therefore differ in
        ' order from those of cmdSupplierUpdate.
        cmdSupplierUpdateID = New OleDbCommand("UPDATE `supplier` SET `company`=?, `address1`=?, `address2`=?, `address3`=?, `address4`=?, `contact`=?, `tel`=?, `fax`=?, `email`=?, `comments`=?, `ccountry`=?, `cmailbox`=?, `cwebsite`=?, `cpostcode`=?, `ldefault`=?, `dtlastedit`=?, `cuniqueid`=? WHERE `id`=?", m_conn)
        ' The list begins with company because id no longer sits at the start of the SET clause.
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("company", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "company", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("address1", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address1", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("address2", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address2", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("address3", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address3", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("address4", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address4", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("contact", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "contact", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("tel", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("fax", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("email", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email", System.Data.DataRowVersion.Current, false, Nothing))
        ' comments keeps the LongVarChar type here as well, so the same long text can be written
        ' through either update.
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("comments", System.Data.OleDb.OleDbType.LongVarChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "comments", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("ccountry", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccountry", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("cmailbox", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmailbox", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwebsite", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwebsite", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("cpostcode", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpostcode", System.Data.DataRowVersion.Current, false, Nothing))
        ' The Boolean ldefault and the timestamp dtlastedit keep the same types and relative order
        ' as in cmdSupplierUpdate.
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldefault", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ldefault", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", System.Data.OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", System.Data.DataRowVersion.Current, false, Nothing))
        ' cuniqueid is written here, not matched; assigning a different value replaces the row's
        ' unique identifier.
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("cuniqueid", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", System.Data.DataRowVersion.Current, false, Nothing))
        ' id is added last because its "?" in the WHERE clause comes after every SET placeholder;
        ' an id that matches no row makes the update affect zero rows.
        cmdSupplierUpdateID.Parameters.Add(New System.Data.OleDb.OleDbParameter("id", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Current, false, Nothing))


        ' In the column list, cuniqueid comes before dtlastedit, the reverse of both updates, so
        ' the final two parameters of this command follow that order. Eighteen columns match
        ' eighteen placeholders.
        cmdSupplierInsert = New OleDbCommand("INSERT INTO `supplier` (`id`, `company`, `address1`, `address2`, `address3`, `address4`, `contact`, `tel`, `fax`, `email`, `comments`, `ccountry`, `cmailbox`, `cwebsite`, `cpostcode`, `ldefault`, `cuniqueid`, `dtlastedit`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' id is inserted as Char, the same type used to match it in the delete, find and id-keyed
        ' update commands.
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("id", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("company", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "company", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("address1", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address1", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("address2", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address2", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("address3", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address3", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("address4", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address4", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("contact", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "contact", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("tel", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("fax", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("email", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email", System.Data.DataRowVersion.Current, false, Nothing))
        ' comments again uses LongVarChar, matching how the updates write it.
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("comments", System.Data.OleDb.OleDbType.LongVarChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "comments", System.Data.DataRowVersion.Current, False, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ccountry", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccountry", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cmailbox", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmailbox", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cwebsite", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cwebsite", System.Data.DataRowVersion.Current, false, Nothing))
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cpostcode", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpostcode", System.Data.DataRowVersion.Current, false, Nothing))
        ' ldefault takes the 16th position, after cpostcode, as in the column list above.
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("ldefault", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ldefault", System.Data.DataRowVersion.Current, false, Nothing))
        ' cuniqueid is the 17th value, placed before dtlastedit to match this command's column
        ' list rather than the order used by the updates.
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("cuniqueid", System.Data.OleDb.OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", System.Data.DataRowVersion.Current, false, Nothing))
        ' The insert also takes the edit timestamp from the caller, so a new row's dtlastedit is
        ' whatever Value holds when the command runs.
        cmdSupplierInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter("dtlastedit", System.Data.OleDb.OleDbType.DBTimeStamp, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", System.Data.DataRowVersion.Current, false, Nothing))

    End Sub


End Module
