' Builds the recipient list from a built-in default address plus the semicolon-separated addresses
' in the settings, and sends notifications to it, either as one message per recipient through the
' mail web service or as a single SMTP message to everyone. Send_Email, Send_Email_Load_Error and
' Send_Mail each call Load_Addresses first, because that call refills the module-level addresses
' array their loops read. Sending errors are caught and logged rather than raised, and Send_Mail
' also reports them through its return value.
Imports System.IO
Imports System.Net.Mail

Module Email
    Private addresses() As String

    Public Sub Load_Addresses()
        Dim check As Boolean = True
        Dim i As Integer
        Dim add As String = "support@vendor.example"

        ' The default address always comes first, and any configured ones are appended after a
        ' ";". For example, the setting "a@x;b@y;" gives "default;a@x;b@y;", which splits into
        ' three entries.
        If GlobalData.cfgSettings.Read_Config_Value("Email/Addresses", "") > "" Then
            add += ";" & GlobalData.cfgSettings.Read_Config_Value("Email/Addresses", "")
        End If

        ' Empty entries, such as the one after the ";" EmailOptions puts after every address, are
        ' dropped before the format check.
        addresses = add.Trim.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)

        If addresses.Length < 1 Or add.Trim = "" Then
            GlobalData.cfgSettings.Write_Config_Value("Email", "Addresses", "")
            add = "support@vendor.example"
            addresses = Split(add, ";")
        End If

        ' One badly formed entry rejects the whole list: the setting is blanked and only the
        ' default address is kept, so a single typo drops every configured recipient.
        For i = 0 To addresses.Length - 1
            If Not IsValidEmailFormat(addresses(i)) Then
                check = False
                Exit For
            End If
        Next

        If Not check Then
            GlobalData.cfgSettings.Write_Config_Value("Email", "Addresses", "")
            add = "support@vendor.example"
            addresses = Split(add, ";")
        End If
    End Sub

    Public Sub Send_Email(ByVal FailedItems As String)
        ' The whole send is skipped when this setting reads 1. An empty FailedItems also sends
        ' nothing and does not reload the list.
        If GlobalData.cfgSettings.Read_Config_Value("Email/FailedPluMessagesDisabled", 0) = 1 Then Exit Sub

        If FailedItems <> "" Then
            Load_Addresses()

            Dim MailSvc As New uk.co.obrimex.reg.MailService
            Try
                ' One message per address through the mail service, as Test sends, headed with the
                ' site and till the failed lines came from.
                Dim strSite As String = Beltarix.Get_Email_Id()
                ' The Try wraps the whole loop, so an exception for one address stops the sends to
                ' every address after it.
                For i = 0 To addresses.Length - 1
                    MailSvc.sendmail("MAIL_SERVICE_KEY", "helpdesk@vendor.example", addresses(i), "Failed PLU Sales Notification", strSite & vbCrLf & vbCrLf & FailedItems, False)
                Next
            Catch ex As Exception
                Log.Write_Log("Failed to send notification email")
                Log.Write_Log("Message: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Called from Load_LocalCopy after the broken store has been renamed. There is no disable
    ''' check here, so this message goes out even when failed-PLU messages are turned off.
    ''' </summary>
    Public Sub Send_Email_Load_Error(ByVal errormessage As String, ByVal filename As String)
        Load_Addresses()
        Dim MailSvc As New uk.co.obrimex.reg.MailService
        Try
            Dim strSite As String = Beltarix.Get_Email_Id()
            For i = 0 To addresses.Length - 1
                MailSvc.sendmail("MAIL_SERVICE_KEY", "helpdesk@vendor.example", addresses(i), "Local Data Store Load Error", strSite & vbCrLf & vbCrLf & "The local data store could not be loaded and was moved to " & filename & vbCrLf & "Error: " & errormessage, False)
            Next
        Catch ex As Exception
            Log.Write_Log("Failed to send notification email")
            Log.Write_Log("Message: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The format check relies on the MailAddress constructor throwing on malformed input,
    ''' including an empty string. The constructed object is not used.
    ''' </summary>
    Private Function IsValidEmailFormat(ByVal s As String) As Boolean
        Try
            Dim mail As New System.Net.Mail.MailAddress(s)
        Catch
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Every address goes into the To list of one SMTP message. True comes back only when Send
    ''' returns normally; any exception is logged and gives False.
    ''' </summary>
    Public Function Send_Mail(ByVal filename As String, ByVal success As Boolean) As Boolean
        Load_Addresses()
        Dim smtp_client As New SmtpClient
        Dim creds As New Net.NetworkCredential
        Dim MyMailMsg As New MailMessage

        Try
            smtp_client.Host = "smtp.mailrelay.example"
            smtp_client.Credentials = New Net.NetworkCredential("relay@mailrelay.example", "SMTP_PASSWORD")
            smtp_client.Port = 25

            MyMailMsg.From = New MailAddress("relay@mailrelay.example")
            MyMailMsg.Subject = "Inno Importer Notification"
            ' IIf picks the second paragraph of the body from success.
            MyMailMsg.Body = "The import file (" & filename & ") has been imported" & vbNewLine + vbNewLine + IIf(success, "There were no issues detected", "There were one or more issues detected, please consult the Inno Importer lof file for further details")

            For i = 0 To addresses.Length - 1
                MyMailMsg.To.Add(addresses(i))
            Next

            smtp_client.Send(MyMailMsg)

            Return True
        Catch ex As Exception
            Log.Write_Log("Failed to send notification email")
            Log.Write_Log("Message: " & ex.Message)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Sends one fixed message to one fixed recipient and does not call Load_Addresses. DoEvents
    ''' lets the UI handle pending messages after the call.
    ''' </summary>
    Public Sub Test()
        Dim MailSvc As New uk.co.obrimex.reg.MailService
        Dim success As String
        Try
            success = MailSvc.sendmail("MAIL_SERVICE_KEY", "helpdesk@vendor.example", "developer@vendor.example", "Test Email Message", "This is a test email message to check if the service is working", False)
            Application.DoEvents()
        Catch ex As Exception
            Log.Write_Log("Failed to send notification email")
            Log.Write_Log("Message: " & ex.Message)
        End Try
    End Sub

End Module
