' Copies imported shift rows into the `priceshift` table through a fixed set of parameterised
' OleDb commands held as module state. Init_Shift_commands builds every command once on the shared
' m_conn, and it must run before Process_Shift_Record, which only refills parameter values and
' executes them. For each DataRow the caller passes, the function first counts rows with the same
' upper-cased unique id and updates that row. Otherwise it counts rows with the same shift number
' and updates that row, giving it the imported unique id, or else inserts a new row. Failed writes
' are retried from one shared budget, and failures are logged with the caller's row number.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Module Touch
#Region "Member Variables"
    'member variables
    Dim cmdShiftFind As OleDbCommand
    ''' <summary>
    ''' The six command fields are Nothing until Init_Shift_commands runs. They are then reused for
    ''' every imported row, so each call overwrites the parameter values left by the previous row.
    ''' </summary>
    Dim cmdShiftInsert As OleDbCommand
    Dim cmdShiftUpdate As OleDbCommand
    Dim cmdShiftDelete As OleDbCommand
    ''' <summary>
    ''' Targets the row by `number` rather than by `cuniqueid`, so that `cuniqueid` can be one of
    ''' the columns it rewrites.
    ''' </summary>
    Dim cmdShiftUpdateID As OleDbCommand
    ''' <summary>
    ''' Returns a count, not a row, so callers only learn whether a shift with that number exists.
    ''' </summary>
    Dim cmdShiftFindID As OleDbCommand
#End Region
#Region "Commands"
    ''' <summary>
    ''' Creates the commands on whatever connection m_conn refers to at the time of the call. OleDb
    ''' binds `?` placeholders by position, not by name, so each command's Parameters.Add order must
    ''' match the order of `?` in its SQL text. The names are used only to look parameters up when
    ''' setting values.
    ''' </summary>
    Private Sub Init_Shift_commands()
        'delete shift record by unique id
        cmdShiftDelete = New OleDbCommand("DELETE FROM `priceshift` WHERE `cuniqueid`=?", m_conn)
        ' Size 0 leaves the length of the character value unconstrained by the parameter.
        cmdShiftDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        'shift find, update and insert commands by unique ID
        'find shift by unique id
        cmdShiftFind = New OleDbCommand("SELECT COUNT(*) FROM `priceshift` WHERE `cuniqueid`=?", m_conn)
        ' COUNT(*) always yields one scalar row, so ExecuteScalar gives 0 rather than nothing when
        ' no shift has this unique id.
        cmdShiftFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        'find shift by id
        cmdShiftFindID = New OleDbCommand("SELECT COUNT(*) FROM `priceshift` WHERE `number`=?", m_conn)
        ' Precision 6 and scale 0 describe `number` as a whole number of up to six digits, and the
        ' other commands declare it the same way.
        cmdShiftFindID.Parameters.Add(New OleDbParameter("number", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "number", DataRowVersion.Current, False, Nothing))

        'update shift details by unique row ID
        cmdShiftUpdate = New OleDbCommand("UPDATE `priceshift` SET `number`=?, `title`=?, `plevel`=?, `startdate`=?, `enddate`=?, `starttime`=?, `endtime`=?, " _
                                & "`sunday`=?, `monday`=?, `tuesday`=?, `wednesday`=?, `thursday`=?, `friday`=?, `saturday`=?, `lonstop`=?, `mplu`=? " _
                                & "WHERE `cuniqueid`=?", m_conn)
        ' Seventeen parameters follow in the same order as the SET list. `cuniqueid` is added last
        ' because its `?` sits in the WHERE clause after all the SET placeholders.
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("number", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "number", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "title", DataRowVersion.Current, False, Nothing))
        ' `plevel` is declared with precision 1, a single digit, in all three write commands.
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("plevel", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "plevel", DataRowVersion.Current, False, Nothing))
        ' Dates go as DBDate values, while the start and end times below are passed as Char
        ' strings, not as date/time types.
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("startdate", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "startdate", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("enddate", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "enddate", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("starttime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "starttime", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("endtime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "endtime", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("sunday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sunday", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("monday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "monday", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("tuesday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tuesday", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("wednesday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "wednesday", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("thursday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "thursday", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("friday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "friday", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("saturday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "saturday", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("lonstop", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lonstop", DataRowVersion.Current, False, Nothing))
        ' LongVarChar lets `mplu` carry text longer than the fixed Char parameters.
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("mplu", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mplu", DataRowVersion.Current, False, Nothing))
        cmdShiftUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))

        'update shift details by number
        cmdShiftUpdateID = New OleDbCommand("UPDATE `priceshift` SET `cuniqueid`=?, `title`=?, `plevel`=?, `startdate`=?, `enddate`=?, `starttime`=?, `endtime`=?, " _
                                & "`sunday`=?, `monday`=?, `tuesday`=?, `wednesday`=?, `thursday`=?, `friday`=?, `saturday`=?, `lonstop`=?, `mplu`=? " _
                                & "WHERE `number`=?", m_conn)
        ' Here `cuniqueid` comes first because it is the first SET column. `number` moves to the
        ' end to match the WHERE placeholder.
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "title", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("plevel", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "plevel", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("startdate", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "startdate", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("enddate", OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "enddate", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("starttime", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "starttime", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("endtime", OleDbType.Char, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "endtime", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("sunday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sunday", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("monday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "monday", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("tuesday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tuesday", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("wednesday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "wednesday", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("thursday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "thursday", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("friday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "friday", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("saturday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "saturday", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("lonstop", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lonstop", System.Data.DataRowVersion.Current, False, Nothing))
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("mplu", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mplu", System.Data.DataRowVersion.Current, False, Nothing))
        ' The matching key for this command, bound last to line up with `WHERE number=?`.
        cmdShiftUpdateID.Parameters.Add(New OleDbParameter("number", OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "number", System.Data.DataRowVersion.Current, False, Nothing))

        'shift insert command DB
        cmdShiftInsert = New OleDbCommand("INSERT INTO `priceshift` (`number`, `title`, `plevel`, `startdate`, `enddate`, `starttime`, `endtime`, `sunday`, `monday`, `tuesday`, `wednesday`, `thursday`, `friday`, `saturday`, `lonstop`, `cuniqueid`, `mplu`) " _
                              & "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' Insert parameters follow the column list of the INSERT statement, not the order used by
        ' the update commands.
        cmdShiftInsert.Parameters.Add(New OleDbParameter("number", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "number", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "title", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("plevel", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "plevel", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("startdate", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "startdate", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("enddate", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "enddate", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("starttime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "starttime", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("endtime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "endtime", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("sunday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sunday", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("monday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "monday", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("tuesday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tuesday", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("wednesday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "wednesday", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("thursday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "thursday", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("friday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "friday", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("saturday", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "saturday", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("lonstop", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lonstop", DataRowVersion.Current, False, Nothing))
        ' Unlike in the update commands, `cuniqueid` is placed before `mplu` here because that is
        ' its place in the INSERT column list.
        cmdShiftInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdShiftInsert.Parameters.Add(New OleDbParameter("mplu", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mplu", DataRowVersion.Current, False, Nothing))

    End Sub

    ''' <summary>
    ''' Writes one Touch_Shift row: update by unique id, else update by shift number (which also
    ''' gives the row the imported unique id), else insert. One budget of 20 write attempts is shared
    ''' by the three branches. Returns False after logging a failed find or write.
    ''' </summary>
    Public Function Process_Shift_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        ' Holds the COUNT(*) result of whichever find command ran last. Only zero versus greater
        ' than zero is tested.
        Dim found As Integer
        ' One budget for all write attempts in this call, whichever branch they come from. Each
        ' failure subtracts 1, and the call gives up when the value reaches 0. So the 1st failure
        ' leaves 19 and retries, and the 20th leaves 0, logs and returns False, making at most 20
        ' writes.
        Dim retries As Integer = 20

        ' The unique id is upper-cased here and in every write, so stored ids stay upper case and
        ' a lookup matches regardless of the casing in the import. This line runs outside any Try,
        ' so it fails with an exception if Init_Shift_commands has not been called.
        cmdShiftFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        Try
            ' With Option Strict Off, the Object returned by ExecuteScalar is converted implicitly
            ' to Integer.
            found = cmdShiftFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            ' A failed lookup is not retried and does not use up the write budget. The row is
            ' abandoned at once.
            Return False
        End Try

        ' Each pass chooses one of three writes from `found`. A successful write leaves with Exit
        ' Do, and a failed write either starts another pass with Continue Do or returns False.
        Do
            If found > 0 Then
                Try
                    ' Values are set by parameter name, but they reach the SQL by the position
                    ' fixed in Init_Shift_commands.
                    cmdShiftUpdate.Parameters("number").Value = dr("Number")
                    ' Concatenating with "" turns a DBNull title into an empty string before it is
                    ' stored. Non-text columns such as dates and day flags are passed through as
                    ' they are.
                    cmdShiftUpdate.Parameters("title").Value = "" & dr("Title")
                    cmdShiftUpdate.Parameters("plevel").Value = dr("Plevel")
                    cmdShiftUpdate.Parameters("startdate").Value = dr("Startdate")
                    cmdShiftUpdate.Parameters("enddate").Value = dr("Enddate")
                    cmdShiftUpdate.Parameters("starttime").Value = "" & dr("Starttime")
                    cmdShiftUpdate.Parameters("endtime").Value = "" & dr("Endtime")
                    cmdShiftUpdate.Parameters("sunday").Value = dr("Sunday")
                    cmdShiftUpdate.Parameters("monday").Value = dr("Monday")
                    cmdShiftUpdate.Parameters("tuesday").Value = dr("Tuesday")
                    cmdShiftUpdate.Parameters("wednesday").Value = dr("Wednesday")
                    cmdShiftUpdate.Parameters("thursday").Value = dr("Thursday")
                    cmdShiftUpdate.Parameters("friday").Value = dr("Friday")
                    cmdShiftUpdate.Parameters("saturday").Value = dr("Saturday")
                    cmdShiftUpdate.Parameters("lonstop").Value = dr("Lonstop")
                    cmdShiftUpdate.Parameters("mplu").Value = "" & dr("Mplu")
                    ' The WHERE key. It is upper-cased so that it matches the value stored by
                    ' earlier inserts and number-based updates.
                    cmdShiftUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    ' ExecuteScalar is used only to run the UPDATE, and its return value is
                    ' ignored. The number of rows affected is not checked.
                    cmdShiftUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' Lets pending window messages be processed before the next attempt. There is
                    ' no timed delay between retries.
                    Application.DoEvents()
                    retries -= 1
                    ' `found` is still above zero here, so the next pass repeats the same update
                    ' by unique id without looking the row up again.
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                ' The update succeeded, so the function skips the number lookup and insert and
                ' returns True.
                Exit Do
            End If
            ' Reached only when no row has this unique id. It then checks whether a shift with the
            ' same number already exists.
            cmdShiftFindID.Parameters("number").Value = dr("Number")
            Try
                ' This lookup runs again on every pass that reaches it, so retries act on the
                ' current state of the table.
                found = cmdShiftFindID.ExecuteScalar()
            Catch ex As Exception
                Log.Write_Log("Failed to execute find ID command for row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            If found > 0 Then
                Try
                    ' Overwrites the existing row's unique id with the imported one. A later
                    ' import of the same row will then match in the first branch.
                    cmdShiftUpdateID.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdShiftUpdateID.Parameters("title").Value = "" & dr("Title")
                    cmdShiftUpdateID.Parameters("plevel").Value = dr("Plevel")
                    cmdShiftUpdateID.Parameters("startdate").Value = dr("Startdate")
                    cmdShiftUpdateID.Parameters("enddate").Value = dr("Enddate")
                    cmdShiftUpdateID.Parameters("starttime").Value = "" & dr("Starttime")
                    cmdShiftUpdateID.Parameters("endtime").Value = "" & dr("Endtime")
                    cmdShiftUpdateID.Parameters("sunday").Value = dr("Sunday")
                    cmdShiftUpdateID.Parameters("monday").Value = dr("Monday")
                    cmdShiftUpdateID.Parameters("tuesday").Value = dr("Tuesday")
                    cmdShiftUpdateID.Parameters("wednesday").Value = dr("Wednesday")
                    cmdShiftUpdateID.Parameters("thursday").Value = dr("Thursday")
                    cmdShiftUpdateID.Parameters("friday").Value = dr("Friday")
                    cmdShiftUpdateID.Parameters("saturday").Value = dr("Saturday")
                    cmdShiftUpdateID.Parameters("lonstop").Value = dr("Lonstop")
                    cmdShiftUpdateID.Parameters("mplu").Value = "" & dr("Mplu")
                    cmdShiftUpdateID.Parameters("number").Value = dr("Number")
                    ' Runs the UPDATE keyed on `number`. As in the first branch, the result is not
                    ' examined.
                    cmdShiftUpdateID.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    ' Clearing `found` makes the next pass skip the unique-id branch and go
                    ' straight back to the number lookup, which sets `found` again.
                    found = 0
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                Exit Do
            End If
            ' Neither the unique id nor the number matched, so a new row is inserted.
            Try
                cmdShiftInsert.Parameters("number").Value = dr("Number")
                cmdShiftInsert.Parameters("title").Value = "" & dr("Title")
                cmdShiftInsert.Parameters("plevel").Value = dr("Plevel")
                cmdShiftInsert.Parameters("startdate").Value = dr("Startdate")
                cmdShiftInsert.Parameters("enddate").Value = dr("Enddate")
                cmdShiftInsert.Parameters("starttime").Value = "" & dr("Starttime")
                cmdShiftInsert.Parameters("endtime").Value = "" & dr("Endtime")
                cmdShiftInsert.Parameters("sunday").Value = dr("Sunday")
                cmdShiftInsert.Parameters("monday").Value = dr("Monday")
                cmdShiftInsert.Parameters("tuesday").Value = dr("Tuesday")
                cmdShiftInsert.Parameters("wednesday").Value = dr("Wednesday")
                cmdShiftInsert.Parameters("thursday").Value = dr("Thursday")
                cmdShiftInsert.Parameters("friday").Value = dr("Friday")
                cmdShiftInsert.Parameters("saturday").Value = dr("Saturday")
                cmdShiftInsert.Parameters("lonstop").Value = dr("Lonstop")
                cmdShiftInsert.Parameters("mplu").Value = "" & dr("Mplu")
                cmdShiftInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                ' Runs the INSERT. An error such as a clash on an existing key lands in the Catch
                ' below and uses up one attempt.
                cmdShiftInsert.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                retries -= 1
                ' A retry returns to the top with `found` at 0, so it checks the number again
                ' first. If a row with that number now exists, it is updated instead of inserted.
                If retries > 0 Then Continue Do
                Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            ' Insert succeeded, so the loop ends.
            Exit Do
        Loop
        ' Reached only through an Exit Do after a successful write. Every failure path returns
        ' False inside the loop.
        Return True
    End Function

#End Region

End Module
