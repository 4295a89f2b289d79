' Typed values: reading RPC parameters off the wire and converting what SQLite holds to what a column
' declares. Part of the SQL Server stand-in (see Program.vb).
Imports System.Globalization
Imports System.Text

Friend Module Values

    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Public Const DateFormat As String = "yyyy-MM-dd HH:mm:ss.fff"

    ''' <summary>Reads one TYPE_INFO and its value (an RPC parameter); DBNull for NULL.</summary>
    Public Function Read_Typed(ByVal r As TdsReader) As Object
        Dim code As Byte = r.U8()
        Select Case code
            Case &H1F : Return DBNull.Value
            Case &H30 : Return CLng(r.U8())
            Case &H32 : Return r.U8() <> 0
            Case &H34 : Return CLng(BitConverter.ToInt16(r.Bytes(2), 0))
            Case &H38 : Return CLng(r.I32())
            Case &H7F : Return r.I64()
            Case &H3B : Return CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
            Case &H3E : Return BitConverter.ToDouble(r.Bytes(8), 0)
            Case &H3C : Return Read_Money(r, 8)
            Case &H7A : Return Read_Money(r, 4)
            Case &H3D : Return Read_DateTime(r, 8)
            Case &H3A : Return Read_DateTime(r, 4)
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                r.U8() ' max length
                Dim n As Integer = r.U8()
                If n = 0 Then Return DBNull.Value
                Select Case code
                    Case &H26
                        Select Case n
                            Case 1 : Return CLng(r.U8())
                            Case 2 : Return CLng(BitConverter.ToInt16(r.Bytes(2), 0))
                            Case 4 : Return CLng(r.I32())
                            Case Else : Return r.I64()
                        End Select
                    Case &H68 : Return r.U8() <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(r.Bytes(4), 0)), BitConverter.ToDouble(r.Bytes(8), 0))
                    Case &H6E : Return Read_Money(r, n)
                    Case &H6F : Return Read_DateTime(r, n)
                    Case Else : Return New Guid(r.Bytes(16))
                End Select
            Case &H6A, &H6C
                r.U8()
                r.U8()
                Dim scale As Integer = r.U8()
                Dim n As Integer = r.U8()
                If n = 0 Then Return DBNull.Value
                Dim positive As Boolean = r.U8() = 1
                Dim b(15) As Byte
                Array.Copy(r.Bytes(n - 1), b, n - 1)
                Return New Decimal(BitConverter.ToInt32(b, 0), BitConverter.ToInt32(b, 4), BitConverter.ToInt32(b, 8), Not positive, CByte(scale))
            Case &H28
                Dim n As Integer = r.U8()
                If n = 0 Then Return DBNull.Value
                Return Read_Date3(r)
            Case &H29, &H2A, &H2B
                Dim scale As Integer = r.U8()
                Dim n As Integer = r.U8()
                If n = 0 Then Return DBNull.Value
                Dim timeLen As Integer = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim tb(7) As Byte
                Array.Copy(r.Bytes(timeLen), tb, timeLen)
                Dim units As Long = BitConverter.ToInt64(tb, 0)
                Dim time As TimeSpan = TimeSpan.FromTicks(units * CLng(Math.Pow(10, 7 - scale)))
                If code = &H29 Then Return New DateTime(1900, 1, 1).Add(time)
                Dim d As DateTime = Read_Date3(r).Add(time)
                If code = &H2B Then d = d.AddMinutes(BitConverter.ToInt16(r.Bytes(2), 0))
                Return d
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF
                Dim maxLen As Integer = r.U16()
                Dim isText As Boolean = code = &HA7 OrElse code = &HAF OrElse code = &HE7 OrElse code = &HEF
                ' Stub: these five collation bytes are skipped unread. Non-Unicode text is then
                ' decoded with code page 1252, or 28591 where 1252 is unavailable, whatever
                ' collation the client sent. SQL Server decodes such text by the collation's code
                ' page.
                If isText Then r.Bytes(5)
                Dim raw As Byte()
                If maxLen = &HFFFF Then
                    raw = r.Plp()
                Else
                    Dim n As Integer = r.U16()
                    raw = If(n = &HFFFF, Nothing, r.Bytes(n))
                End If
                If raw Is Nothing Then Return DBNull.Value
                If code = &HE7 OrElse code = &HEF Then Return Encoding.Unicode.GetString(raw)
                If isText Then Return Ansi().GetString(raw)
                Return raw
            Case &H23, &H63, &H22
                r.U32()
                If code <> &H22 Then r.Bytes(5)
                Dim n As Integer = r.I32()
                If n = -1 Then Return DBNull.Value
                Dim raw As Byte() = r.Bytes(n)
                If code = &H63 Then Return Encoding.Unicode.GetString(raw)
                If code = &H23 Then Return Ansi().GetString(raw)
                Return raw
        End Select
        Throw New TdsError(8016, 16, "The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Type 0x" & code.ToString("X2") & " is not handled.")
    End Function

    Private Function Ansi() As Encoding
        Try
            Return Encoding.GetEncoding(1252)
        Catch ex As Exception
            Return Encoding.GetEncoding(28591)
        End Try
    End Function

    Private Function Read_Money(ByVal r As TdsReader, ByVal n As Integer) As Decimal
        If n = 4 Then Return CDec(r.I32()) / 10000D
        Dim hi As Long = r.I32()
        Dim lo As Long = r.U32()
        Return CDec((hi << 32) Or lo) / 10000D
    End Function

    Private Function Read_DateTime(ByVal r As TdsReader, ByVal n As Integer) As DateTime
        Dim start As New DateTime(1900, 1, 1)
        If n = 4 Then
            Dim days As Integer = r.U16()
            Return start.AddDays(days).AddMinutes(r.U16())
        End If
        Dim d As Integer = r.I32()
        Dim ticks As Long = r.U32()
        Return start.AddDays(d).AddMilliseconds(Math.Round(ticks / 0.3))
    End Function

    Private Function Read_Date3(ByVal r As TdsReader) As DateTime
        Dim b As Byte() = r.Bytes(3)
        Return New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
    End Function

    ''' <summary>The form a parameter takes in SQLite: GUIDs as text, dates as sortable text, bits as 0/1.</summary>
    Public Function To_Storage(ByVal v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is Guid Then Return v.ToString()
        If TypeOf v Is DateTime Then Return CDate(v).ToString(DateFormat, Inv)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal Then
            Dim d As Decimal = CDec(v)
            ' Stub: a decimal parameter is stored as a Long only when it is whole and below 10^18
            ' in size; otherwise it becomes a Double. So 12.00 is kept as 12, but 3.5 is kept as a
            ' binary floating value. SQL Server keeps decimal and money values exact at their
            ' declared scale.
            If d = Decimal.Truncate(d) AndAlso Math.Abs(d) < 1000000000000000000D Then Return CLng(d)
            Return CDbl(d)
        End If
        Return v
    End Function

    Public Function To_String(ByVal v As Object) As String
        If TypeOf v Is DateTime Then Return CDate(v).ToString(DateFormat, Inv)
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
        Return Convert.ToString(v, Inv)
    End Function

    Public Function To_Long(ByVal v As Object) As Long
        If TypeOf v Is String Then
            Dim s As String = CStr(v).Trim()
            If s.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return 1
            If s.Equals("False", StringComparison.OrdinalIgnoreCase) Then Return 0
            Return CLng(Decimal.Parse(s, NumberStyles.Float, Inv))
        End If
        If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
        Return Convert.ToInt64(v, Inv)
    End Function

    Public Function To_Bool(ByVal v As Object) As Boolean
        If TypeOf v Is String Then
            Dim s As String = CStr(v).Trim()
            If s.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return True
            If s.Equals("False", StringComparison.OrdinalIgnoreCase) Then Return False
            Return Double.Parse(s, Inv) <> 0
        End If
        Return Convert.ToDouble(v, Inv) <> 0
    End Function

    Public Function To_Double(ByVal v As Object) As Double
        If TypeOf v Is String Then Return Double.Parse(CStr(v), NumberStyles.Float, Inv)
        Return Convert.ToDouble(v, Inv)
    End Function

    Public Function To_Decimal(ByVal v As Object) As Decimal
        If TypeOf v Is String Then Return Decimal.Parse(CStr(v), NumberStyles.Float, Inv)
        Return Convert.ToDecimal(v, Inv)
    End Function

    Public Function To_DateTime(ByVal v As Object) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        Return DateTime.Parse(To_String(v), Inv, DateTimeStyles.None)
    End Function

    Public Function To_Guid(ByVal v As Object) As Guid
        If TypeOf v Is Guid Then Return CType(v, Guid)
        If TypeOf v Is Byte() AndAlso CType(v, Byte()).Length = 16 Then Return New Guid(CType(v, Byte()))
        Return New Guid(To_String(v).Trim())
    End Function

    Public Function To_Binary(ByVal v As Object) As Byte()
        If TypeOf v Is Byte() Then Return CType(v, Byte())
        If TypeOf v Is Guid Then Return CType(v, Guid).ToByteArray()
        Return Encoding.UTF8.GetBytes(To_String(v))
    End Function

End Module
