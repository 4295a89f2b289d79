' Stand-in for the Beltarix back-office SQL Server that MinoLin reaches through System.Data.SqlClient.
' It is not SQL Server: it is a TDS listener on 127.0.0.1 that keeps each database as a SQLite file
' (FOLDER/<database>.sqlite, through Mono's own Mono.Data.Sqlite) and answers only what SqlClient sends
' for MinoLin: pre-login without encryption, login (the database named in it is the file), SQL batches,
' RPC calls (sp_executesql with typed parameters, sp_databases, procedures the database holds) and typed
' result sets. The few T-SQL constructs MinoLin uses are translated in Engine.vb.
'
' Run: mono SqlServer.exe PORT FOLDER
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' Listens for TDS connections on the loopback address at the port given first, after resolving the
''' database folder from the second argument, creating it and handing it to Engine.Init_Engine,
''' which all happens before any client is accepted. Each accepted client gets a background thread
''' running a TdsSession, whose Run loop reassembles packets into messages, dispatches on the
''' message type and closes its own Engine when the client goes. Fields are parsed with TdsReader,
''' and replies are built as token streams in a TdsWriter and then split into packets of the
''' negotiated size. Failures inside a statement or procedure travel as TdsError and reach the
''' client as ERROR tokens followed by a DONE with the error bit set. Other exceptions in a session
''' are logged and close that connection.
''' </summary>
Module Program

    Public m_Folder As String

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe PORT FOLDER")
            Return 2
        End If
        m_Folder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(m_Folder)
        Engine.Init_Engine(m_Folder)

        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" & args(0) & ", databases in " & m_Folder)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Run_Session(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Function

    Private Sub Run_Session(ByVal client As TcpClient)
        Try
            client.NoDelay = True
            Dim session As New TdsSession(client.GetStream())
            session.Run()
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.Message)
        Finally
            client.Close()
        End Try
    End Sub

End Module

''' <summary>Raised for anything the client is to see as a SQL Server error.</summary>
Friend Class TdsError
    Inherits Exception
    Public Number As Integer
    Public Severity As Byte
    Public Sub New(ByVal number As Integer, ByVal severity As Byte, ByVal message As String)
        MyBase.New(message)
        Me.Number = number
        Me.Severity = severity
    End Sub
End Class

''' <summary>Reads little-endian TDS fields from a message.</summary>
Friend Class TdsReader
    Public Data As Byte()
    Public Pos As Integer

    Public Sub New(ByVal data As Byte())
        Me.Data = data
    End Sub
    Public ReadOnly Property Remaining As Integer
        Get
            Return Data.Length - Pos
        End Get
    End Property
    Public Function U8() As Byte
        Pos += 1
        Return Data(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Public Function U32() As UInteger
        Pos += 4
        Return BitConverter.ToUInt32(Data, Pos - 4)
    End Function
    Public Function I64() As Long
        Pos += 8
        Return BitConverter.ToInt64(Data, Pos - 8)
    End Function
    Public Function Bytes(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function
    Public Function UCS2(ByVal chars As Integer) As String
        Dim s As String = Encoding.Unicode.GetString(Data, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function
    Public Function BVarchar() As String
        Return UCS2(U8())
    End Function
    ''' <summary>PLP body: total length, then chunks until a zero chunk; Nothing for PLP NULL.</summary>
    Public Function Plp() As Byte()
        Dim total As Long = I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n As Integer = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n)
            Pos += n
        Loop
        Return ms.ToArray()
    End Function
End Class

