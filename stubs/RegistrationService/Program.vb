' Stand-in for the vendor's registration web services that MinoLin calls over SOAP, for machines
' that cannot reach the vendor's server: the tray log service (TrayAppLogService.asmx: MachineCheck,
' LogUpdate), the mail service (mailservice.asmx: sendmail) and the upgrade service
' (InnoUpgradeWebService.asmx: UpgradeCheck, GetUpdateLength, GetUpdateFile). Not the vendor's code:
' only the operations MinoLin's clients call, answered as SOAP 1.1 document/literal.
'
'   mono RegistrationService.exe PORT FOLDER
'
' Listens on http://127.0.0.1:PORT/ (any path ending in one of the three .asmx names) and keeps its
' data in FOLDER:
'   machines/<MachineID>.xml  one entry per machine, written by LogUpdate and read by MachineCheck
'   outbox/                   one file per message given to sendmail
'   updates.txt               the updates on offer, one a line: app|priority|version|date|file|notes
'                             (file is a path under FOLDER; GetUpdateLength/GetUpdateFile read it)
Imports System.Net
Imports System.Xml

Module Program

    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const ServiceNs As String = "http://www.obrimex.co.uk/"

    Private m_strFolder As String
    Private m_nMessage As Integer

    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("Usage: mono RegistrationService.exe PORT FOLDER")
            Return 2
        End If

        m_strFolder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(Path.Combine(m_strFolder, "machines"))
        Directory.CreateDirectory(Path.Combine(m_strFolder, "outbox"))

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & CInt(args(0)) & "/")
        listener.Start()
        Console.WriteLine("Registration service stand-in on http://127.0.0.1:" & args(0) & "/ keeping " & m_strFolder)

        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Process_Request(context)
            Catch ex As Exception
                Console.Error.WriteLine("Request failed: " & ex.Message)
            End Try
        Loop
    End Function

    ' The operations each endpoint offers, by the last segment of its path.
    Private Function Service_Operations(ByVal segment As String) As String()
        Select Case segment.ToLowerInvariant()
            Case "trayapplogservice.asmx"
                Return {"MachineCheck", "LogUpdate"}
            Case "mailservice.asmx"
                Return {"sendmail"}
            Case "innoupgradewebservice.asmx"
                Return {"UpgradeCheck", "GetUpdateLength", "GetUpdateFile"}
        End Select
        Return Nothing
    End Function

    Private Sub Process_Request(ByVal context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        Dim segments() As String = request.Url.Segments
        Dim operations() As String = Service_Operations(segments(segments.Length - 1))

        If operations Is Nothing Then
            Send_Reply(context, 404, Nothing)
            Return
        End If
        ' A GET gets 405 here, including a ?WSDL request. An .asmx service answers ?WSDL by
        ' default with the service description.
        If request.HttpMethod <> "POST" Then
            Send_Reply(context, 405, Nothing)
            Return
        End If

        Dim envelope As XDocument = XDocument.Load(request.InputStream)
        ' Only a SOAP 1.1 envelope has its Body in this namespace. A SOAP 1.2 request, which an
        ' ASP.NET .asmx service accepts by default, finds no Body here and is answered with a SOAP
        ' 1.1 client fault.
        Dim body As XElement = envelope.Root.Element(XName.Get("Body", SoapNs))
        Dim callElement As XElement = If(body Is Nothing, Nothing, body.Elements().FirstOrDefault())
        Dim action As String = If(request.Headers("SOAPAction"), "").Trim(""""c)

        If callElement Is Nothing OrElse callElement.Name.NamespaceName <> ServiceNs OrElse Not operations.Contains(callElement.Name.LocalName) _
                OrElse action <> ServiceNs & callElement.Name.LocalName Then
            Send_Reply(context, 500, Fault("soap:Client", "Unknown operation " & If(callElement Is Nothing, "", callElement.Name.ToString()) & " (SOAPAction " & action & ")"))
            Return
        End If

        Dim operation As String = callElement.Name.LocalName
        Console.WriteLine(Date.Now.ToString("HH:mm:ss") & " " & operation)
        Try
            Dim result As Object = Run_Operation(operation, callElement)
            Dim ns As XNamespace = ServiceNs
            Send_Reply(context, 200, New XElement(ns + (operation & "Response"), New XElement(ns + (operation & "Result"), result)))
        Catch ex As Exception
            Console.WriteLine("  fault: " & ex.Message)
            Send_Reply(context, 500, Fault("soap:Server", ex.Message))
        End Try
    End Sub

    ' Returns the content of the operation's Result element.
    Private Function Run_Operation(ByVal operation As String, ByVal callElement As XElement) As Object
        Select Case operation
            Case "MachineCheck"
                Return Machine_Check(Arg(callElement, "MachineID"))
            Case "LogUpdate"
                Return Log_Update(callElement)
            Case "sendmail"
                Return Send_Mail(Arg(callElement, "from"), Arg(callElement, "to"), Arg(callElement, "sub"), Arg(callElement, "cont"), XmlConvert.ToBoolean(Arg(callElement, "html")))
            Case "UpgradeCheck"
                Return Upgrade_Check(Arg(callElement, "app"), XmlConvert.ToInt32(Arg(callElement, "priority")))
            Case "GetUpdateLength"
                Return New FileInfo(Update_File_Path(Arg(callElement, "path"))).Length
            Case "GetUpdateFile"
                Return Convert.ToBase64String(File.ReadAllBytes(Update_File_Path(Arg(callElement, "path"))))
        End Select
        Return Nothing
    End Function

    Private Function Arg(ByVal callElement As XElement, ByVal name As String) As String
        Dim element As XElement = callElement.Element(XName.Get(name, ServiceNs))
        Return If(element Is Nothing, Nothing, element.Value)
    End Function

    Private Function Machine_File(ByVal machineId As String) As String
        Dim name As String = If(machineId, "")
        For Each c As Char In Path.GetInvalidFileNameChars()
            name = name.Replace(c, "_"c)
        Next
        Return Path.Combine(m_strFolder, "machines", name & ".xml")
    End Function

    ' Result 1 when the machine has no entry; otherwise 0 with the stored priority and on-stop flag.
    Private Function Machine_Check(ByVal machineId As String) As Object()
        Dim ns As XNamespace = ServiceNs
        Dim fileName As String = Machine_File(machineId)

        If Not File.Exists(fileName) Then
            Return {New XElement(ns + "Result", 1), New XElement(ns + "MachineId", machineId),
                    New XElement(ns + "Priority", 0), New XElement(ns + "OnStop", False),
                    New XElement(ns + "Message", "No entry for this machine")}
        End If

        Dim entry As XElement = XElement.Load(fileName)
        Return {New XElement(ns + "Result", 0), New XElement(ns + "MachineId", machineId),
                New XElement(ns + "Priority", CInt(entry.Element("Priority"))),
                New XElement(ns + "OnStop", CBool(entry.Element("OnStop"))),
                New XElement(ns + "Message", "Entry last updated " & CStr(entry.Element("Updated")))}
    End Function

    ' Stores (or replaces) the machine's entry.
    Private Function Log_Update(ByVal callElement As XElement) As Object()
        Dim ns As XNamespace = ServiceNs
        Dim machineId As String = Arg(callElement, "MachineID")
        Dim fileName As String = Machine_File(machineId)
        Dim existed As Boolean = File.Exists(fileName)

        Dim entry As New XElement("Machine",
            New XElement("MachineID", machineId),
            New XElement("SiteName", Arg(callElement, "SiteName")),
            New XElement("TillCode", Arg(callElement, "TillCode")),
            New XElement("VersionNumber", Arg(callElement, "VersionNumber")),
            New XElement("MSInfo", Arg(callElement, "MSInfo")),
            New XElement("Priority", XmlConvert.ToInt32(Arg(callElement, "Priority"))),
            New XElement("OnStop", XmlConvert.ToBoolean(Arg(callElement, "OnStop"))),
            New XElement("Updated", Date.Now.ToString("yyyy-MM-dd HH:mm:ss")))
        entry.Save(fileName)

        Return {New XElement(ns + "Result", 0), New XElement(ns + "Message", If(existed, "Entry updated", "Entry created"))}
    End Function

    ' Stores the message as one file in the outbox and answers with that file's name.
    Private Function Send_Mail(ByVal from As String, ByVal [to] As String, ByVal subject As String, ByVal content As String, ByVal html As Boolean) As String
        m_nMessage += 1
        Dim name As String = Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & m_nMessage.ToString("0000") & ".txt"
        File.WriteAllText(Path.Combine(m_strFolder, "outbox", name),
            "From: " & from & vbLf &
            "To: " & [to] & vbLf &
            "Subject: " & subject & vbLf &
            "Html: " & html.ToString() & vbLf & vbLf &
            content)
        Return name
    End Function

    ' The newest update listed for the app at exactly this priority.
    Private Function Upgrade_Check(ByVal app As String, ByVal priority As Integer) As String
        Dim listFile As String = Path.Combine(m_strFolder, "updates.txt")
        Dim best() As String = Nothing

        If File.Exists(listFile) Then
            For Each line As String In File.ReadAllLines(listFile)
                Dim fields() As String = line.Split({"|"c}, 6)
                If fields.Length < 6 Then Continue For
                If String.Compare(fields(0).Trim(), app, True) <> 0 Then Continue For
                If CInt(fields(1).Trim()) <> priority Then Continue For
                If best Is Nothing OrElse Compare_Versions(fields(2).Trim(), best(2).Trim()) > 0 Then best = fields
            Next
        End If

        If best Is Nothing Then Return "|0|||||"
        Return "|" & priority & "|" & best(2).Trim() & "|" & best(3).Trim() & "|" & best(4).Trim() & "|" & best(5).Trim()
    End Function

    ' Compares dotted version numbers part by part, numerically.
    Private Function Compare_Versions(ByVal a As String, ByVal b As String) As Integer
        Dim pa() As String = a.Split("."c)
        Dim pb() As String = b.Split("."c)
        For i As Integer = 0 To Math.Max(pa.Length, pb.Length) - 1
            Dim na As Long = If(i < pa.Length, CLng(Val(pa(i))), 0)
            Dim nb As Long = If(i < pb.Length, CLng(Val(pb(i))), 0)
            If na <> nb Then Return na.CompareTo(nb)
        Next
        Return 0
    End Function

    ' An update's file as listed (Windows separators allowed), under FOLDER.
    Private Function Update_File_Path(ByVal listed As String) As String
        Return Path.Combine(m_strFolder, listed.Replace("\"c, "/"c).TrimStart("/"c))
    End Function

    Private Function Fault(ByVal code As String, ByVal message As String) As XElement
        Return New XElement(XName.Get("Fault", SoapNs),
            New XElement("faultcode", code),
            New XElement("faultstring", message))
    End Function

    Private Sub Send_Reply(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal content As XElement)
        Dim response As HttpListenerResponse = context.Response
        response.StatusCode = status
        If content IsNot Nothing Then
            Dim envelope As New XElement(XName.Get("Envelope", SoapNs),
                New XAttribute(XNamespace.Xmlns + "soap", SoapNs),
                New XElement(XName.Get("Body", SoapNs), content))
            Dim bytes() As Byte = New Text.UTF8Encoding(False).GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & envelope.ToString(SaveOptions.DisableFormatting))
            response.ContentType = "text/xml; charset=utf-8"
            response.ContentLength64 = bytes.Length
            response.OutputStream.Write(bytes, 0, bytes.Length)
        End If
        response.Close()
    End Sub

End Module
