' Edits the SQL Server connection settings kept in cfgSettings under the Beltarix section and
' saves them. Init loads the saved values, or defaults, into the controls. Opening a drop-down
' rebuilds the server list from network enumeration, or the database list by querying the chosen
' server. The test button and OK both work from the current control values. OK first needs the
' FormEngineer dialog to return OK, then writes every value, resets a COMMS entry and saves the
' file plus a .bak copy. Init must run after New, because KeyPress_Handler uses the object Init
' creates.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.Sql
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient

Public Class FormConfigSql

    ''' <summary>
    ''' Set True until Init finishes and again while either combo list is being rebuilt.
    ''' </summary>
    Dim bLoading As Boolean = True
    Dim m_Enter As EnterKey

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each combo gets only its one saved entry, selected, so full lists are fetched only when a
    ''' drop-down opens. Update_Non_Trusted runs here so the credentials group matches the loaded
    ''' checkbox state.
    ''' </summary>
    Public Sub Init()
        ' These are the same five controls whose KeyPress events go to KeyPress_Handler, which
        ' passes Enter presses to this object.
        m_Enter = New EnterKey
        m_Enter.Add_Control(comboServer)
        m_Enter.Add_Control(chkTrusted)
        m_Enter.Add_Control(editUser)
        m_Enter.Add_Control(editPassword)
        m_Enter.Add_Control(comboDatabase)

        comboServer.Items.Add(cfgSettings.Read_Config_Value("Beltarix/Address", "localhost\garbevan"))
        comboServer.SelectedIndex = 0
        comboDatabase.Items.Add(cfgSettings.Read_Config_Value("Beltarix/Catalog", "InnovateCentral"))
        comboDatabase.SelectedIndex = 0
        editUser.Text = cfgSettings.Read_Config_Value("Beltarix/Username", "TRAYAPP")
        ' The password goes through the coded accessor, matching Write_Coded_Value on save.
        editPassword.Text = cfgSettings.Read_Coded_Value("Beltarix/Password", "DEFAULT_PASSWORD")
        chkTrusted.Checked = cfgSettings.Read_Config_Value("Beltarix/Trusted", False)
        Update_Non_Trusted()

        bLoading = False
        Refresh_Buttons()
    End Sub

    Private Sub butOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOk.Click

        ' Nothing is written unless this dialog closes with OK. Any other result returns early and
        ' leaves this form open with its edits.
        Dim f As New FormEngineer
        Dim res As DialogResult

        res = f.ShowDialog(Me)
        f.Dispose()

        If res <> DialogResult.OK Then
            Return
        End If

        ' Reads use slash paths such as Beltarix/Address, while writes pass the section and key
        ' separately.
        cfgSettings.Write_Config_Value("Beltarix", "Address", comboServer.Text)
        cfgSettings.Write_Config_Value("Beltarix", "Catalog", comboDatabase.Text)
        cfgSettings.Write_Config_Value("Beltarix", "Username", editUser.Text)
        cfgSettings.Write_Coded_Value("Beltarix", "Password", editPassword.Text)
        cfgSettings.Write_Config_Value("Beltarix", "Trusted", chkTrusted.Checked)

        cfgSettings.Write_Coded_Value("COMMS", "POLLINGSTATUS", "0")

        ' Saves to the current path, then saves again to that path with .bak appended, e.g.
        ' app.cfg and app.cfg.bak.
        cfgSettings.Save_Config_File()
        cfgSettings.Save_Config_File(cfgSettings.CurrentPath & ".bak")

        Me.Close()

    End Sub

    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCancel.Click
        Me.Close()
    End Sub

    Private Sub butTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butTest.Click
        If Test_Connection() Then
            MsgBox("Test connection succeeded.", MsgBoxStyle.Exclamation, "SQL Connection Test")
        Else
            MsgBox("Test connection failed.", MsgBoxStyle.Critical, "SQL Connection Test")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the server list while trying to reselect the entry that was typed before the
    ''' rebuild.
    ''' </summary>
    Private Sub Refresh_Server_List()

        Dim sel_str As String
        Dim oldCursor As Cursor

        sel_str = comboServer.Text

        oldCursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        bLoading = True

        comboServer.Items.Clear()
        comboServer.Items.Add("localhost")
        ' localhost is preselected only when the saved address is exactly localhost in any case.
        ' The default value with its backslash suffix does not match.
        If UCase(cfgSettings.Read_Config_Value("Beltarix/Address", "localhost\garbevan")) = "LOCALHOST" Then
            comboServer.SelectedIndex = comboServer.Items.Count - 1
            comboServer.SelectedValue = sel_str
        End If

        ' Enumerating instances on the network can take a while, which is why the wait cursor is
        ' shown first.
        Dim instance As SqlDataSourceEnumerator = SqlDataSourceEnumerator.Instance
        Dim table As DataTable = instance.GetDataSources()

        ' Display the contents of the table.
        For Each row As DataRow In table.Rows
            comboServer.Items.Add(row("ServerName"))
            ' The comparison ignores case, so a typed MYSERVER selects a listed MyServer.
            If UCase(sel_str) = UCase(row("ServerName")) Then
                comboServer.SelectedIndex = comboServer.Items.Count - 1
                comboServer.SelectedValue = row("ServerName")
            End If
        Next row

        Me.Cursor = oldCursor
        bLoading = False
    End Sub

    ''' <summary>
    ''' Lists the databases on the server named in comboServer, using the credentials currently on
    ''' screen.
    ''' </summary>
    Private Sub Refresh_Database_List()

        Dim sel_str As String
        Dim con As SqlClient.SqlConnection
        Dim comm As SqlClient.SqlCommand
        Dim dreader As SqlClient.SqlDataReader
        Dim oldCursor As Cursor

        sel_str = comboDatabase.Text

        oldCursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        bLoading = True

        comboDatabase.Items.Clear()
        ' The current text is kept as the first, selected item, so the user's choice survives the
        ' rebuild even when the server cannot be reached.
        comboDatabase.Items.Add(sel_str)
        comboDatabase.SelectedIndex = comboDatabase.Items.Count - 1

        ' No InitialCatalog is set, so the login's default database is used. With trusted security
        ' the user and password boxes are ignored.
        Dim csb As New SqlConnectionStringBuilder
        csb.DataSource = comboServer.Text
        If chkTrusted.Checked Then
            csb.IntegratedSecurity = True
        Else
            csb.UserID = editUser.Text.Trim
            csb.Password = editPassword.Text.Trim
        End If
        con = New SqlClient.SqlConnection(csb.ConnectionString)
        Try
            con.Open()
            comm = New SqlClient.SqlCommand
            comm.Connection = con
            comm.CommandType = CommandType.StoredProcedure
            comm.CommandText = "sp_databases"

            dreader = comm.ExecuteReader()
            If Not IsNothing(dreader) Then
                While dreader.Read()
                    ' Skips the system and report-server databases and the entry already added.
                    ' Example: with Sales typed and the server returning master, Sales and Stock,
                    ' the list becomes Sales, Stock.
                    If Not (UCase(dreader(0)) = "MASTER" Or UCase(dreader(0)) = "TEMPDB" Or UCase(dreader(0)) = "MODEL" Or UCase(dreader(0)) = "MSDB" Or UCase(dreader(0)) = "REPORTSERVER" Or UCase(dreader(0)) = "REPORTSERVERTEMPDB") Then
                        If UCase(dreader(0)) <> UCase(sel_str) Then
                            comboDatabase.Items.Add(dreader(0))
                        End If
                    End If
                End While
            End If

            con.Close()
            con.Dispose()
        Catch exc As Exception
            If Not (IsNothing(con)) Then
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                con.Dispose()
            End If
        End Try

        Me.Cursor = oldCursor
        bLoading = False
    End Sub

    Private Sub Update_Non_Trusted()
        If chkTrusted.Checked Then
            groupAuthentication.Enabled = False
        Else
            groupAuthentication.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True only if a connection with the on-screen server, credentials and database opens.
    ''' Any exception gives False.
    ''' </summary>
    Private Function Test_Connection() As Boolean
        Dim oldCursor As Cursor

        oldCursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim csb As New SqlConnectionStringBuilder
            csb.DataSource = comboServer.Text.Trim
            If chkTrusted.Checked Then
                csb.IntegratedSecurity = True
            Else
                csb.UserID = editUser.Text.Trim
                csb.Password = editPassword.Text.Trim
            End If
            ' Unlike the database list query, the catalog is included here, so a login that cannot
            ' open this database makes the test fail.
            csb.InitialCatalog = comboDatabase.Text.Trim
            Using conBeltarix As New SqlConnection(csb.ConnectionString)
                conBeltarix.Open()

                conBeltarix.Close()
                conBeltarix.Dispose()
            End Using

            ' The cursor is restored on both the success and failure paths.
            Me.Cursor = oldCursor
            Return True

        Catch exc As Exception
        End Try

        Me.Cursor = oldCursor
        Return False
    End Function

    Private Sub Refresh_Buttons()

        butOk.Enabled = True

        If UCase(cfgSettings.Read_Config_Value("Beltarix/Address", "localhost\garbevan")) = UCase(comboServer.Text) And UCase(cfgSettings.Read_Config_Value("Beltarix/Database", "InnovateCentral")) = UCase(comboDatabase.Text) And cfgSettings.Read_Config_Value("Beltarix/Trusted", True) = chkTrusted.Checked Then
        Else
            butOk.Enabled = True
        End If

        If Not chkTrusted.Checked Then
            If cfgSettings.Read_Config_Value("Beltarix/Username", "") <> editUser.Text.Trim OrElse cfgSettings.Read_Coded_Value("Beltarix/Password", "") <> editPassword.Text.Trim Then
                butOk.Enabled = True
            End If
        End If

    End Sub

    Private Sub comboServer_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboServer.DropDown
        Refresh_Server_List()
    End Sub

    Private Sub comboDatabase_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboDatabase.DropDown
        Refresh_Database_List()
    End Sub

    ''' <summary>
    ''' Keeps the credentials group's enabled state in step with the checkbox.
    ''' </summary>
    Private Sub chkTrusted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTrusted.CheckedChanged
        Update_Non_Trusted()
        Refresh_Buttons()
    End Sub

    ''' <summary>
    ''' Trimming on focus loss makes the box show the same trimmed value that the connection
    ''' builders use.
    ''' </summary>
    Private Sub editUser_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles editUser.LostFocus
        editUser.Text = editUser.Text.Trim
        Refresh_Buttons()
    End Sub

    Private Sub editPassword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles editPassword.LostFocus
        editPassword.Text = editPassword.Text.Trim
        Refresh_Buttons()
    End Sub

    Private Sub comboServer_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboServer.SelectedValueChanged
        Refresh_Buttons()
    End Sub

    Private Sub comboDatabase_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboDatabase.SelectedValueChanged
        Refresh_Buttons()
    End Sub

    Private Sub comboServer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboServer.LostFocus
        Refresh_Buttons()
    End Sub

    Private Sub comboDatabase_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboDatabase.LostFocus
        Refresh_Buttons()
    End Sub

    ''' <summary>
    ''' Chr(13) is the Enter key. Marking it handled keeps the control from processing it before
    ''' m_Enter receives the sender.
    ''' </summary>
    Private Sub KeyPress_Handler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboServer.KeyPress, comboDatabase.KeyPress, chkTrusted.KeyPress, editUser.KeyPress, editPassword.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            m_Enter.Next_Control(sender)
        End If
    End Sub


    Private Sub editPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editPassword.TextChanged

    End Sub
End Class
