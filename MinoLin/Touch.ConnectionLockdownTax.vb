' Manages the OLE DB connections and the row-by-row sync for a point-of-sale data store. The main
' connection opens only when the data folder exists and no lockdown marker file is present.
' Set_Lockdown creates that marker, then polls the OPERATOR table until no terminal is in use,
' which keeps later Open_Connection calls out while the marker stands. The Init_ routines build
' reusable positional commands on the main connection. The two Process_ functions push one DataRow
' each into the tax and tax-shift tables, choosing update or insert from a prior find query and
' retrying failed attempts.
Imports System.IO
Imports System.Data.OleDb
Partial Module Touch

    ''' <summary>
    ''' Prepared commands kept for the whole module. Each is created once by its Init_ routine on
    ''' m_conn, so it can only be executed while that connection is open.
    ''' </summary>
    Private cmdEnquiryDisplayUpdate As OleDbCommand
    Private cmdMenuPurge As OleDbCommand
    Private cmdMenuAdd As OleDbCommand


    ''' <summary>
    ''' Second connection, used only by Open_Connection_Sales and Close_Connection_Sales. It is
    ''' opened independently of the lockdown check that guards the main connection.
    ''' </summary>
    Private m_connSales As OleDbConnection


    ''' <summary>
    ''' Builds the command that sets the Display flag on one Enquiry row, chosen by its physical
    ''' record number through RECNO() in the WHERE clause.
    ''' </summary>
    Private Sub Init_EnquiryDisplay_Commands()

        ' OLE DB placeholders are positional, so Display must be added before RECNO to match the
        ' order of the question marks. The parameter names only serve for lookups in code.
        cmdEnquiryDisplayUpdate = New OleDbCommand("UPDATE `Enquiry` SET `Display`=? WHERE RECNO()=?", m_conn)
        cmdEnquiryDisplayUpdate.Parameters.Add(New OleDbParameter("Display", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Display", DataRowVersion.Current, False, Nothing))
        ' Integer record number with no preset value. Callers must fill both parameters before
        ' each execute.
        cmdEnquiryDisplayUpdate.Parameters.Add("RECNO", OleDbType.Integer, 0)
    End Sub


    ''' <summary>
    ''' Prepares the full-table delete and the one-row insert for menus. The insert writes the menu
    ''' number, its title and sixteen option/description pairs.
    ''' </summary>
    Private Sub Init_Menu_Commands()


        ' The column list and the VALUES clause each hold 34 entries (Menuno, Title and 16
        ' Option/Des pairs), and the parameters below are added in the same order. Adding or
        ' removing a column means changing all three together.
        cmdMenuAdd = New OleDbCommand("INSERT INTO `menus` (`Menuno`, `Title`, `Option1`, `Des1`, `Option2`, " _
            + "`Des2`, `Option3`, `Des3`, `Option4`, `Des4`, `Option5`, `Des5`, `Option6`, `Des6`, " _
            + "`Option7`, `Des7`, `Option8`, `Des8`, `Option9`, `Des9`, `Option10`, `Des10`, `Option11`, `Des11`, " _
            + "`Option12`, `Des12`, `Option13`, `Des13`, `Option14`, `Des14`, `Option15`, `Des15`, `Option16`, `Des16`) " _
            + "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", m_conn)
        ' Menuno is Numeric with precision 6 and scale 0, so it holds whole numbers of up to six
        ' digits. The text columns that follow are Char with size 0.
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Menuno", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "Menuno", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Title", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Title", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option1", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des1", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option2", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des2", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option3", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des3", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option4", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option4", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des4", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des4", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option5", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option5", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des5", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des5", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option6", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option6", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des6", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des6", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option7", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option7", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des7", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des7", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option8", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option8", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des8", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des8", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option9", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option9", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des9", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des9", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option10", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option10", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des10", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des10", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option11", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option11", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des11", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des11", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option12", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option12", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des12", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des12", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option13", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option13", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des13", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des13", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option14", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option14", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des14", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des14", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option15", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option15", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des15", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des15", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Option16", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Option16", DataRowVersion.Current, False, Nothing))
        cmdMenuAdd.Parameters.Add(New OleDbParameter("Des16", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Des16", DataRowVersion.Current, False, Nothing))


        ' Has no WHERE clause, so executing it empties the whole menus table.
        cmdMenuPurge = New OleDbCommand("DELETE FROM `menus`", m_conn)
    End Sub


    ''' <summary>
    ''' Returns True only when the data folder exists, no lockdown marker is present, and both the
    ''' open and the session setup succeed. Every failure is logged and reported as False rather
    ''' than thrown.
    ''' </summary>
    Public Function Open_Connection() As Boolean
        If Not Directory.Exists("C:\Touch\Data") Then
            Log.Write_Log("Beltarix Pos path Not found")
            Open_Connection = False
            Exit Function
        End If

        ' This is the marker that Set_Lockdown creates. While a lockdown is in force, this check
        ' refuses the connection, including for a process that reconnects after setting it.
        If File.Exists("C:\Touch\Data\TouchLockdown.txt") Then
            Log.Write_Log("Beltarix Pos path in exclusive use buy other user")
            Open_Connection = False
            Exit Function

        End If

        Try
            m_conn.Open()
            ' Runs SET NULL OFF on the freshly opened session, so the setting applies to every
            ' later command on this connection.
            Dim cmd As OleDbCommand = New OleDbCommand("SET NULL OFF", m_conn)
            cmd.ExecuteNonQuery()
            Log.Write_Log("Beltarix Pos connection opened")
        Catch ex As Exception
            Log.Write_Log("Failed to open Beltarix Pos connection")
            Open_Connection = False
            Exit Function
        End Try

        Open_Connection = True
    End Function

    ''' <summary>
    ''' Any close error is swallowed, and the closed message is logged whatever the outcome.
    ''' </summary>
    Public Sub Close_Connection()
        Try
            m_conn.Close()
        Catch ex As Exception
        End Try
        Log.Write_Log("Beltarix Pos connection closed")
    End Sub


    ''' <summary>
    ''' Needs the main connection open, since Check_Terminals queries through it. Returns False at
    ''' once if a marker already exists, so two lockdowns cannot overlap. Otherwise it writes an
    ''' empty marker and succeeds as soon as no OPERATOR row shows an active terminal.
    ''' </summary>
    Public Function Set_Lockdown() As Boolean
        Dim writer As StreamWriter
        Dim tstop As DateTime
        Log.Write_Log("Starting lockdown")
        If File.Exists("C:\Touch\Data\TouchLockdown.txt") Then
            Log.Write_Log("Lockdown file exists")
            Return False
        End If

        ' Creating the file is the lock itself: Open_Connection tests only that the file exists,
        ' so its content stays empty.
        writer = New StreamWriter("C:\Touch\Data\TouchLockdown.txt")
        writer.Flush()
        writer.Close()
        Log.Write_Log("Created Lockdown file")

        ' The first check runs right after the marker is written, so an idle system locks down
        ' without waiting.
        If Not Check_Terminals() Then
            Log.Write_Log("Lockdown achieved")
            Return True
        End If

        ' Starts the module's LockdownTimer with a 5000 ms interval and resets nLockdown before
        ' the wait loop.
        LockdownTimer.Interval = 5000
        LockdownTimer.Enabled = True
        nLockdown = 0


        ' Wait budget of 120 seconds. With a 10 second sleep before each check, the loop makes
        ' about twelve checks, at roughly 10, 20, … 120 seconds, then gives up.
        tstop = DateTime.Now.AddSeconds(120)

        'exit if not locked down after 2 mins or successfull lockdown
        While (DateTime.Now < tstop)
            ' Blocks the calling thread for the full 10 seconds between queries.
            Threading.Thread.Sleep(10000)
            If Not Check_Terminals() Then
                Log.Write_Log("Lockdown achieved")
                Return True
            End If
        End While

        Log.Write_Log("Lockdown failed")
        ' On timeout the marker is deleted, so a failed attempt does not leave the database
        ' locked.
        Remove_Lockdown()
        Return False
    End Function

    Public Sub Remove_Lockdown()
        ' File.Delete does not throw when the file is already absent, so this can be called when
        ' no lockdown is active.
        File.Delete("C:\Touch\Data\TouchLockdown.txt")
        Log.Write_Log("Removed Lockdown file")
    End Sub

    ''' <summary>
    ''' Returns True when at least one OPERATOR row has nterminal greater than zero, which
    ''' Set_Lockdown treats as a terminal still in use. A query error propagates to the caller.
    ''' </summary>
    Private Function Check_Terminals() As Boolean

        Dim cmd = New OleDbCommand("SELECT COUNT(*) FROM `OPERATOR` WHERE `nterminal`>?", m_conn)
        Dim cntr As Integer

        cmd.Parameters.Add("nterminal", OleDbType.Numeric, 0)

        ' The threshold is fixed at zero, so any positive terminal number counts.
        cmd.Parameters("nterminal").Value = 0
        cntr = cmd.ExecuteScalar()
        If cntr > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Opens the sales connection only when its folder exists. Unlike Open_Connection, it ignores
    ''' the lockdown marker and adds the exception message to the failure log.
    ''' </summary>
    Public Function Open_Connection_Sales() As Boolean

        If Not Directory.Exists("C:\Touch\Beltarix\Livefeed") Then
            Log.Write_Log("Beltarix Pos path Not found")
            Open_Connection_Sales = False
            Exit Function
        End If

        Try
            m_connSales.Open()
            Log.Write_Log("Beltarix Pos sales connection opened")
        Catch ex As Exception
            Log.Write_Log("Failed to open Beltarix Pos sales connection, " & ex.Message)
            Open_Connection_Sales = False
            Exit Function
        End Try

        Open_Connection_Sales = True
    End Function

    ''' <summary>
    ''' Mirrors Close_Connection for the sales connection: errors are swallowed and the closed
    ''' message is always logged.
    ''' </summary>
    Public Sub Close_Connection_Sales()
        Try
            m_connSales.Close()
        Catch ex As Exception
        End Try
        Log.Write_Log("Beltarix Pos sales connection closed")
    End Sub

    ''' <summary>
    ''' Upserts one tax row keyed by Number: a find query decides between update and insert, and
    ''' rownum only labels log messages. Returns True on success, or False after a logged failure.
    ''' </summary>
    Public Function Process_Tax_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        Dim res As Integer, cntr As Integer

        cmdTaxFind.Parameters("number").Value = dr("Number")
        Try
            ' A result above zero is taken as an existing row and leads to the update path. Zero
            ' leads to the insert.
            res = cmdTaxFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Process_Tax_Record = False
            Exit Function
        End Try

        ' The update is attempted up to 20 times. Each failure decrements cntr and jumps back
        ' while it is still positive, so failure 1 leaves 19, and failure 20 leaves 0 and ends in
        ' a log entry.
        cntr = 20
TRY_UPDATE:
        If res > 0 Then

            Try
                ' Description and Caltdesc pass through Encode_String with 20 before binding. The
                ' other fields are copied from the row unchanged.
                cmdTaxUpdate.Parameters("desc").Value = Encode_String(dr("Description"), 20)
                cmdTaxUpdate.Parameters("rate").Value = dr("Rate")
                cmdTaxUpdate.Parameters("caltdesc").Value = Encode_String(dr("Caltdesc"), 20)
                cmdTaxUpdate.Parameters("nminvalue").Value = dr("Nminvalue")
                cmdTaxUpdate.Parameters("nmaxvalue").Value = dr("Nmaxvalue")
                cmdTaxUpdate.Parameters("lgross").Value = dr("Lgross")
                cmdTaxUpdate.Parameters("ltaxontax").Value = dr("Ltaxontax")
                cmdTaxUpdate.Parameters("ldefault").Value = dr("Ldefault")
                cmdTaxUpdate.Parameters("lpiodef").Value = dr("Lpiodef")
                ' Parameters are set by name, so the order of these assignments does not affect
                ' binding. Only the order in which the command's parameters were created does.
                cmdTaxUpdate.Parameters("number").Value = dr("Number")

                cmdTaxUpdate.ExecuteScalar()
            Catch ex As Exception
                ' Lets pending window messages run before the next attempt.
                System.Windows.Forms.Application.DoEvents()
                cntr -= 1
                If cntr > 0 Then GoTo TRY_UPDATE
                Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                Process_Tax_Record = False
                Exit Function
            End Try
            ' Skips the insert block once the update has succeeded.
            GoTo process_exit
        End If


        ' insert

        Try
            ' The insert path has no retry here: the first failure is logged and returns False.
            cmdTaxInsert.Parameters("desc").Value = Encode_String(dr("Description"), 20)
            cmdTaxInsert.Parameters("rate").Value = dr("Rate")
            cmdTaxInsert.Parameters("caltdesc").Value = Encode_String(dr("Caltdesc"), 20)
            cmdTaxInsert.Parameters("nminvalue").Value = dr("Nminvalue")
            cmdTaxInsert.Parameters("nmaxvalue").Value = dr("Nmaxvalue")
            cmdTaxInsert.Parameters("lgross").Value = dr("Lgross")
            cmdTaxInsert.Parameters("ltaxontax").Value = dr("Ltaxontax")
            cmdTaxInsert.Parameters("ldefault").Value = dr("Ldefault")
            ' Number is assigned before lpiodef here, the reverse of the update block. Because
            ' parameters are set by name, this has no effect on binding.
            cmdTaxInsert.Parameters("number").Value = dr("Number")
            cmdTaxInsert.Parameters("lpiodef").Value = dr("Lpiodef")

            cmdTaxInsert.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
            Process_Tax_Record = False
            Exit Function
        End Try

process_exit:

        Process_Tax_Record = True
    End Function

    ''' <summary>
    ''' Same find-then-update-or-insert flow as Process_Tax_Record, keyed by CUNIQUEID. Here the
    ''' insert also retries, and no text field goes through Encode_String.
    ''' </summary>
    Public Function Process_tax_Shift_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        Dim res As Integer, cntr As Integer

        cmdVATShiftFind.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")
        Try
            res = cmdVATShiftFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Process_tax_Shift_Record = False
            Exit Function
        End Try

        cntr = 20
TRY_UPDATE:
        If res > 0 Then

            Try


                cmdVATShiftUpdate.Parameters("CDESC").Value = dr("CDESC")
                cmdVATShiftUpdate.Parameters("NPLEVEL").Value = dr("NPLEVEL")
                cmdVATShiftUpdate.Parameters("NPLEVELOFF").Value = dr("NPLEVELOFF")
                cmdVATShiftUpdate.Parameters("NTAXCODE").Value = dr("NTAXCODE")
                cmdVATShiftUpdate.Parameters("LONSTOP").Value = dr("LONSTOP")
                cmdVATShiftUpdate.Parameters("MPRODUCTS").Value = dr("MPRODUCTS")
                cmdVATShiftUpdate.Parameters("LRECALC").Value = dr("LRECALC")
                ' DTLASTEDIT is stamped with the local time of this call instead of being copied
                ' from the source row, on both update and insert.
                cmdVATShiftUpdate.Parameters("DTLASTEDIT").Value = DateTime.Now
                cmdVATShiftUpdate.Parameters("NSCREENNO").Value = dr("NSCREENNO")
                cmdVATShiftUpdate.Parameters("NPOPCLR").Value = dr("NPOPCLR")
                cmdVATShiftUpdate.Parameters("LPOP").Value = dr("LPOP")
                cmdVATShiftUpdate.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")

                cmdVATShiftUpdate.ExecuteScalar()
            Catch ex As Exception
                System.Windows.Forms.Application.DoEvents()
                cntr -= 1
                If cntr > 0 Then GoTo TRY_UPDATE
                Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                Process_tax_Shift_Record = False
                Exit Function
            End Try
            GoTo process_exit
        End If


        ' insert
        cntr = 20
' The insert gets its own 20-attempt budget, reset after the find, since the update counter is
' never touched on this path.
TRY_INSERT:
        Try
            ' Unlike the update, the insert also writes CUNIQUEID and NID, so the new row carries
            ' both identifiers from the source.
            cmdVATShiftInsert.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")
            cmdVATShiftInsert.Parameters("NID").Value = dr("NID")
            cmdVATShiftInsert.Parameters("CDESC").Value = dr("CDESC")
            cmdVATShiftInsert.Parameters("NPLEVEL").Value = dr("NPLEVEL")
            cmdVATShiftInsert.Parameters("NPLEVELOFF").Value = dr("NPLEVELOFF")
            cmdVATShiftInsert.Parameters("NTAXCODE").Value = dr("NTAXCODE")
            cmdVATShiftInsert.Parameters("LONSTOP").Value = dr("LONSTOP")
            cmdVATShiftInsert.Parameters("MPRODUCTS").Value = dr("MPRODUCTS")
            cmdVATShiftInsert.Parameters("LRECALC").Value = dr("LRECALC")
            cmdVATShiftInsert.Parameters("DTLASTEDIT").Value = DateTime.Now
            cmdVATShiftInsert.Parameters("NSCREENNO").Value = dr("NSCREENNO")
            cmdVATShiftInsert.Parameters("NPOPCLR").Value = dr("NPOPCLR")
            cmdVATShiftInsert.Parameters("LPOP").Value = dr("LPOP")

            cmdVATShiftInsert.ExecuteScalar()
        Catch ex As Exception
            System.Windows.Forms.Application.DoEvents()
            cntr -= 1
            If cntr > 0 Then GoTo TRY_INSERT
            Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
            Process_tax_Shift_Record = False
            Exit Function
        End Try

process_exit:

        Process_tax_Shift_Record = True
    End Function

End Module
