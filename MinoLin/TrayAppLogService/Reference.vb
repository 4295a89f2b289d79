' Wraps two SOAP operations, MachineCheck and LogUpdate, behind a client proxy whose address comes
' from the application's settings. Each operation has two forms. The blocking form returns a typed
' response object. The Async form returns at once and later raises a Completed event that carries
' the matching CompletedEventArgs. Both async paths work the same way: a lazily cached
' SendOrPostCallback receives the framework's InvokeCompletedEventArgs, repackages it, and raises
' the event only when a handler is attached. The Url and UseDefaultCredentials properties share a
' flag, so default credentials switched on for a localhost address are switched off when the
' address moves elsewhere, unless credentials were set explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace TrayAppLogService
    
    ''' <summary>
    ''' Callers construct it, optionally change Url or UseDefaultCredentials, then call an
    ''' operation; the SOAP action and message namespaces for each call come from the attributes on
    ''' the operation methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="TrayAppLogServiceSoap", [Namespace]:="http://www.obrimex.co.uk/")>  _
    Public Class TrayAppLogService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback handed to InvokeAsync for MachineCheck, created on the first async call and
        ''' reused by every later one.
        ''' </summary>
        Private MachineCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' While False, the Url setter may switch default credentials off when the address leaves
        ''' localhost; once True, the setter never changes credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = Global.MinoLin.My.MySettings.Default.MinoLin_TrayAppLog_TrayAppLog
            ' Order matters: the shadowing UseDefaultCredentials setter sets the flag to True, so
            ' the flag is reset to False after it, which leaves the Url setter free to undo the
            ' choice.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address counts as an explicit choice, so later Url changes
                ' leave UseDefaultCredentials as it is.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: with the current address on localhost port 8080 and the flag False,
                ' moving to a remote host turns default credentials off, while moving to localhost
                ' port 9090 keeps them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property, not the shadowing one, so the flag stays False.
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
                ' Any assignment, even of the current value, marks the choice as explicit and
                ' stops the Url setter from changing it later.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event MachineCheckCompleted As MachineCheckCompletedEventHandler
        
        Public Event LogUpdateCompleted As LogUpdateCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obrimex.co.uk/MachineCheck", RequestNamespace:="http://www.obrimex.co.uk/", ResponseNamespace:="http://www.obrimex.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MachineCheck(ByVal MachineID As String) As MachineCheckResponce
            ' Invoke serializes the arguments, sends the request and blocks until the reply
            ' arrives; the return value is results(0), and a SOAP fault or network failure
            ' surfaces as an exception instead.
            Dim results() As Object = Me.Invoke("MachineCheck", New Object() {MachineID})
            Return CType(results(0),MachineCheckResponce)
        End Function
        
        Public Overloads Sub MachineCheckAsync(ByVal MachineID As String)
            Me.MachineCheckAsync(MachineID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is passed back in the completed event and identifies this call to
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub MachineCheckAsync(ByVal MachineID As String, ByVal userState As Object)
            If (Me.MachineCheckOperationCompleted Is Nothing) Then
                Me.MachineCheckOperationCompleted = AddressOf Me.OnMachineCheckOperationCompleted
            End If
            Me.InvokeAsync("MachineCheck", New Object() {MachineID}, Me.MachineCheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnMachineCheckOperationCompleted(ByVal arg As Object)
            ' MachineCheckCompletedEvent is the hidden field behind the event and is Nothing while
            ' no handler is attached, so no event args are built when there is no one to receive
            ' them.
            If (Not (Me.MachineCheckCompletedEvent) Is Nothing) Then
                ' arg is the completion data InvokeAsync hands to the callback; its Results array
                ' has the same layout that Invoke returns, and Error or Cancelled describe a
                ' failed or cancelled call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MachineCheckCompleted(Me, New MachineCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obrimex.co.uk/LogUpdate", RequestNamespace:="http://www.obrimex.co.uk/", ResponseNamespace:="http://www.obrimex.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogUpdate(ByVal MachineID As String, ByVal SiteName As String, ByVal TillCode As String, ByVal VersionNumber As String, ByVal MSInfo As String, ByVal Priority As Integer, ByVal OnStop As Boolean) As LogUpdateResponce
            ' The values must stay in this method's parameter order, because Invoke pairs them
            ' with the operation's parameters by position.
            Dim results() As Object = Me.Invoke("LogUpdate", New Object() {MachineID, SiteName, TillCode, VersionNumber, MSInfo, Priority, OnStop})
            Return CType(results(0),LogUpdateResponce)
        End Function
        
        Public Overloads Sub LogUpdateAsync(ByVal MachineID As String, ByVal SiteName As String, ByVal TillCode As String, ByVal VersionNumber As String, ByVal MSInfo As String, ByVal Priority As Integer, ByVal OnStop As Boolean)
            Me.LogUpdateAsync(MachineID, SiteName, TillCode, VersionNumber, MSInfo, Priority, OnStop, Nothing)
        End Sub
        
        Public Overloads Sub LogUpdateAsync(ByVal MachineID As String, ByVal SiteName As String, ByVal TillCode As String, ByVal VersionNumber As String, ByVal MSInfo As String, ByVal Priority As Integer, ByVal OnStop As Boolean, ByVal userState As Object)
            If (Me.LogUpdateOperationCompleted Is Nothing) Then
                Me.LogUpdateOperationCompleted = AddressOf Me.OnLogUpdateOperationCompleted
            End If
            ' Uses the same array layout as LogUpdate; the cached callback routes completion to
            ' OnLogUpdateOperationCompleted.
            Me.InvokeAsync("LogUpdate", New Object() {MachineID, SiteName, TillCode, VersionNumber, MSInfo, Priority, OnStop}, Me.LogUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogUpdateOperationCompleted(ByVal arg As Object)
            ' Raises LogUpdateCompleted only when a handler is attached; a failure reaches the
            ' handler through Error rather than as a thrown exception.
            If (Not (Me.LogUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LogUpdateCompleted(Me, New LogUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which finds the pending call by the userState passed to the
        ''' Async method.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing or empty address counts as not local; any other value must be an absolute
            ' URI, because New Uri throws UriFormatException otherwise.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Reply of MachineCheck, filled in by XmlSerializer from the response element, which needs the
    ''' implicit parameterless constructor and the read/write properties below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.obrimex.co.uk/")>  _
    Public Class MachineCheckResponce
        
        Private resultField As Integer
        
        Private machineIdField As String
        
        Private priorityField As Integer
        
        Private onStopField As Boolean
        
        Private messageField As String
        
        Public Property Result() As Integer
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        Public Property MachineId() As String
            Get
                Return Me.machineIdField
            End Get
            Set
                Me.machineIdField = value
            End Set
        End Property
        
        Public Property Priority() As Integer
            Get
                Return Me.priorityField
            End Get
            Set
                Me.priorityField = value
            End Set
        End Property
        
        Public Property OnStop() As Boolean
            Get
                Return Me.onStopField
            End Get
            Set
                Me.onStopField = value
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of LogUpdate, deserialized the same way; only Result and Message are read from the
    ''' response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.obrimex.co.uk/")>  _
    Public Class LogUpdateResponce
        
        Private resultField As Integer
        
        Private messageField As String
        
        Public Property Result() As Integer
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub MachineCheckCompletedEventHandler(ByVal sender As Object, ByVal e As MachineCheckCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MachineCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The Results array from InvokeCompletedEventArgs, kept so that Result can unpack it on
        ''' demand.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MachineCheckResponce
            Get
                ' Throws instead of returning when the call failed or was cancelled: a
                ' TargetInvocationException wrapping Error, or an InvalidOperationException for a
                ' cancel; check Error and Cancelled first to avoid this.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MachineCheckResponce)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub LogUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As LogUpdateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LogUpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As LogUpdateResponce
            Get
                ' Same guard as MachineCheckCompletedEventArgs.Result; results(0) holds the
                ' deserialized LogUpdateResponce.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),LogUpdateResponce)
            End Get
        End Property
    End Class
End Namespace
