' Keeps the `groups` table in step with imported group rows through the shared OLE DB connection
' in m_conn. Init_Group_commands builds seven parameterized commands once, and
' Process_Group_Record reuses them for every row, only rebinding parameter values before each
' execution. Init_Group_commands must run before any record is processed, since the record routine
' uses the command fields without checking them. Each row is decided by COUNT(*) lookups, and any
' write that throws is retried from one counter per row.
Imports System.Data.OleDb

Partial Module Touch
    ''' <summary>
    ''' Module-level commands bound to m_conn at creation; they are shared by every call to
    ''' Process_Group_Record, which overwrites all of a command's parameter values before each run.
    ''' </summary>
    Private cmdGroupFind As OleDbCommand
    Private cmdGroupInsert As OleDbCommand
    Private cmdGroupUpdate As OleDbCommand
    Private cmdGroupDelete As OleDbCommand
    Private cmdGroupDeleteID As OleDbCommand
    Private cmdGroupFindID As OleDbCommand
    Private cmdGroupUpdateID As OleDbCommand

    ''' <summary>
    ''' OLE DB binds `?` placeholders by position, not by name, so each command's Parameters.Add
    ''' order must match its placeholder order in the SQL; the names only serve the lookups in
    ''' Process_Group_Record.
    ''' </summary>
    Private Sub Init_Group_commands()
        cmdGroupDelete = New OleDbCommand("DELETE FROM `groups` WHERE `cuniqueid`=?", m_conn)
        cmdGroupDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)
        cmdGroupDeleteID = New OleDbCommand("DELETE FROM `groups` WHERE `id`=?", m_conn)
        cmdGroupDeleteID.Parameters.Add("id", OleDbType.Char, 0)
        cmdGroupFind = New OleDbCommand("SELECT COUNT(*) FROM `groups` WHERE `cuniqueid`=?", m_conn)
        cmdGroupFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)
        cmdGroupFindID = New OleDbCommand("SELECT COUNT(*) FROM `groups` WHERE `id`=?", m_conn)
        cmdGroupFindID.Parameters.Add("id", OleDbType.Char, 0)
        ' The match is on `cuniqueid` while `id` is in the SET list, so a group found by its code
        ' also takes the imported ID.
        cmdGroupUpdate = New OleDbCommand("UPDATE `groups` SET `id`=?, `exp_code`=?, `lnsonostk`=?, `lnorefund`=?, `ldefault`=?, `dtlastedit`=?, `desc`=? WHERE `cuniqueid`=?", m_conn)
        cmdGroupUpdate.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "id", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdate.Parameters.Add(New OleDbParameter("exp_code", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "exp_code", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdate.Parameters.Add(New OleDbParameter("lnsonostk", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lnsonostk", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdate.Parameters.Add(New OleDbParameter("lnorefund", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lnorefund", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdate.Parameters.Add(New OleDbParameter("ldefault", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "ldefault", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdate.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CByte(0), CByte(0), "dtlastedit", DataRowVersion.Current, False, Nothing))
        ' Unlike its neighbours this parameter has no source-column mapping; that mapping only
        ' matters to a data adapter, and every value here is set directly.
        cmdGroupUpdate.Parameters.Add(New OleDbParameter("desc", OleDbType.Char, 0))
        cmdGroupUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' Same columns as cmdGroupUpdate with the key swapped: `id` moves last to feed the WHERE
        ' clause, and `cuniqueid` becomes a column that gets overwritten.
        cmdGroupUpdateID = New OleDbCommand("UPDATE `groups` SET `exp_code`=?, `lnsonostk`=?, `lnorefund`=?, `ldefault`=?, `dtlastedit`=?, `desc`=?, `cuniqueid`=? WHERE `id`=?", m_conn)
        cmdGroupUpdateID.Parameters.Add(New OleDbParameter("exp_code", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "exp_code", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdateID.Parameters.Add(New OleDbParameter("lnsonostk", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lnsonostk", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdateID.Parameters.Add(New OleDbParameter("lnorefund", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lnorefund", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdateID.Parameters.Add(New OleDbParameter("ldefault", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "ldefault", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdateID.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CByte(0), CByte(0), "dtlastedit", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdateID.Parameters.Add(New OleDbParameter("desc", OleDbType.Char, 0))
        cmdGroupUpdateID.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdGroupUpdateID.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "id", DataRowVersion.Current, False, Nothing))
        ' Placeholder order here differs from the update commands (`desc` second, `dtlastedit`
        ' last), and the parameters below follow it exactly.
        cmdGroupInsert = New OleDbCommand("INSERT INTO `groups` (`id`, `desc`, `exp_code`, `lnsonostk`, `lnorefund`, `ldefault`, `cuniqueid`, `dtlastedit`) VALUES (?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        cmdGroupInsert.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "id", DataRowVersion.Current, False, Nothing))
        cmdGroupInsert.Parameters.Add(New OleDbParameter("desc", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "desc", DataRowVersion.Current, False, Nothing))
        cmdGroupInsert.Parameters.Add(New OleDbParameter("exp_code", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "exp_code", DataRowVersion.Current, False, Nothing))
        cmdGroupInsert.Parameters.Add(New OleDbParameter("lnsonostk", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lnsonostk", DataRowVersion.Current, False, Nothing))
        cmdGroupInsert.Parameters.Add(New OleDbParameter("lnorefund", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lnorefund", DataRowVersion.Current, False, Nothing))
        cmdGroupInsert.Parameters.Add(New OleDbParameter("ldefault", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "ldefault", DataRowVersion.Current, False, Nothing))
        cmdGroupInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdGroupInsert.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CByte(0), CByte(0), "dtlastedit", DataRowVersion.Current, False, Nothing))
    End Sub

    ''' <summary>
    ''' Writes one imported group row (Prog_Group with Touch_Group): update by unique code, else
    ''' update by ID, else insert, as Process_Supplier_Record does. Returns True once a write
    ''' succeeds and False after logging a failure.
    ''' </summary>
    Public Function Process_Group_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean

        ' found holds the COUNT(*) of the latest lookup and picks the branch on each pass of the
        ' loop.
        Dim found As Integer, cnt As Integer
        ' The code is upper-cased here and in every write, so `ab12` is both looked up and stored
        ' as `AB12`, and case variants of one code reach the same row.
        cmdGroupFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        ' One budget of 20 attempts is shared by the three write branches.
        cnt = 20
        Try
            ' A lookup that throws returns False at once and does not draw on the retry budget.
            found = cmdGroupFind.ExecuteScalar()
        Catch ex As Exception
            Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try
        Do While True
            If found > 0 Then
                Try
                    cmdGroupUpdate.Parameters("id").Value = dr("ID")
                    cmdGroupUpdate.Parameters("exp_code").Value = "" & dr("Exp_code")
                    cmdGroupUpdate.Parameters("lnsonostk").Value = dr("Lnsonostk")
                    cmdGroupUpdate.Parameters("lnorefund").Value = dr("Lnorefund")
                    cmdGroupUpdate.Parameters("ldefault").Value = dr("Ldefault")
                    cmdGroupUpdate.Parameters("dtlastedit").Value = Date.Now
                    cmdGroupUpdate.Parameters("desc").Value = Encode_String("" & dr("Description"), 20)
                    cmdGroupUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    ' ExecuteScalar runs the write and its result is discarded, so any execution
                    ' without an exception counts as success.
                    cmdGroupUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' After pumping the message loop, the loop restarts with found unchanged, so
                    ' the same update by code is tried again; starting from 20, the 20th failure
                    ' leaves cnt at 0 and the row is logged and rejected.
                    System.Windows.Forms.Application.DoEvents()
                    cnt -= 1
                    If cnt > 0 Then
                        Continue Do
                    End If
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                ' Success leaves the loop, skipping the ID lookup and the insert.
                Exit Do
            End If
            ' Reached when no row has the code, on the first pass or on a retry that comes back
            ' with found at 0; the ID count is re-queried every time.
            cmdGroupFindID.Parameters("id").Value = UCase(dr("ID"))
            Try
                found = cmdGroupFindID.ExecuteScalar()
            Catch ex As Exception
                Write_Log("Failed to execute find ID command for row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            ' Matched by ID, so the stored unique code is replaced by the imported one.
            If found > 0 Then
                Try
                    cmdGroupUpdateID.Parameters("exp_code").Value = "" & dr("Exp_code")
                    cmdGroupUpdateID.Parameters("lnsonostk").Value = dr("Lnsonostk")
                    cmdGroupUpdateID.Parameters("lnorefund").Value = dr("Lnorefund")
                    cmdGroupUpdateID.Parameters("ldefault").Value = dr("Ldefault")
                    cmdGroupUpdateID.Parameters("dtlastedit").Value = Date.Now
                    cmdGroupUpdateID.Parameters("desc").Value = Encode_String("" & dr("Description"), 20)
                    cmdGroupUpdateID.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdGroupUpdateID.Parameters("id").Value = dr("ID")
                    ' The description passes through Encode_String with 20 in all three write
                    ' branches, so the stored text is prepared the same way however the row is
                    ' matched.
                    cmdGroupUpdateID.ExecuteScalar()
                Catch ex As Exception
                    System.Windows.Forms.Application.DoEvents()
                    cnt -= 1
                    ' Zeroing found makes the retry skip the code branch and rerun the ID lookup,
                    ' so a row removed in the meantime falls through to the insert.
                    found = 0
                    If cnt > 0 Then
                        Continue Do
                    End If
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                Exit Do
            End If
            ' Reached only when both counts are 0; `dtlastedit` takes the current time on every
            ' attempt, not once per row.
            Try
                cmdGroupInsert.Parameters("id").Value = dr("ID")
                cmdGroupInsert.Parameters("desc").Value = Encode_String("" & dr("Description"), 20)
                cmdGroupInsert.Parameters("exp_code").Value = "" & dr("Exp_code")
                cmdGroupInsert.Parameters("lnsonostk").Value = dr("Lnsonostk")
                cmdGroupInsert.Parameters("lnorefund").Value = dr("Lnorefund")
                cmdGroupInsert.Parameters("ldefault").Value = dr("Ldefault")
                cmdGroupInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdGroupInsert.Parameters("dtlastedit").Value = Date.Now
                cmdGroupInsert.ExecuteScalar()
            Catch ex As Exception
                System.Windows.Forms.Application.DoEvents()
                ' A failed insert restarts the loop with found still 0, so the next pass rechecks
                ' by ID and switches to the ID update if the row now exists.
                cnt -= 1
                If cnt > 0 Then
                    Continue Do
                End If
                Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            Exit Do
        Loop
        ' True means one write statement finished without an exception; every failure path returns
        ' False from inside the loop after logging.
        Return True
    End Function

End Module
