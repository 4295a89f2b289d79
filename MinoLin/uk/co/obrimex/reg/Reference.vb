' Client proxy for one SOAP operation, sendmail, whose address comes from the application's
' settings. The blocking sendmail returns the service's string reply. sendmailAsync returns at
' once, and the reply arrives later through the sendmailCompleted event. A cached callback
' repackages the framework's completion data into sendmailCompletedEventArgs for that event. Url
' and UseDefaultCredentials share a flag, so default credentials switched on for a localhost
' address on a high port are turned off when the address moves to another host, unless credentials
' were set explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace uk.co.obrimex.reg
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MailServiceSoap", [Namespace]:="http://www.obrimex.co.uk/")>  _
    Public Class MailService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first sendmailAsync call and reused for every later one.
        ''' </summary>
        Private sendmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Shared with the Url setter: while False, moving the address off localhost turns default
        ''' credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = Global.MinoLin.My.MySettings.Default.MinoLin_uk_co_obrimex_reg_MailService
            ' Setting UseDefaultCredentials through the shadowing setter flips the flag to True,
            ' so the next line must run after it to keep the flag False.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote starting address is treated as an explicit credentials choice.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. For example, with the flag False, moving from
                ' localhost port 8080 to a remote host turns credentials off; moving from a remote
                ' address changes nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Bypasses the shadowing setter so the flag is not marked explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on the Url setter no longer changes credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event sendmailCompleted As sendmailCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obrimex.co.uk/sendmail", RequestNamespace:="http://www.obrimex.co.uk/", ResponseNamespace:="http://www.obrimex.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendmail(ByVal secCode As String, ByVal from As String, ByVal [to] As String, ByVal [sub] As String, ByVal cont As String, ByVal html As Boolean) As String
            ' Invoke blocks until the reply arrives and throws on a SOAP fault; results(0) is the
            ' string the operation returns, and the value order must match this method's
            ' parameters.
            Dim results() As Object = Me.Invoke("sendmail", New Object() {secCode, from, [to], [sub], cont, html})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub sendmailAsync(ByVal secCode As String, ByVal from As String, ByVal [to] As String, ByVal [sub] As String, ByVal cont As String, ByVal html As Boolean)
            Me.sendmailAsync(secCode, from, [to], [sub], cont, html, Nothing)
        End Sub
        
        Public Overloads Sub sendmailAsync(ByVal secCode As String, ByVal from As String, ByVal [to] As String, ByVal [sub] As String, ByVal cont As String, ByVal html As Boolean, ByVal userState As Object)
            If (Me.sendmailOperationCompleted Is Nothing) Then
                Me.sendmailOperationCompleted = AddressOf Me.OnsendmailOperationCompleted
            End If
            ' Completion is delivered through OnsendmailOperationCompleted; userState comes back
            ' in the event args and is the key CancelAsync uses.
            Me.InvokeAsync("sendmail", New Object() {secCode, from, [to], [sub], cont, html}, Me.sendmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendmailOperationCompleted(ByVal arg As Object)
            ' sendmailCompletedEvent is Nothing when no handler is attached, and then the result
            ' is dropped.
            If (Not (Me.sendmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendmailCompleted(Me, New sendmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for a non-empty address that is not an absolute URI.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Local means the host name localhost, in any case, on port 1024 or higher:
            ' localhost:5000 is local, but localhost on port 80 is not.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub sendmailCompletedEventHandler(ByVal sender As Object, ByVal e As sendmailCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class sendmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws, rather than returning, when Error is set or Cancelled is True, so
                ' handlers should test those first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
