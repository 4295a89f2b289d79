Imports MinoLin.Services
Imports System.Data.OleDb
Imports System.Management
Imports MinoLin.Models
Partial Module Touch
    ''' <summary>
    ''' Each command below is built once by Init_CustomerAddress_Commands and reused. Callers set
    ''' parameter values and execute; they do not build SQL text themselves.
    ''' </summary>
    Private cmdCustomerAddressFind As OleDbCommand
    ''' <summary>
    ''' Process_CustomerAddress_Record uses this when the find count is 0. It writes all 26 columns,
    ''' including both key columns, in one statement.
    ''' </summary>
    Private cmdCustomerAddressInsert As OleDbCommand
    ''' <summary>
    ''' Process_CustomerAddress_Record uses this when the find count is above 0. It rewrites every
    ''' non-key column of the rows that match the key pair and leaves CUNIQUEID and CCUSTID as they
    ''' are.
    ''' </summary>
    Private cmdCustomerAddressUpdate As OleDbCommand

    ''' <summary>
    ''' Init_CustomerPopulated_Commands builds this, not the address initializer. It has no
    ''' parameters, so callers run it without setting any value.
    ''' </summary>
    Private cmdCustomerPopulatedDelete As OleDbCommand

    ''' <summary>
    ''' Builds the four customeraddresses commands. OLE DB binds each ? placeholder by position, not
    ''' by name, so each Parameters.Add must follow the column order in its SQL string. Adding,
    ''' removing or reordering a column means changing both together.
    ''' </summary>
    Private Sub Init_CustomerAddress_Commands()
        ' Removes every address row for one customer, because the filter is ccustid alone.
        ' Deleting a single address would need cuniqueid as well.
        cmdCustomerAddressDelete = New OleDbCommand("DELETE FROM `customeraddresses` WHERE `ccustid`=?", m_conn)
        ' A size of 0 lets the size come from the value set at execution time.
        cmdCustomerAddressDelete.Parameters.Add("ccustid", OleDbType.Char, 0)

        ' There are 26 columns and 26 placeholders here, matched one to one by the 26 parameters
        ' that follow.
        cmdCustomerAddressInsert = New OleDbCommand("INSERT INTO `customeraddresses` (`CUNIQUEID`, `CCUSTID`, `CADDRESS1`, `CADDRESS2`, `CADDRESS3`, `CTOWN`, `CCOUNTY`, `CCOUNTRY`, `CPOSTCODE`, `DLASTEDIT`, `CMOBILE`, `CTEL`, `CTEL2`, `CFAX`, `TEL`, `TEL2`, `FAX`, `EMAIL`, `CPHONEAREA`, `CMOBAREA`, `CPHONEARE2`, `CFAXAREA`, `CPHONECTY`, `CPHONECTY2`, `CMOBCTY`, `CFAXCTY`) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", m_conn)
        ' The arguments after the type are: size 0, input direction, precision 0, scale 0, a
        ' source column, the current row version, no null mapping and a starting value of Nothing.
        ' The source column and row version are only read when a data adapter fills parameters
        ' from a row. Process_CustomerAddress_Record sets each Value itself and finds each
        ' parameter by its first argument.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' This fills the second placeholder, CCUSTID. Process_CustomerAddress_Record fills it from
        ' the row's CUSTOMERCUNIQUEID, uppercased, and not from any column named ccustid.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CCUSTID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccustid", DataRowVersion.Current, False, Nothing))
        ' The three address lines, then town, county, country and postcode, follow the order of
        ' their columns in the INSERT list, as placeholders three to nine.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CADDRESS1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddress1", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CADDRESS2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddress2", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CADDRESS3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddress3", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CTOWN", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctown", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CCOUNTY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccounty", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CCOUNTRY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccountry", DataRowVersion.Current, False, Nothing))
        ' This is the ninth placeholder. The tenth, DLASTEDIT, comes next and is the only value in
        ' this list that is not text.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CPOSTCODE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpostcode", DataRowVersion.Current, False, Nothing))
        ' This binds to DLASTEDIT by position, so the different parameter name has no effect.
        ' DBTimeStamp carries the date and the time of day.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", DataRowVersion.Current, False, Nothing))
        ' This is placeholder eleven. From here to EMAIL the contact columns keep the INSERT list
        ' order.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CMOBILE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobile", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CTEL", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctel", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CTEL2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctel2", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CFAX", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfax", DataRowVersion.Current, False, Nothing))
        ' TEL, TEL2 and FAX are separate columns from CTEL, CTEL2 and CFAX, and each is filled
        ' from its own source field of the same name.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("TEL", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("TEL2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel2", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("FAX", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", DataRowVersion.Current, False, Nothing))
        ' This is placeholder eighteen. The eight columns after it close the list.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("EMAIL", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email", DataRowVersion.Current, False, Nothing))
        ' The remaining eight parameters, CPHONEAREA through CFAXCTY, map to placeholders nineteen
        ' to twenty-six.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CPHONEAREA", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonearea", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CMOBAREA", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CPHONEARE2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoneare2", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CFAXAREA", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CPHONECTY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CPHONECTY2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty2", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CMOBCTY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobcty", DataRowVersion.Current, False, Nothing))
        ' This is the twenty-sixth and last parameter, matching the last placeholder. A column
        ' added to the INSERT needs its parameter at the same position here and a Value assignment
        ' in Process_CustomerAddress_Record.
        cmdCustomerAddressInsert.Parameters.Add(New OleDbParameter("CFAXCTY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxcty", DataRowVersion.Current, False, Nothing))

        ' There are 24 SET placeholders followed by the 2 WHERE placeholders. The parameter list
        ' therefore holds the same value columns as the insert, minus the key pair, with the key
        ' pair moved to the end.
        cmdCustomerAddressUpdate = New OleDbCommand("UPDATE `customeraddresses` SET `CADDRESS1`=?, `CADDRESS2`=?, `CADDRESS3`=?, `CTOWN`=?, `CCOUNTY`=?, `CCOUNTRY`=?, `CPOSTCODE`=?, `DLASTEDIT`=?, `CMOBILE`=?, `CTEL`=?, `CTEL2`=?, `CFAX`=?, `TEL`=?, `TEL2`=?, `FAX`=?, `EMAIL`=?, `CPHONEAREA`=?, `CMOBAREA`=?, `CPHONEARE2`=?, `CFAXAREA`=?, `CPHONECTY`=?, `CPHONECTY2`=?, `CMOBCTY`=?, `CFAXCTY`=? WHERE `cuniqueid`=? AND `ccustid`=?", m_conn)
        ' The update list starts at CADDRESS1 because the key columns are only matched in WHERE,
        ' never set. Each value column's position here is therefore its insert position minus two.
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CADDRESS1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddress1", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CADDRESS2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddress2", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CADDRESS3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddress3", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CTOWN", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctown", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CCOUNTY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccounty", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CCOUNTRY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccountry", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CPOSTCODE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpostcode", DataRowVersion.Current, False, Nothing))
        ' This is the eighth SET placeholder, DLASTEDIT. Its Value is DateTime.Now at each write
        ' and is never taken from the source row.
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CMOBILE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobile", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CTEL", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctel", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CTEL2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctel2", DataRowVersion.Current, False, Nothing))
        ' CFAX is the twelfth SET placeholder. TEL, TEL2 and FAX follow as the thirteenth to
        ' fifteenth.
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CFAX", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfax", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("TEL", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("TEL2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel2", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("FAX", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", DataRowVersion.Current, False, Nothing))
        ' EMAIL is the sixteenth SET placeholder.
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("EMAIL", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CPHONEAREA", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonearea", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CMOBAREA", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CPHONEARE2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoneare2", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CFAXAREA", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CPHONECTY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CPHONECTY2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty2", DataRowVersion.Current, False, Nothing))
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CMOBCTY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobcty", DataRowVersion.Current, False, Nothing))
        ' CFAXCTY fills the twenty-fourth and last SET placeholder, so the two key parameters
        ' after it land on positions twenty-five and twenty-six.
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CFAXCTY", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxcty", DataRowVersion.Current, False, Nothing))
        ' These last two parameters fill the WHERE clause, cuniqueid first and then ccustid.
        ' Swapping them would match the wrong row or no row at all.
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' This is the twenty-sixth parameter, the second WHERE value, matched against ccustid.
        cmdCustomerAddressUpdate.Parameters.Add(New OleDbParameter("CCUSTID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccustid", DataRowVersion.Current, False, Nothing))

        ' This returns how many rows share the key pair, so 0 means the address is not stored yet.
        ' Callers can use it to choose between the update and the insert commands.
        cmdCustomerAddressFind = New OleDbCommand("SELECT COUNT(*) FROM `customeraddresses` WHERE `cuniqueid`=? AND `ccustid`=?", m_conn)
        ' The find command's parameters use lowercase names, and Process_CustomerAddress_Record
        ' reads them by those names. This first one fills cuniqueid.
        cmdCustomerAddressFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)
        ' This is the second placeholder, ccustid. It takes the same uppercased CUSTOMERCUNIQUEID
        ' that the writes use, so the find and the update test the same key pair.
        cmdCustomerAddressFind.Parameters.Add("ccustid", OleDbType.Char, 0)
    End Sub

    ''' <summary>
    ''' Writes one Touch_Customer_Address row, matched on its unique id together with the owning
    ''' customer's unique id (CUSTOMERCUNIQUEID, as for customer cards): update when found, else
    ''' insert. Each write is tried up to 20 times. Returns False after logging a failed find or write.
    ''' </summary>
    Public Function Process_CustomerAddress_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        ' This receives the COUNT(*) result. ExecuteScalar returns an Object, which is converted
        ' to Integer on assignment. It is set once and is not read again inside the retry loop.
        Dim cnt As Integer
        ' Both branches share this one budget. Each failed write subtracts one before the test, so
        ' the 1st failure leaves 19 and retries, and the 20th failure leaves 0 and gives up, which
        ' allows at most 20 attempts.
        Dim retries As Integer = 20

        ' Both key values are uppercased here and in every write, so a row inserted by this method
        ' is found again later even if the source ids differ in case.
        cmdCustomerAddressFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        ' The owner key comes from CUSTOMERCUNIQUEID in the source row, while the stored column is
        ' ccustid.
        cmdCustomerAddressFind.Parameters("ccustid").Value = UCase(dr("CUSTOMERCUNIQUEID"))
        Try
            ' A failed find returns at once without using the retry budget. Only the writes are
            ' retried.
            cnt = cmdCustomerAddressFind.ExecuteScalar()
        Catch ex As Exception
            ' rownum appears only in log messages, where it identifies which source row failed.
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            ' False tells the caller this row was not written, and the table is not touched on
            ' this path.
            Return False
        End Try

        ' The loop runs once when the write succeeds. A Continue Do from a Catch restarts it, and
        ' because cnt is not recomputed the same branch runs again, so a failed update stays an
        ' update and a failed insert stays an insert.
        Do
            ' Any count above 0 takes the update path. If several rows share the key pair, the
            ' update's WHERE matches and rewrites all of them.
            If cnt > 0 Then
                Try
                    ' Concatenating with the empty string turns a DBNull field into an empty
                    ' string, so missing source values are stored as empty text, not NULL. Every
                    ' text column below is filled the same way.
                    cmdCustomerAddressUpdate.Parameters("CADDRESS1").Value = "" & dr("CADDRESS1")
                    cmdCustomerAddressUpdate.Parameters("CADDRESS2").Value = "" & dr("CADDRESS2")
                    cmdCustomerAddressUpdate.Parameters("CADDRESS3").Value = "" & dr("CADDRESS3")
                    cmdCustomerAddressUpdate.Parameters("CTOWN").Value = "" & dr("CTOWN")
                    cmdCustomerAddressUpdate.Parameters("CCOUNTY").Value = "" & dr("CCOUNTY")
                    cmdCustomerAddressUpdate.Parameters("CCOUNTRY").Value = "" & dr("CCOUNTRY")
                    cmdCustomerAddressUpdate.Parameters("CPOSTCODE").Value = "" & dr("CPOSTCODE")
                    ' This is set on each attempt, so a retried write carries the time of that
                    ' attempt.
                    cmdCustomerAddressUpdate.Parameters("dtlastedit").Value = DateTime.Now
                    cmdCustomerAddressUpdate.Parameters("CMOBILE").Value = "" & dr("CMOBILE")
                    cmdCustomerAddressUpdate.Parameters("CTEL").Value = "" & dr("CTEL")
                    cmdCustomerAddressUpdate.Parameters("CTEL2").Value = "" & dr("CTEL2")
                    cmdCustomerAddressUpdate.Parameters("CFAX").Value = "" & dr("CFAX")
                    cmdCustomerAddressUpdate.Parameters("TEL").Value = "" & dr("TEL")
                    cmdCustomerAddressUpdate.Parameters("TEL2").Value = "" & dr("TEL2")
                    cmdCustomerAddressUpdate.Parameters("FAX").Value = "" & dr("FAX")
                    cmdCustomerAddressUpdate.Parameters("EMAIL").Value = "" & dr("EMAIL")
                    cmdCustomerAddressUpdate.Parameters("CPHONEAREA").Value = "" & dr("CPHONEAREA")
                    cmdCustomerAddressUpdate.Parameters("CMOBAREA").Value = "" & dr("CMOBAREA")
                    cmdCustomerAddressUpdate.Parameters("CPHONEARE2").Value = "" & dr("CPHONEARE2")
                    cmdCustomerAddressUpdate.Parameters("CFAXAREA").Value = "" & dr("CFAXAREA")
                    cmdCustomerAddressUpdate.Parameters("CPHONECTY").Value = "" & dr("CPHONECTY")
                    cmdCustomerAddressUpdate.Parameters("CPHONECTY2").Value = "" & dr("CPHONECTY2")
                    cmdCustomerAddressUpdate.Parameters("CMOBCTY").Value = "" & dr("CMOBCTY")
                    cmdCustomerAddressUpdate.Parameters("CFAXCTY").Value = "" & dr("CFAXCTY")
                    ' The WHERE values repeat the find's uppercased keys, so the update targets
                    ' the rows the count saw.
                    cmdCustomerAddressUpdate.Parameters("CUNIQUEID").Value = UCase(dr("Cuniqueid"))
                    cmdCustomerAddressUpdate.Parameters("CCUSTID").Value = UCase(dr("CUSTOMERCUNIQUEID"))
                    ' This runs the UPDATE through ExecuteScalar and discards the result. The
                    ' number of changed rows is not checked, so an update that matches no row
                    ' still counts as success.
                    cmdCustomerAddressUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' This lets the application process pending window messages between attempts.
                    ' There is no wait, so the next attempt follows at once.
                    Application.DoEvents()
                    retries -= 1
                    If retries > 0 Then Continue Do
                    ' This is reached only when retries reaches 0. The message logged is the last
                    ' exception's.
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            Else
                Try
                    ' Unlike the update, the insert writes both key columns, using the same
                    ' uppercased values the find used.
                    cmdCustomerAddressInsert.Parameters("CUNIQUEID").Value = UCase(dr("Cuniqueid"))
                    cmdCustomerAddressInsert.Parameters("CCUSTID").Value = UCase(dr("CUSTOMERCUNIQUEID"))
                    cmdCustomerAddressInsert.Parameters("CADDRESS1").Value = "" & dr("CADDRESS1")
                    cmdCustomerAddressInsert.Parameters("CADDRESS2").Value = "" & dr("CADDRESS2")
                    cmdCustomerAddressInsert.Parameters("CADDRESS3").Value = "" & dr("CADDRESS3")
                    cmdCustomerAddressInsert.Parameters("CTOWN").Value = "" & dr("CTOWN")
                    cmdCustomerAddressInsert.Parameters("CCOUNTY").Value = "" & dr("CCOUNTY")
                    cmdCustomerAddressInsert.Parameters("CCOUNTRY").Value = "" & dr("CCOUNTRY")
                    cmdCustomerAddressInsert.Parameters("CPOSTCODE").Value = "" & dr("CPOSTCODE")
                    ' The same timestamp rule applies as on the update path: the current local
                    ' time of this attempt.
                    cmdCustomerAddressInsert.Parameters("dtlastedit").Value = DateTime.Now
                    cmdCustomerAddressInsert.Parameters("CMOBILE").Value = "" & dr("CMOBILE")
                    cmdCustomerAddressInsert.Parameters("CTEL").Value = "" & dr("CTEL")
                    cmdCustomerAddressInsert.Parameters("CTEL2").Value = "" & dr("CTEL2")
                    cmdCustomerAddressInsert.Parameters("CFAX").Value = "" & dr("CFAX")
                    cmdCustomerAddressInsert.Parameters("TEL").Value = "" & dr("TEL")
                    cmdCustomerAddressInsert.Parameters("TEL2").Value = "" & dr("TEL2")
                    cmdCustomerAddressInsert.Parameters("FAX").Value = "" & dr("FAX")
                    cmdCustomerAddressInsert.Parameters("EMAIL").Value = "" & dr("EMAIL")
                    cmdCustomerAddressInsert.Parameters("CPHONEAREA").Value = "" & dr("CPHONEAREA")
                    cmdCustomerAddressInsert.Parameters("CMOBAREA").Value = "" & dr("CMOBAREA")
                    cmdCustomerAddressInsert.Parameters("CPHONEARE2").Value = "" & dr("CPHONEARE2")
                    cmdCustomerAddressInsert.Parameters("CFAXAREA").Value = "" & dr("CFAXAREA")
                    cmdCustomerAddressInsert.Parameters("CPHONECTY").Value = "" & dr("CPHONECTY")
                    cmdCustomerAddressInsert.Parameters("CPHONECTY2").Value = "" & dr("CPHONECTY2")
                    cmdCustomerAddressInsert.Parameters("CMOBCTY").Value = "" & dr("CMOBCTY")
                    cmdCustomerAddressInsert.Parameters("CFAXCTY").Value = "" & dr("CFAXCTY")
                    ' The INSERT also runs through ExecuteScalar with its result ignored. Any
                    ' provider error lands in the Catch and uses the shared retry budget.
                    cmdCustomerAddressInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    If retries > 0 Then Continue Do
                    ' This is the same exit as in the update branch: after the 20th failed attempt
                    ' the insert error is logged and False is returned.
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            End If
            ' This is reached only when the chosen write completed without an exception, so the
            ' loop ends after one success.
            Exit Do
        Loop
        ' True means one write succeeded. Every failure path has already logged and returned
        ' False.
        Return True
    End Function
    ''' <summary>
    ''' Builds the customerPopulatedData commands. As with the address commands, parameter order
    ''' must follow placeholder order.
    ''' </summary>
    Private Sub Init_CustomerPopulated_Commands()
        ' There is no WHERE clause and no parameter, so running this empties the whole table and
        ' not just one customer's data.
        cmdCustomerPopulatedDelete = New OleDbCommand("DELETE FROM `customerPopulatedData`", m_conn)

        ' The four parameters below match CUNIQUEID, CCODE, CDATA and DLASTEDIT in that order.
        cmdCustomerPopulatedInsert = New OleDbCommand("INSERT INTO `customerPopulatedData` (`CUNIQUEID`, `CCODE`, `CDATA`, `DLASTEDIT`) VALUES (?,?,?,?)", m_conn)
        ' This is the first placeholder, CUNIQUEID. This table's insert has no customer id column,
        ' so cuniqueid alone identifies a row.
        cmdCustomerPopulatedInsert.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' This is the second placeholder, CCODE, with CDATA third, in INSERT column order.
        cmdCustomerPopulatedInsert.Parameters.Add(New OleDbParameter("CCODE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccode", DataRowVersion.Current, False, Nothing))
        ' The source column is spelled ccdata while the parameter is named CDATA, so code that
        ' sets Value by name must use CDATA.
        cmdCustomerPopulatedInsert.Parameters.Add(New OleDbParameter("CDATA", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccdata", DataRowVersion.Current, False, Nothing))
        ' This is the fourth placeholder, DLASTEDIT, typed as a timestamp, unlike the three text
        ' values before it.
        cmdCustomerPopulatedInsert.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", DataRowVersion.Current, False, Nothing))

        ' The row is found by cuniqueid alone, so CCode can be changed here along with CData and
        ' DLASTEDIT.
        cmdCustomerPopulatedUpdate = New OleDbCommand("UPDATE `customerPopulatedData` SET `CCode`=?, `CData`=?, `DLASTEDIT`=? WHERE `cuniqueid`=?", m_conn)
        ' This is the first SET placeholder, CCode. The SET order is CCode, CData, DLASTEDIT, and
        ' these three parameters follow it.
        cmdCustomerPopulatedUpdate.Parameters.Add(New OleDbParameter("CCODE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccode", DataRowVersion.Current, False, Nothing))
        cmdCustomerPopulatedUpdate.Parameters.Add(New OleDbParameter("CDATA", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccdata", DataRowVersion.Current, False, Nothing))
        ' This is the third SET value, DLASTEDIT, bound as a timestamp.
        cmdCustomerPopulatedUpdate.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", DataRowVersion.Current, False, Nothing))
        ' This is the only WHERE value, and it must stay last because it fills the final
        ' placeholder.
        cmdCustomerPopulatedUpdate.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))

        ' A count of 0 means no row has this cuniqueid. The filter matches the update's, so a
        ' nonzero count means the update will find a row.
        cmdCustomerPopulatedFind = New OleDbCommand("SELECT COUNT(*) FROM `customerPopulatedData` WHERE `cuniqueid`=?", m_conn)
        ' This is the only placeholder. It uses the lowercase name cuniqueid, unlike the update's
        ' CUNIQUEID, so a lookup by name must match each command's own spelling.
        cmdCustomerPopulatedFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)
    End Sub

    ''' <summary>
    ''' Builds the four customercards commands with the same positional binding rule. Each
    ''' Parameters.Add order must follow its SQL placeholders.
    ''' </summary>
    Private Sub Init_CustomerCard_Commands()
        ' Removes every card row for one customer, because the filter is CCustId alone.
        cmdCustomerCardDelete = New OleDbCommand("DELETE FROM `customercards` WHERE `CCustId`=?", m_conn)
        ' This is the single placeholder, for CCustId. With no card id in the filter, all of that
        ' customer's cards are removed at once.
        cmdCustomerCardDelete.Parameters.Add("ccustid", OleDbType.Char, 0)

        ' Five columns, five placeholders and five parameters, in matching order.
        cmdCustomerCardInsert = New OleDbCommand("INSERT INTO `customercards` (`CUNIQUEID`, `CCUSTID`, `CNUMBER`, `CNAME`, `CPHOTO`) VALUES (?,?,?,?,?)", m_conn)
        ' Placeholders one and two are the key pair, cuniqueid then ccustid, matching the first
        ' two columns of the INSERT list.
        cmdCustomerCardInsert.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdCustomerCardInsert.Parameters.Add(New OleDbParameter("CCUSTID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccustid", DataRowVersion.Current, False, Nothing))
        ' CNUMBER, CNAME and CPHOTO follow as placeholders three to five. CPHOTO is bound as text
        ' like the others.
        cmdCustomerCardInsert.Parameters.Add(New OleDbParameter("CNUMBER", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cnumber", DataRowVersion.Current, False, Nothing))
        cmdCustomerCardInsert.Parameters.Add(New OleDbParameter("CNAME", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cname", DataRowVersion.Current, False, Nothing))
        cmdCustomerCardInsert.Parameters.Add(New OleDbParameter("CPHOTO", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoto", DataRowVersion.Current, False, Nothing))

        ' The three SET values come first, then cuniqueid and CCustId for the WHERE clause.
        cmdCustomerCardUpdate = New OleDbCommand("UPDATE `customercards` SET `CNumber`=?, `CName`=?, `CPhoto`=? WHERE `cuniqueid`=? AND `CCustId`=?", m_conn)
        ' The SET order is CNumber, CName, CPhoto, and these three parameters follow it before the
        ' two WHERE keys.
        cmdCustomerCardUpdate.Parameters.Add(New OleDbParameter("CNUMBER", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cnumber", DataRowVersion.Current, False, Nothing))
        cmdCustomerCardUpdate.Parameters.Add(New OleDbParameter("CNAME", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cname", DataRowVersion.Current, False, Nothing))
        ' This is the third SET value. The WHERE keys come after it.
        cmdCustomerCardUpdate.Parameters.Add(New OleDbParameter("CPHOTO", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoto", DataRowVersion.Current, False, Nothing))
        ' This fills the first WHERE placeholder, cuniqueid. It must stay ahead of CCUSTID.
        cmdCustomerCardUpdate.Parameters.Add(New OleDbParameter("CUNIQUEID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' This is the fifth and last placeholder, the second WHERE value, matched against CCustId.
        cmdCustomerCardUpdate.Parameters.Add(New OleDbParameter("CCUSTID", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccustid", DataRowVersion.Current, False, Nothing))

        ' A count of 0 means no card row has this cuniqueid and CCustId pair. The filter matches
        ' the update's, so a nonzero count means the update will change at least one row.
        cmdCustomerCardFind = New OleDbCommand("SELECT COUNT(*) FROM `customercards` WHERE `cuniqueid`=? AND `CCustId`=?", m_conn)
        ' The find parameters are named in lowercase. This first one fills cuniqueid.
        cmdCustomerCardFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)
        ' This is the second placeholder, CCustId, so the count tests the same key pair as the
        ' update.
        cmdCustomerCardFind.Parameters.Add("ccustid", OleDbType.Char, 0)
    End Sub
End Module
