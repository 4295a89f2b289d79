''' <summary>
''' Adds one notification address to the list on EmailOptions. Nothing is saved here: the list
''' is saved when EmailOptions is submitted.
''' </summary>
Public Class NewEmailAddress

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' The same syntax check Email uses when it loads the addresses: an empty or malformed
        ' address throws and is refused, and the form stays open.
        Try
            Dim mail As New System.Net.Mail.MailAddress(txtAddress.Text.Trim)
        Catch ex As Exception
            lblInvalid.Visible = True
            Return
        End Try

        EmailOptions.lstAddresses.Items.Add(txtAddress.Text.Trim)
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
