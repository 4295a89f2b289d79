' The sales-file notice: Email.Send_Mail sends the sales-file notice through the SMTP relay. .ci/run starts one
' (aiosmtpd, keeping a maildir) and maps the relay's host name to this machine.
Public Class MailTests

    <Fact>
    Public Sub Sales_File_Notice_Reaches_The_Relay_For_The_Saved_Addresses()
        Dim maildir As String = If(Environment.GetEnvironmentVariable("SMTP_MAILDIR"), "/tmp/ci-mail") & "/new"
        MinoLin.GlobalData.cfgSettings = New MinoLin.ConfigFile(Path.Combine(Path.GetTempPath(), "settings-" & Guid.NewGuid.ToString("N") & ".xml"), "Settings")
        MinoLin.GlobalData.cfgSettings.Write_Config_Value("Email", "Addresses", "shop@example.com;")
        Dim salesFile As String = "IS" & Guid.NewGuid.ToString("N").Substring(0, 8) & ".dbf"

        Assert.True(MinoLin.Email.Send_Mail(salesFile, False))

        Dim message As String = ""
        For Each received As String In Directory.GetFiles(maildir)
            If File.ReadAllText(received).Contains(salesFile) Then message = File.ReadAllText(received)
        Next
        Assert.Contains("shop@example.com", message)
        Assert.Contains("one or more issues", message)
    End Sub

End Class
