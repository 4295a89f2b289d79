' SOAP client for an update service, with a constructor that reads the endpoint from application
' settings. Shadowed Url and UseDefaultCredentials properties share one flag recording whether the
' caller chose credentials. A localhost endpoint on port 1024 or higher turns default credentials
' on automatically. Moving to any other endpoint turns them back off, unless the caller had set
' them. Each service method invokes its operation by name and casts the first returned element to
' the declared type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace UpgradeService
    
    ''' <summary>
    ''' Client for the software update service. Every call goes to the URL read from settings at
    ''' construction unless Url is changed later.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="InnoUpgradeServiceSoap", [Namespace]:="http://www.obrimex.co.uk/")>  _
    Public Class InnoUpgradeService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' False only while credentials were switched on by the local-URL rule alone, which lets
        ''' the Url setter undo that choice later.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed setter, so the switch-off rule is checked even at
            ' construction.
            Me.Url = Global.MinoLin.My.MySettings.Default.MinoLin_UpgradeService_InnoUpgradeService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' This check reads the old MyBase.Url, so it must run before the assignment below.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so the flag stays false; going through Me would mark
                    ' it explicit.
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
                ' Any assignment, even of the current value, counts as explicit, so later Url
                ' changes never clear it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Asks for the newest update of app at the given priority. The reply is
        ''' "|priority|version|date|file|notes", or "|0|||||" when there is none.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obrimex.co.uk/UpgradeCheck", RequestNamespace:="http://www.obrimex.co.uk/", ResponseNamespace:="http://www.obrimex.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpgradeCheck(ByVal app As String, ByVal priority As Integer) As String
            ' Invoke returns the response parts, and element 0 holds the operation's return value.
            Dim results() As Object = Me.Invoke("UpgradeCheck", New Object() {app, priority})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The size in bytes of the update file at path, as named in an UpgradeCheck reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obrimex.co.uk/GetUpdateLength", RequestNamespace:="http://www.obrimex.co.uk/", ResponseNamespace:="http://www.obrimex.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdateLength(ByVal path As String) As Integer
            Dim results() As Object = Me.Invoke("GetUpdateLength", New Object() {path})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The whole update file at path; the bytes travel base64-encoded.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obrimex.co.uk/GetUpdateFile", RequestNamespace:="http://www.obrimex.co.uk/", ResponseNamespace:="http://www.obrimex.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdateFile(ByVal path As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetUpdateFile", New Object() {path})
            Return CType(results(0),Byte())
        End Function
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null or empty URL counts as not local, so no Uri is built from it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw, and the exception
            ' reaches the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
End Namespace
