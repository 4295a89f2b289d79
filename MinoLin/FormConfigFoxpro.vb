''' <summary>
''' Lets the user choose which till this POS maps to, shows the sales folder status and tests two
''' Visual FoxPro OLE DB connections. Init must be called after construction: it fills the combo
''' with entries whose till id is read back from characters 101 to 136, selects the entry matching
''' the stored Touch/TillId, then clears bLoading so later selection changes refresh the OK button.
''' OK first requires the FormEngineer dialog to return OK. It then writes the till id and polling
''' status, and saves the config and a .bak copy.
''' </summary>
Public Class FormConfigFoxpro

    ''' <summary>
    ''' Stays True until Init has set the combo's selection, so that setting it does not run
    ''' Refresh_Buttons early.
    ''' </summary>
    Private bLoading As Boolean = True

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Created in Init; KeyPress_Handler relies on it, so Init must run before Enter is pressed in
    ''' the combo.
    ''' </summary>
    Private m_Enter As EnterKey

    Public Sub Init()

        Dim FoundTill As Boolean = False
        Dim ComboSelection As Integer = 0

        ' -----------------------------------------------------
        ' Force a key press if enter pressed instead of a click
        ' -----------------------------------------------------
        m_Enter = New EnterKey
        m_Enter.Add_Control(Me.comboTillCode)


        Get_Msm_Folder()

        ' When Get_Msm_Folder leaves MSMfolder as just "\LIVEFEED", the field shows a status
        ' message instead of a path.
        If MSMfolder = "\LIVEFEED" Then
            editSales.Text = "MSM Not Active"
        Else
            editSales.Text = MSMfolder
        End If

        '-----------------------------------
        ' Add Till Codes in alphabetic order
        '-----------------------------------
        comboTillCode.Items.Clear()
        ' Index 0 has a blank till-id part; if no stored id matches, it stays selected and OK
        ' would write an empty TillId.
        comboTillCode.Items.Add(Encode_String("[Not Defined]", 100) & Encode_String(" ", 36))

        '--------------
        ' Clear and fill datalist
        '--------------
        Dim BeltarixTills As New DataView(GlobalDataset.BeltarixTills)

        ' Entries are ordered by Till_Code, not by the Description shown.
        BeltarixTills.Sort = "Till_Code"

        For Each beltarixTill As DataRowView In BeltarixTills

            comboTillCode.Items.Add(Encode_String(beltarixTill("Description"), 100) & beltarixTill("TillIdx").ToString)

            ' This is an exact string match against the stored id. The just-added item's index is
            ' Count - 1, so with two items already present a match selects index 2; if several
            ' rows match, the last one wins.
            If beltarixTill("TIllIdx").ToString = cfgSettings.Read_Config_Value("Touch/TillId", "") Then
                ComboSelection = comboTillCode.Items.Count - 1
                FoundTill = True
            End If

        Next

        '---------------------------------------------------
        ' This model uses tillid from INNOdll for comparison
        '---------------------------------------------------

        comboTillCode.SelectedIndex = ComboSelection

        ' Cleared only after SelectedIndex is set; the button state is then refreshed explicitly
        ' on the next line.
        bLoading = False

        Refresh_Buttons()

        ' This also fires when no TillId has been stored yet, because no till index equals an
        ' empty default.
        If Not FoundTill Then
            MsgBox("The 'Touch POS Identifier' has been reset due to changes within the Beltarix system, please ensure the correct 'Touch POS Identifier' is set to ensure updates and additions are processed.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Beltarix Pos Identifier Changed")
        End If

    End Sub

    Private Sub butOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOk.Click
        '----------------------------------------
        ' This is where we handle all the config
        '----------------------------------------

        Dim FormEng As FormEngineer

        FormEng = New FormEngineer
        ' If the engineer dialog is not confirmed, nothing is written.
        If FormEng.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then

            FormEng.Dispose()
            Exit Sub

        End If

        FormEng.Dispose()

        ' Write out Config items

        cfgSettings.Write_Config_Value("Touch", "TillId", Trim(Mid(comboTillCode.SelectedItem, 101, 36)))

        ' Polling status is reset to "0" whenever the till is changed.
        cfgSettings.Write_Coded_Value("COMMS", "POLLINGSTATUS", "0")

        ' Save the startup setting.
        cfgSettings.Save_Config_File()

        ' If save successful then save backup file 
        cfgSettings.Save_Config_File(cfgSettings.CurrentPath & ".bak")

        Me.Close()

    End Sub

    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCancel.Click

        ' Trash changes

        Me.Close()

    End Sub

    Private Sub butTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butTest.Click

        If Test_Connection() Then
            If Test_Connection_Sales() Then
                MsgBox("Sales & Data connection succeeded.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, "Foxpro Connection Test")
            Else
                MsgBox("Sales connection failed.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, "Foxpro Connection Test")
            End If

        Else
            MsgBox("Data connection failed.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, "Foxpro Connection Test")
        End If


    End Sub

    Private Function Test_Connection() As Boolean

        Dim oldCursor As Cursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Success only shows the provider could open the data folder. An exception is logged
            ' and gives False; the cursor is restored on both paths.
            Using BeltarixConnection As New OleDb.OleDbConnection("provider=vfpoledb.1;Data Source=""C:\Touch\Data"";Password="""";" & " Collating Sequence=MACHINE")

                '-----------------------------
                ' Open the connection properly
                '-----------------------------

                BeltarixConnection.Open()
                BeltarixConnection.Close()
                BeltarixConnection.Dispose()

            End Using

            Me.Cursor = oldCursor
            Return True
        Catch ex As Exception
            Log.Write_Log("Test Connection Failed : " & ex.Message)
        End Try

        Me.Cursor = oldCursor
        Return False

    End Function

    Private Function Test_Connection_Sales() As Boolean

        Dim oldCursor As Cursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Same check as Test_Connection but against the Livefeed folder, and failures are not
            ' logged. butTest runs it only after the data test passes.
            Using BeltarixConnection As New OleDb.OleDbConnection("provider=vfpoledb.1;Data Source=""C:\Touch\Beltarix\Livefeed"";Password="""";" & " Collating Sequence=MACHINE")

                '-----------------------------
                ' Open the connection properly
                '-----------------------------

                BeltarixConnection.Open()
                BeltarixConnection.Close()
                BeltarixConnection.Dispose()

            End Using

            Me.Cursor = oldCursor
            Return True
        Catch ex As Exception

        End Try

        Me.Cursor = oldCursor
        Return False

    End Function

    Private Sub Refresh_Buttons()
        butOk.Enabled = False


        ' OK is enabled only when the selection differs from the saved id. Saved "7" with "7"
        ' selected disables it; choosing "[Not Defined]" gives "", which enables it.
        If Not UCase(cfgSettings.Read_Config_Value("Touch/TillId", "")) = Trim(Mid(comboTillCode.SelectedItem, 101, 36)) Then
            butOk.Enabled = True
        End If

    End Sub

    Private Sub comboTillCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboTillCode.SelectedIndexChanged
        If bLoading Then
            Exit Sub
        End If

        Refresh_Buttons()

    End Sub

    Private Sub KeyPress_Handler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboTillCode.KeyPress

        ' Enter is swallowed and focus moves on through m_Enter.
        If e.KeyChar() = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            m_Enter.Next_Control(sender)
        End If

    End Sub

End Class
