''' <summary>
''' Engineer access check shown before a settings form saves. Only DialogResult.OK lets the
''' caller save, and OK is given only for today's engineer password.
''' </summary>
Public Class FormEngineer

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        Dim objCryptos As New Cryptos

        ' The password changes daily. Anything else is refused and the dialog stays open.
        If editPassword.Text = objCryptos.GenerateDailyPassword() Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            labelRefused.Visible = True
            editPassword.Clear()
            editPassword.Focus()
        End If
    End Sub

End Class
