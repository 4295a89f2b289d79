' Dialog for editing the notification recipients and the option that turns off failed-PLU
' messages. On load it fills the list from the stored semicolon-separated setting. Submit joins
' the list back together, drops blanks, and writes and saves both settings. Cancel only clears the
' list and hides the form. The Add button opens NewEmailAddress.
Imports System.Windows.Forms
Imports System.Net.Mail

Public Class EmailOptions

#Region "Events"

    Private Sub EmailOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstAddresses.Items.Clear()
        ' The stored value ends in ";", so Split leaves a trailing empty item that shows as a
        ' blank row. For example, "a@x;b@y;" gives "a@x", "b@y" and "". SaveDetails later drops
        ' such blanks.
        Dim adds() As String = GlobalData.cfgSettings.Read_Config_Value("Email/Addresses", "").Split(";")

        For i = 0 To adds.Length - 1
            lstAddresses.Items.Add(adds(i).Trim)
        Next

        chkDisable.Checked = GlobalData.cfgSettings.Read_Config_Value("Email/FailedPluMessagesDisabled", False)
    End Sub

    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        AddNewAddress()
    End Sub

    Private Sub btnRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveItem.Click
        RemoveAddress()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        lstAddresses.Items.Clear()
        Me.Visible = False
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        SaveDetails()
    End Sub

#End Region

    Private Sub SaveDetails()
        Dim add As String = ""
        Dim adds(-1) As String

        ' Items are joined and then split again, so an item containing ";" becomes separate
        ' addresses and blank items vanish. Every kept address ends with ";": items "a@x", "" and
        ' " b@y" are saved as "a@x;b@y;".
        For i = 0 To lstAddresses.Items.Count - 1
            add += lstAddresses.Items.Item(i).ToString + ";"
        Next
        adds = add.Split(";")
        add = ""
        For i = 0 To adds.Length - 1
            If Trim(adds(i)) <> "" Then
                add += Trim(adds(i)) + ";"
            End If
        Next

        GlobalData.cfgSettings.Write_Config_Value("Email", "Addresses", add)
        GlobalData.cfgSettings.Write_Config_Value("Email", "FailedPluMessagesDisabled", chkDisable.Checked)
        GlobalData.cfgSettings.Save_Config_File()
        Me.Visible = False
    End Sub

    Private Sub AddNewAddress()
        NewEmailAddress.Show()
    End Sub

    Private Sub RemoveAddress()
        ' A SelectedIndex of -1 means nothing is selected, so the user is warned instead.
        If lstAddresses.SelectedIndex <> -1 Then
            lstAddresses.Items.Remove(lstAddresses.SelectedItem)
        Else
            MessageBox.Show("Please select an item to delete", "Email Configuration", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

End Class