''' <summary>Writes the tokens of a tabular result.</summary>
Friend Class TdsWriter
    Public Buf As New MemoryStream

    ' Latin1_General_CI_AS (LCID 1033), the collation sent at login and with every string column.
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub U8(ByVal v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(ByVal v As Integer)
        U8(v) : U8(v >> 8)
    End Sub
    Public Sub I32(ByVal v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(ByVal v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub Bytes(ByVal b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarchar(ByVal s As String)
        U8(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarchar(ByVal s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    ''' <summary>A token whose body is preceded by its USHORT length.</summary>
    Public Sub Token(ByVal tokenType As Integer, ByVal body As TdsWriter)
        U8(tokenType) : U16(CInt(body.Buf.Length)) : Bytes(body.Buf.ToArray())
    End Sub

    Public Sub EnvChange(ByVal changeType As Integer, ByVal newValue As String, ByVal oldValue As String)
        Dim b As New TdsWriter
        b.U8(changeType) : b.BVarchar(newValue) : b.BVarchar(oldValue)
        Token(&HE3, b)
    End Sub

    Public Sub EnvCollation()
        Dim b As New TdsWriter
        b.U8(7) : b.U8(5) : b.Bytes(Collation) : b.U8(0)
        Token(&HE3, b)
    End Sub

    Public Sub LoginAck(ByVal tdsVersion As UInteger)
        Dim b As New TdsWriter
        b.U8(1)
        ' The TDS version goes high byte first.
        b.U8(CInt(tdsVersion >> 24)) : b.U8(CInt(tdsVersion >> 16)) : b.U8(CInt(tdsVersion >> 8)) : b.U8(CInt(tdsVersion))
        b.BVarchar("Microsoft SQL Server")
        ' The server version in LOGINACK is fixed here at 12.0 build 4096, whereas SQL Server
        ' reports the version of the instance actually running.
        b.U8(12) : b.U8(0) : b.U8(&H10) : b.U8(0)
        Token(&HAD, b)
    End Sub

    Public Sub ErrorToken(ByVal number As Integer, ByVal severity As Byte, ByVal message As String)
        Dim b As New TdsWriter
        b.I32(number) : b.U8(1) : b.U8(severity)
        ' The server name, the empty procedure name and line number 1 are fixed here, while SQL
        ' Server sends its own instance name and the procedure and line where the error arose.
        b.UsVarchar(message) : b.BVarchar("SQLSTANDIN") : b.BVarchar("") : b.I32(1)
        Token(&HAA, b)
    End Sub

    ''' <summary>DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF).</summary>
    Public Sub Done(ByVal tokenType As Integer, ByVal status As Integer, ByVal curCmd As Integer, ByVal count As Long)
        U8(tokenType) : U16(status) : U16(curCmd) : I64(count)
    End Sub

    Public Sub ColMetadata(ByVal cols As List(Of ColumnInfo))
        U8(&H81) : U16(cols.Count)
        For Each c As ColumnInfo In cols
            I32(0)          ' user type
            ' Every column is described as nullable here, whatever its data, whereas SQL Server
            ' sets the nullable flag from each column's definition.
            U16(&H9)        ' nullable, updateable unknown
            Select Case c.Kind
                Case ColKind.Int : U8(&H26) : U8(c.Size)
                Case ColKind.Bit : U8(&H68) : U8(1)
                Case ColKind.Float : U8(&H6D) : U8(c.Size)
                Case ColKind.Money : U8(&H6E) : U8(8)
                Case ColKind.DateTime : U8(&H6F) : U8(8)
                Case ColKind.Guid : U8(&H24) : U8(16)
                ' Decimal columns always declare the 17-byte maximum length here, while SQL Server
                ' declares 5, 9, 13 or 17 bytes according to the precision.
                Case ColKind.Decimal : U8(&H6A) : U8(17) : U8(c.Precision) : U8(c.Scale)
                Case ColKind.Text
                    U8(&HE7) : U16(If(c.Size < 0, &HFFFF, c.Size * 2)) : Bytes(Collation)
                Case ColKind.Binary
                    U8(&HA5) : U16(If(c.Size < 0, &HFFFF, c.Size))
            End Select
            BVarchar(c.Name)
        Next
    End Sub

    Public Sub Row(ByVal cols As List(Of ColumnInfo), ByVal values As Object())
        U8(&HD1)
        For i As Integer = 0 To cols.Count - 1
            Value(cols(i), values(i))
        Next
    End Sub

    Private Sub Value(ByVal c As ColumnInfo, ByVal v As Object)
        Dim isNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.Kind
            Case ColKind.Text
                If c.Size < 0 Then
                    Plp(If(isNull, Nothing, Encoding.Unicode.GetBytes(Values.To_String(v))))
                ElseIf isNull Then
                    U16(&HFFFF)
                Else
                    Dim b As Byte() = Encoding.Unicode.GetBytes(Values.To_String(v))
                    U16(b.Length) : Bytes(b)
                End If
                Return
            Case ColKind.Binary
                If c.Size < 0 Then
                    Plp(If(isNull, Nothing, Values.To_Binary(v)))
                ElseIf isNull Then
                    U16(&HFFFF)
                Else
                    Dim b As Byte() = Values.To_Binary(v)
                    U16(b.Length) : Bytes(b)
                End If
                Return
        End Select
        If isNull Then
            U8(0)
            Return
        End If
        Select Case c.Kind
            Case ColKind.Int
                Dim n As Long = Values.To_Long(v)
                U8(c.Size)
                Select Case c.Size
                    Case 1 : U8(CInt(n))
                    Case 2 : U16(CInt(n))
                    Case 4 : I32(CInt(n))
                    Case Else : I64(n)
                End Select
            Case ColKind.Bit
                U8(1) : U8(If(Values.To_Bool(v), 1, 0))
            Case ColKind.Float
                If c.Size = 4 Then
                    U8(4) : Bytes(BitConverter.GetBytes(CSng(Values.To_Double(v))))
                Else
                    U8(8) : Bytes(BitConverter.GetBytes(Values.To_Double(v)))
                End If
            Case ColKind.Money
                Dim n As Long = CLng(Decimal.Round(Values.To_Decimal(v) * 10000D))
                U8(8) : I32(CInt(n >> 32)) : Bytes(BitConverter.GetBytes(CUInt(n And &HFFFFFFFFL)))
            Case ColKind.DateTime
                Dim d As DateTime = Values.To_DateTime(v)
                Dim days As Integer = (d.Date - New DateTime(1900, 1, 1)).Days
                Dim ticks As Long = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                U8(8) : I32(days) : I32(CInt(ticks))
            Case ColKind.Guid
                U8(16) : Bytes(Values.To_Guid(v).ToByteArray())
            Case ColKind.Decimal
                Dim m As Decimal = Decimal.Round(Values.To_Decimal(v), c.Scale)
                Dim scaled As Decimal = Decimal.Truncate(Math.Abs(m) * CDec(Math.Pow(10, c.Scale)))
                Dim bits As Integer() = Decimal.GetBits(scaled)
                U8(17) : U8(If(m < 0, 0, 1))
                I32(bits(0)) : I32(bits(1)) : I32(bits(2)) : I32(0)
        End Select
    End Sub

    Private Sub Plp(ByVal b As Byte())
        If b Is Nothing Then
            I64(-1)
            Return
        End If
        I64(b.Length)
        If b.Length > 0 Then I32(b.Length) : Bytes(b)
        I32(0)
    End Sub
End Class

''' <summary>One client connection: reads TDS messages and answers them.</summary>
Friend Class TdsSession

    Private m_Stream As Stream
    Private m_PacketSize As Integer = 4096
    Private m_PacketId As Integer = 1
    Private m_Engine As New Engine
    Private m_User As String = ""

    Public Sub New(ByVal s As Stream)
        m_Stream = s
    End Sub

    Public Sub Run()
        Dim msgType As Byte
        Dim data As Byte() = Nothing
        While Read_Message(msgType, data)
            Select Case msgType
                Case &H12 : Send_Prelogin()
                Case &H10 : Process_Login(data)
                Case &H1 : Process_Batch(data)
                Case &H3 : Process_Rpc(data)
                Case &H6
                    ' Attention: everything was already answered, so only acknowledge it.
                    Dim w As New TdsWriter
                    w.Done(&HFD, &H20, 0, 0)
                    Send(w)
                Case Else
                    Dim w As New TdsWriter
                    w.Done(&HFD, 0, 0, 0)
                    Send(w)
            End Select
        End While
        m_Engine.Close()
    End Sub

    Private Function Read_Full(ByVal buf As Byte(), ByVal count As Integer) As Boolean
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = m_Stream.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ''' <summary>Reads packets until end of message; False when the client has gone.</summary>
    Private Function Read_Message(ByRef msgType As Byte, ByRef data As Byte()) As Boolean
        Dim ms As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not Read_Full(header, 8) Then Return False
            msgType = header(0)
            Dim length As Integer = (CInt(header(2)) << 8) Or header(3)
            Dim body(length - 9) As Byte
            If Not Read_Full(body, length - 8) Then Return False
            ms.Write(body, 0, body.Length)
            If (header(1) And 1) = 1 Then Exit Do
        Loop
        data = ms.ToArray()
        Return True
    End Function

    ''' <summary>Sends a tabular result, split into packets of the negotiated size.</summary>
    Private Sub Send(ByVal w As TdsWriter)
        Dim payload As Byte() = w.Buf.ToArray()
        Dim maxBody As Integer = m_PacketSize - 8
        Dim offset As Integer = 0
        Do
            Dim n As Integer = Math.Min(maxBody, payload.Length - offset)
            Dim last As Boolean = offset + n >= payload.Length
            Dim packet(n + 7) As Byte
            packet(0) = 4
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((n + 8) >> 8) : packet(3) = CByte((n + 8) And &HFF)
            packet(4) = 0 : packet(5) = &H33
            packet(6) = CByte(m_PacketId And &HFF) : packet(7) = 0
            m_PacketId += 1
            Array.Copy(payload, offset, packet, 8, n)
            m_Stream.Write(packet, 0, packet.Length)
            offset += n
            If last Then Exit Do
        Loop
        m_Stream.Flush()
    End Sub

    Private Sub Send_Prelogin()
        ' VERSION, ENCRYPTION (not supported: the login and all that follows travel in clear),
        ' INSTOPT, THREADID, MARS.
        Dim w As New TdsWriter
        Dim dataStart As Integer = 5 * 5 + 1
        w.U8(0) : w.U8(0) : w.U8(dataStart) : w.U8(0) : w.U8(6)
        w.U8(1) : w.U8(0) : w.U8(dataStart + 6) : w.U8(0) : w.U8(1)
        w.U8(2) : w.U8(0) : w.U8(dataStart + 7) : w.U8(0) : w.U8(1)
        w.U8(3) : w.U8(0) : w.U8(dataStart + 8) : w.U8(0) : w.U8(0)
        w.U8(4) : w.U8(0) : w.U8(dataStart + 8) : w.U8(0) : w.U8(1)
        w.U8(&HFF)
        w.U8(12) : w.U8(0) : w.U8(&H10) : w.U8(0) : w.U8(0) : w.U8(0)
        w.U8(2)
        w.U8(0)
        w.U8(0)
        Send(w)
    End Sub

    Private Sub Process_Login(ByVal data As Byte())
        Dim r As New TdsReader(data)
        r.Pos = 4
        Dim tdsVersion As UInteger = r.U32()
        Dim requested As Integer = r.I32()
        ' Only the TDS version, packet size, user and database are taken from LOGIN7. The password
        ' is not read, so any password is accepted here, whereas SQL Server authenticates a SQL
        ' login against it.
        m_User = Login_String(data, 40)
        Dim database As String = Login_String(data, 68)
        If database = "" Then database = "master"

        Dim w As New TdsWriter
        If Not m_Engine.Open_Database(database) Then
            w.ErrorToken(4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
            w.ErrorToken(18456, 14, "Login failed for user '" & m_User & "'.")
            w.Done(&HFD, &H2, 0, 0)
            Send(w)
            Return
        End If
        If requested >= 512 AndAlso requested <= 32767 Then m_PacketSize = requested
        w.EnvChange(1, m_Engine.DbName, "master")
        w.EnvCollation()
        w.EnvChange(2, "us_english", "")
        w.LoginAck(If(tdsVersion >= &H74000004UI, &H74000004UI, tdsVersion))
        w.EnvChange(4, m_PacketSize.ToString(), "4096")
        w.Done(&HFD, 0, 0, 0)
        Send(w)
    End Sub

    Private Shared Function Login_String(ByVal data As Byte(), ByVal at As Integer) As String
        Dim offset As Integer = BitConverter.ToUInt16(data, at)
        Dim chars As Integer = BitConverter.ToUInt16(data, at + 2)
        Return Encoding.Unicode.GetString(data, offset, chars * 2)
    End Function

    Private Shared Sub Skip_Headers(ByVal r As TdsReader)
        ' ALL_HEADERS: its total length includes itself.
        Dim total As Integer = r.I32()
        r.Pos += total - 4
    End Sub

    Private Sub Process_Batch(ByVal data As Byte())
        Dim r As New TdsReader(data)
        Skip_Headers(r)
        Dim sql As String = r.UCS2(r.Remaining \ 2)
        Dim results As New List(Of StatementResult)
        Dim failure As TdsError = Nothing
        Try
            m_Engine.Execute(sql, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), results)
        Catch ex As TdsError
            failure = ex
        Catch ex As Exception
            failure = New TdsError(50000, 16, ex.Message)
        End Try
        Dim w As New TdsWriter
        Write_Results(w, results, &HFD, failure Is Nothing)
        If failure IsNot Nothing Then
            w.ErrorToken(failure.Number, failure.Severity, failure.Message)
            w.Done(&HFD, &H2, 0, 0)
        ElseIf results.Count = 0 Then
            w.Done(&HFD, 0, 0, 0)
        End If
        Send(w)
    End Sub

    ''' <summary>Each statement's rows and its DONE; the last DONE is final unless more follows.</summary>
    Private Shared Sub Write_Results(ByVal w As TdsWriter, ByVal results As List(Of StatementResult), ByVal doneToken As Integer, ByVal lastIsFinal As Boolean)
        For i As Integer = 0 To results.Count - 1
            Dim res As StatementResult = results(i)
            If res.Columns IsNot Nothing Then
                w.ColMetadata(res.Columns)
                For Each row As Object() In res.Rows
                    w.Row(res.Columns, row)
                Next
            End If
            Dim status As Integer = If(res.HasCount, &H10, 0)
            If Not (lastIsFinal AndAlso i = results.Count - 1) Then status = status Or &H1
            w.Done(doneToken, status, res.CurCmd, res.Count)
        Next
    End Sub

    Private Sub Process_Rpc(ByVal data As Byte())
        Dim r As New TdsReader(data)
        Skip_Headers(r)
        Dim w As New TdsWriter
        While r.Remaining > 0
            Dim nameLen As Integer = r.U16()
            Dim procName As String
            If nameLen = &HFFFF Then
                Dim procId As Integer = r.U16()
                ' Only procedure id 10 is mapped to a name. Every other well-known id, which SQL
                ' Server serves as a system procedure such as sp_prepare or sp_execute, is passed
                ' on here as "#" followed by the number.
                procName = If(procId = 10, "sp_executesql", "#" & procId.ToString())
            Else
                procName = r.UCS2(nameLen)
            End If
            r.U16() ' option flags
            Dim positional As New List(Of Object)
            Dim named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            While r.Remaining > 0 AndAlso r.Data(r.Pos) <> &H80 AndAlso r.Data(r.Pos) <> &HFF
                Dim pName As String = r.BVarchar()
                ' Parameter status flags, including the output bit, are skipped, and no
                ' RETURNVALUE token is ever written. SQL Server instead sends back the value of
                ' each output parameter after the call.
                r.U8() ' status flags
                Dim v As Object = Values.Read_Typed(r)
                positional.Add(v)
                If pName <> "" Then named(pName) = v
            End While
            If r.Remaining > 0 Then r.U8() ' batch separator

            Dim results As New List(Of StatementResult)
            Dim failure As TdsError = Nothing
            Try
                If procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                    Dim args As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For Each kv In named
                        If Not (kv.Key.Equals("@stmt", StringComparison.OrdinalIgnoreCase) OrElse kv.Key.Equals("@params", StringComparison.OrdinalIgnoreCase)) Then args(kv.Key) = kv.Value
                    Next
                    m_Engine.Execute(Values.To_String(positional(0)), args, results)
                Else
                    m_Engine.Execute_Procedure(procName, positional, named, results)
                End If
            Catch ex As TdsError
                failure = ex
            Catch ex As Exception
                failure = New TdsError(50000, 16, ex.Message)
            End Try
            Write_Results(w, results, &HFF, False)
            If failure IsNot Nothing Then
                w.ErrorToken(failure.Number, failure.Severity, failure.Message)
                w.Done(&HFE, &H2, &HE0, 0)
            Else
                ' The RETURNSTATUS token always carries 0 here, whereas SQL Server sends the value
                ' the procedure actually returned.
                w.U8(&H79) : w.I32(0)
                w.Done(&HFE, If(r.Remaining > 0, 1, 0), &HE0, 0)
            End If
        End While
        Send(w)
    End Sub

End Class
