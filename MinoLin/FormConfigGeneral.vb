''' <summary>
''' Lets the user edit general settings such as update, sales, heartbeat and stock intervals, purge
''' days, mode check boxes, notification e-mail addresses and e-mail service mode, all held in
''' cfgSettings. Init must run before the form takes input: it registers the Enter-key order, loads
''' each value with a default, then clears bLoading so the change handlers start reacting. OK asks
''' for confirmation through FormEngineer and writes every value back only when that dialog returns
''' OK. Enter in the handled controls moves focus to the next registered control instead of acting
''' as a normal key press.
''' </summary>
Public Class FormConfigGeneral

    'Flag to hold loading
    Private bLoading As Boolean = True

    'Enter key
    Private m_Enter As EnterKey

    ''' <summary>
    ''' The controls are added to m_Enter in the order Enter should step through them, so changing
    ''' these lines changes the tab-by-Enter sequence.
    ''' </summary>
    Public Sub Init()

        'Define array of buttons to process with enter key
        m_Enter = New EnterKey
        m_Enter.Add_Control(editUpdateFrequency)
        m_Enter.Add_Control(editSalesFrequency)
        m_Enter.Add_Control(editTimeout)
        m_Enter.Add_Control(editStockFrequency)
        m_Enter.Add_Control(editDays)
        m_Enter.Add_Control(chkMessages)
        m_Enter.Add_Control(chkAlternate)
        m_Enter.Add_Control(editEmail)
        m_Enter.Add_Control(chkEmailService)

        'Load values from config file
        editUpdateFrequency.Value = CDec(cfgSettings.Read_Config_Value("General/UpdateFrequency", 300))
        editSalesFrequency.Value = CDec(cfgSettings.Read_Config_Value("General/SalesFrequency", 120))
        editTimeout.Value = CDec(cfgSettings.Read_Config_Value("General/Heartbeat", 300))
        editStockFrequency.Value = CDec(cfgSettings.Read_Config_Value("General/StockFrequency", 900))
        editDays.Value = CDec(cfgSettings.Read_Config_Value("General/PurgeDays", 7))
        chkMessages.Checked = cfgSettings.Read_Config_Value("General/ConfigMessages", True)
        chkAlternate.Checked = cfgSettings.Read_Config_Value("General/SalesDateMode", False)
        chkExclusive.Checked = cfgSettings.Read_Config_Value("General/TaxExclusiveMode", False)
        chkCustomer.Checked = cfgSettings.Read_Config_Value("Customers/Enabled", False)

        'E-mail notification addresses
        editEmail.Text = cfgSettings.Read_Config_Value("Email/Addresses", "")

        'Email Services
        chkEmailService.Checked = cfgSettings.Read_Config_Value("Email/ServiceMode", True)

        'Clear loading flag
        bLoading = False

        'Refresh buttons
        Refresh_Buttons()

    End Sub

    ''' <summary>
    ''' Settings are saved only after FormEngineer confirms, and each key is written under the same
    ''' section and name that Init reads, for example "General" plus "UpdateFrequency" for
    ''' "General/UpdateFrequency".
    ''' </summary>
    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click

        'Display engineer form
        Dim frm As New FormEngineer
        ' ShowDialog does not dispose the form it shows, so it is disposed here once the result is
        ' kept.
        Dim res As DialogResult = frm.ShowDialog(Me)
        frm.Dispose()
        ' Any result other than OK leaves the config untouched and this form open.
        If res <> DialogResult.OK Then
            Return
        End If

        'Save to config file
        cfgSettings.Write_Config_Value("General", "UpdateFrequency", editUpdateFrequency.Value)
        cfgSettings.Write_Config_Value("General", "SalesFrequency", editSalesFrequency.Value)
        cfgSettings.Write_Config_Value("General", "Heartbeat", editTimeout.Value)
        cfgSettings.Write_Config_Value("General", "StockFrequency", editStockFrequency.Value)
        cfgSettings.Write_Config_Value("General", "PurgeDays", editDays.Value)
        cfgSettings.Write_Config_Value("General", "ConfigMessages", chkMessages.Checked)
        cfgSettings.Write_Config_Value("General", "SalesDateMode", chkAlternate.Checked)
        cfgSettings.Write_Config_Value("General", "TaxExclusiveMode", chkExclusive.Checked)
        cfgSettings.Write_Config_Value("Customers", "Enabled", chkCustomer.Checked)
        ' Surrounding spaces are removed so a blank entry is stored as an empty string.
        cfgSettings.Write_Config_Value("Email", "Addresses", editEmail.Text.Trim)
        cfgSettings.Write_Config_Value("Email", "ServiceMode", chkEmailService.Checked)
        cfgSettings.Save_Config_File()
        ' A second copy goes to the current path plus ".bak", written after the main file.
        cfgSettings.Save_Config_File(cfgSettings.CurrentPath & ".bak")
        Close()

    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' OK is enabled whatever the field values are, so every handler that calls this just leaves it
    ''' enabled.
    ''' </summary>
    Private Sub Refresh_Buttons()
        'Set state of ok button
        butOk.Enabled = True
    End Sub

    Private Sub editUpdateFrequency_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles editUpdateFrequency.LostFocus
        Refresh_Buttons()
    End Sub

    Private Sub editSalesFrequency_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles editSalesFrequency.LostFocus
        Refresh_Buttons()
    End Sub

    Private Sub editTimeout_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles editTimeout.LostFocus
        Refresh_Buttons()
    End Sub

    Private Sub editDays_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles editDays.LostFocus
        Refresh_Buttons()
    End Sub

    Private Sub editUpdateFrequency_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editUpdateFrequency.ValueChanged
        ' Init sets each Value while bLoading is still True, and this check stops those loads from
        ' triggering a refresh.
        If bLoading = True Then Return
        Refresh_Buttons()
    End Sub

    Private Sub editSalesFrequency_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editSalesFrequency.ValueChanged
        If bLoading = True Then Return
        Refresh_Buttons()
    End Sub

    Private Sub editTimeout_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editTimeout.ValueChanged
        If bLoading = True Then Return
        Refresh_Buttons()
    End Sub

    Private Sub editDays_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editDays.ValueChanged
        If bLoading = True Then Return
        Refresh_Buttons()
    End Sub

    Private Sub KeyPress_Handler(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles editUpdateFrequency.KeyPress, editTimeout.KeyPress, editSalesFrequency.KeyPress, editDays.KeyPress, chkMessages.KeyPress, chkAlternate.KeyPress
        ' The Enter key arrives as a carriage return; marking it handled stops the default key
        ' processing before focus moves on.
        If e.KeyChar = vbCr Then
            e.Handled = True
            m_Enter.Next_Control(CType(sender, System.Windows.Forms.Control))
        End If
    End Sub

End Class
