' Runs the T-SQL MinoLin sends against one SQLite file per database, translating the few constructs that
' read differently in SQLite: string concatenation with +, 'True'/'False' compared with a bit column,
' GETDATE(), NEWID(), ISNULL, N'...', dbo., EXEC of procedures the database holds (CREATE PROCEDURE ... AS,
' kept in the table __procedures), sp_databases, CREATE/DROP DATABASE and the T-SQL column types of
' CREATE TABLE. Part of the SQL Server stand-in (see Program.vb); no general T-SQL engine.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Friend Enum ColKind
    Int
    Bit
    [Decimal]
    Money
    Float
    DateTime
    Guid
    Text
    Binary
End Enum

Friend Class ColumnInfo
    Public Name As String
    Public Kind As ColKind
    ''' <summary>Bytes for numbers, characters for text, bytes for binary; -1 for (max).</summary>
    Public Size As Integer
    Public Precision As Integer = 18
    Public Scale As Integer
End Class

Friend Class StatementResult
    Public Columns As List(Of ColumnInfo)
    Public Rows As New List(Of Object())
    Public Count As Long
    Public CurCmd As Integer
    Public HasCount As Boolean
End Class

<SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class GetDateFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args As Object()) As Object
        ' Gives the current time as text in Values.DateFormat, whereas SQL Server's GETDATE
        ' returns a datetime. A SELECT of GETDATE() alone has no declared type, so Column_Type
        ' sees a String and reports a text column of 4000 characters rather than a DateTime.
        Return DateTime.Now.ToString(Values.DateFormat, CultureInfo.InvariantCulture)
    End Function
End Class

<SqliteFunction(Name:="NEWID", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class NewIdFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args As Object()) As Object
        ' Gives the GUID as text in the hyphenated 36-character form, whereas SQL Server's NEWID
        ' returns a uniqueidentifier. A bare NEWID() column is therefore reported as text by
        ' Column_Type, not as a Guid.
        Return Guid.NewGuid().ToString()
    End Function
End Class

''' <summary>A T-SQL token: s string, q quoted name, w word, n number, p punctuation, blank for space/comment.</summary>
Friend Class Tok
    Public Kind As Char
    Public Text As String
    Public Sub New(ByVal kind As Char, ByVal text As String)
        Me.Kind = kind
        Me.Text = text
    End Sub
    Public ReadOnly Property Name As String
        Get
            If Kind = "q"c Then Return Text.Substring(1, Text.Length - 2)
            Return Text
        End Get
    End Property
    Public Function Is_Word(ByVal w As String) As Boolean
        Return Kind = "w"c AndAlso Text.Equals(w, StringComparison.OrdinalIgnoreCase)
    End Function
End Class

Friend Class Engine

    Private Shared s_Folder As String
    Public DbName As String
    Private m_Conn As SqliteConnection
    Private m_SchemaVersion As Long = -1
    Private m_BitColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Private m_TextColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Private Shared ReadOnly TextTypes As String() = {"char", "nchar", "varchar", "nvarchar", "text", "ntext", "sysname", "uniqueidentifier", "xml"}

    Public Shared Sub Init_Engine(ByVal folder As String)
        s_Folder = folder
        SqliteFunction.RegisterFunction(GetType(GetDateFunction))
        SqliteFunction.RegisterFunction(GetType(NewIdFunction))
        ' master always exists: it is the database of a login that names none.
        Using c As SqliteConnection = Open_File(Path.Combine(folder, "master.sqlite"))
        End Using
    End Sub

    Private Shared Function Open_File(ByVal file As String) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & file & ";Version=3;Default Timeout=30")
        c.Open()
        Return c
    End Function

    Private Shared Function Find_File(ByVal name As String) As String
        If Not Regex.IsMatch(name, "^[\w\- ]+$") Then Return Nothing
        For Each f As String In Directory.GetFiles(s_Folder, "*.sqlite")
            If Path.GetFileNameWithoutExtension(f).Equals(name, StringComparison.OrdinalIgnoreCase) Then Return f
        Next
        Return Nothing
    End Function

    Public Function Open_Database(ByVal name As String) As Boolean
        Dim file As String = Find_File(name)
        If file Is Nothing Then Return False
        Close()
        m_Conn = Open_File(file)
        DbName = Path.GetFileNameWithoutExtension(file)
        m_SchemaVersion = -1
        Return True
    End Function

    Public Sub Close()
        If m_Conn IsNot Nothing Then m_Conn.Dispose()
        m_Conn = Nothing
    End Sub

#Region "Tokens"

    Public Shared Function Lex(ByVal sql As String) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i)
            Dim start As Integer = i
            If Char.IsWhiteSpace(c) Then
                While i < sql.Length AndAlso Char.IsWhiteSpace(sql(i))
                    i += 1
                End While
                toks.Add(New Tok(" "c, sql.Substring(start, i - start)))
            ElseIf c = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                While i < sql.Length AndAlso sql(i) <> vbLf
                    i += 1
                End While
                toks.Add(New Tok(" "c, " "))
            ElseIf c = "/"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, sql.Length, e + 2)
                toks.Add(New Tok(" "c, " "))
            ElseIf c = "'"c OrElse c = "["c OrElse c = """"c Then
                Dim close As Char = If(c = "["c, "]"c, c)
                i += 1
                While i < sql.Length
                    If sql(i) = close Then
                        If i + 1 < sql.Length AndAlso sql(i + 1) = close Then
                            i += 2
                            Continue While
                        End If
                        Exit While
                    End If
                    i += 1
                End While
                i = Math.Min(i + 1, sql.Length)
                toks.Add(New Tok(If(c = "'"c, "s"c, "q"c), sql.Substring(start, i - start)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < sql.Length AndAlso Char.IsDigit(sql(i + 1))) Then
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "."c)
                    i += 1
                End While
                toks.Add(New Tok("n"c, sql.Substring(start, i - start)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c Then
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_@#$".IndexOf(sql(i)) >= 0)
                    i += 1
                End While
                toks.Add(New Tok("w"c, sql.Substring(start, i - start)))
            Else
                Dim two As String = If(i + 1 < sql.Length, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = "!=" OrElse two = "<=" OrElse two = ">=" OrElse two = "||" Then
                    i += 2
                Else
                    i += 1
                End If
                toks.Add(New Tok("p"c, sql.Substring(start, i - start)))
            End If
        End While
        Return toks
    End Function

    Private Shared Function Significant(ByVal toks As List(Of Tok)) As List(Of Tok)
        Return toks.FindAll(Function(t) t.Kind <> " "c)
    End Function

    Private Shared Function Join(ByVal toks As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder
        For Each t As Tok In toks
            sb.Append(t.Text)
        Next
        Return sb.ToString()
    End Function

#End Region

#Region "Execution"

    ''' <summary>Runs a batch (or a sp_executesql statement) and adds one result per statement.</summary>
    Public Sub Execute(ByVal sql As String, ByVal args As Dictionary(Of String, Object), ByVal results As List(Of StatementResult))
        Dim toks As List(Of Tok) = Lex(sql)
        Dim words As List(Of Tok) = Significant(toks)
        If words.Count >= 2 AndAlso words(0).Is_Word("CREATE") AndAlso (words(1).Is_Word("PROCEDURE") OrElse words(1).Is_Word("PROC")) Then
            ' A procedure is the only statement of its batch: the rest of the batch is its body.
            Create_Procedure(toks)
            results.Add(New StatementResult)
            Return
        End If
        Dim stmt As New List(Of Tok)
        For Each t As Tok In toks
            If t.Kind = "p"c AndAlso t.Text = ";" Then
                Execute_Statement(stmt, args, results)
                stmt = New List(Of Tok)
            Else
                stmt.Add(t)
            End If
        Next
        Execute_Statement(stmt, args, results)
    End Sub

    Private Sub Execute_Statement(ByVal stmt As List(Of Tok), ByVal args As Dictionary(Of String, Object), ByVal results As List(Of StatementResult))
        Dim words As List(Of Tok) = Significant(stmt)
        If words.Count = 0 Then Return
        Dim w0 As String = words(0).Text.ToUpperInvariant()
        Dim w1 As String = If(words.Count > 1, words(1).Text.ToUpperInvariant(), "")

        If w0 = "EXEC" OrElse w0 = "EXECUTE" Then
            Exec_Statement(words, args, results)
        ElseIf w0 = "SET" Then
            ' Every SET is accepted and dropped, whereas SQL Server applies it. After SET NOCOUNT
            ' ON, INSERT, UPDATE and DELETE results still carry their row counts, because Run sets
            ' HasCount regardless. Options such as SET DATEFORMAT change nothing.
            results.Add(New StatementResult)
        ElseIf w0 = "CREATE" AndAlso w1 = "DATABASE" Then
            Dim name As String = words(2).Name
            If Find_File(name) IsNot Nothing Then Throw New TdsError(1801, 16, "Database '" & name & "' already exists. Choose a different database name.")
            If Not Regex.IsMatch(name, "^[\w\- ]+$") Then Throw New TdsError(102, 15, "Incorrect syntax near '" & name & "'.")
            Open_File(Path.Combine(s_Folder, name & ".sqlite")).Dispose()
            results.Add(New StatementResult)
        ElseIf w0 = "DROP" AndAlso w1 = "DATABASE" Then
            Dim file As String = Find_File(words(2).Name)
            If file Is Nothing Then Throw New TdsError(3701, 11, "Cannot drop the database '" & words(2).Name & "', because it does not exist or you do not have permission.")
            SqliteConnection.ClearAllPools()
            System.IO.File.Delete(file)
            results.Add(New StatementResult)
        ElseIf w0 = "CREATE" AndAlso w1 = "TABLE" Then
            Run(Translate_Create_Table(stmt), args, w0)
            results.Add(New StatementResult)
        Else
            results.Add(Run(Translate(stmt), args, w0))
        End If
    End Sub

    ''' <summary>Runs one SQLite statement; rows when it returns columns, else the rows it changed.</summary>
    Private Function Run(ByVal sql As String, ByVal args As Dictionary(Of String, Object), ByVal keyword As String) As StatementResult
        Dim res As New StatementResult
        Using cmd As New SqliteCommand(sql, m_Conn)
            Dim bound As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each t As Tok In Lex(sql)
                If t.Kind = "w"c AndAlso t.Text.StartsWith("@") AndAlso Not t.Text.StartsWith("@@") AndAlso bound.Add(t.Text) Then
                    Dim value As Object = Nothing
                    If Not args.TryGetValue(t.Text, value) Then Throw New TdsError(137, 15, "Must declare the scalar variable """ & t.Text & """.")
                    Dim p As SqliteParameter = cmd.CreateParameter()
                    p.ParameterName = t.Text
                    p.Value = Values.To_Storage(value)
                    cmd.Parameters.Add(p)
                End If
            Next
            Try
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    If rd.FieldCount > 0 Then
                        Dim rows As New List(Of Object())
                        While rd.Read()
                            Dim row(rd.FieldCount - 1) As Object
                            For i As Integer = 0 To rd.FieldCount - 1
                                row(i) = rd.GetValue(i)
                            Next
                            rows.Add(row)
                        End While
                        res.Columns = New List(Of ColumnInfo)
                        For i As Integer = 0 To rd.FieldCount - 1
                            res.Columns.Add(Column_Type(rd.GetName(i), rd.GetDataTypeName(i), rows, i))
                        Next
                        res.Rows = rows
                        res.Count = rows.Count
                        res.HasCount = True
                        res.CurCmd = &HC1
                    Else
                        Select Case keyword
                            Case "INSERT" : res.CurCmd = &HC3
                            Case "DELETE" : res.CurCmd = &HC4
                            Case "UPDATE" : res.CurCmd = &HC5
                        End Select
                        If res.CurCmd <> 0 Then
                            res.HasCount = True
                            res.Count = Math.Max(rd.RecordsAffected, 0)
                        End If
                    End If
                End Using
            Catch ex As SqliteException
                Throw Map_Error(ex, keyword)
            End Try
        End Using
        Return res
    End Function

    ''' <summary>The wire type of a result column, from its declared type, else from its values.</summary>
    Private Shared Function Column_Type(ByVal name As String, ByVal declared As String, ByVal rows As List(Of Object()), ByVal index As Integer) As ColumnInfo
        Dim col As New ColumnInfo With {.Name = name}
        Dim m As Match = Regex.Match(If(declared, "").Trim().ToLowerInvariant(), "^(\w+)\s*(\(\s*(\w+)\s*(,\s*(\d+))?\s*\))?")
        Dim baseType As String = m.Groups(1).Value
        Dim size As Integer = 0
        If m.Groups(3).Success Then
            If m.Groups(3).Value = "max" Then size = -1 Else Integer.TryParse(m.Groups(3).Value, size)
        End If
        Select Case baseType
            Case "int", "integer", "mediumint" : col.Kind = ColKind.Int : col.Size = 4
            Case "bigint" : col.Kind = ColKind.Int : col.Size = 8
            Case "smallint" : col.Kind = ColKind.Int : col.Size = 2
            Case "tinyint" : col.Kind = ColKind.Int : col.Size = 1
            Case "bit", "bool", "boolean" : col.Kind = ColKind.Bit
            Case "decimal", "numeric"
                col.Kind = ColKind.Decimal
                col.Precision = If(size > 0, Math.Min(size, 38), 18)
                col.Scale = If(m.Groups(5).Success, CInt(m.Groups(5).Value), 0)
            Case "money", "smallmoney" : col.Kind = ColKind.Money
            Case "float", "double", "real" : col.Kind = ColKind.Float : col.Size = 8
            Case "datetime", "smalldatetime", "date", "datetime2" : col.Kind = ColKind.DateTime
            Case "uniqueidentifier", "guid" : col.Kind = ColKind.Guid
            Case "char", "nchar", "varchar", "nvarchar", "sysname", "string"
                col.Kind = ColKind.Text : col.Size = If(size = 0, If(baseType = "sysname", 128, 4000), size)
            Case "text", "ntext", "xml" : col.Kind = ColKind.Text : col.Size = -1
            Case "binary", "varbinary" : col.Kind = ColKind.Binary : col.Size = If(size = 0, 8000, size)
            Case "image", "blob", "timestamp", "rowversion" : col.Kind = ColKind.Binary : col.Size = -1
            Case Else
                ' No declared type (an expression): the values decide.
                col.Kind = ColKind.Int : col.Size = 4
                For Each row As Object() In rows
                    Dim v As Object = row(index)
                    If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                    If TypeOf v Is String Then col.Kind = ColKind.Text : col.Size = 4000 : Exit For
                    If TypeOf v Is Double OrElse TypeOf v Is Single Then col.Kind = ColKind.Float : col.Size = 8 : Exit For
                    If TypeOf v Is Decimal Then col.Kind = ColKind.Float : col.Size = 8 : Exit For
                    If TypeOf v Is Byte() Then col.Kind = ColKind.Binary : col.Size = -1 : Exit For
                    If TypeOf v Is Boolean Then col.Kind = ColKind.Bit : Exit For
                    If TypeOf v Is DateTime Then col.Kind = ColKind.DateTime : Exit For
                    If TypeOf v Is Guid Then col.Kind = ColKind.Guid : Exit For
                    Dim n As Long = Convert.ToInt64(v)
                    If n > Integer.MaxValue OrElse n < Integer.MinValue Then col.Size = 8
                Next
        End Select
        ' Longer values than a declared length are sent as (max).
        If (col.Kind = ColKind.Text AndAlso col.Size > 4000) OrElse (col.Kind = ColKind.Binary AndAlso col.Size > 8000) Then col.Size = -1
        If col.Size > 0 AndAlso (col.Kind = ColKind.Text OrElse col.Kind = ColKind.Binary) Then
            For Each row As Object() In rows
                Dim v As Object = row(index)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                Dim length As Integer = If(col.Kind = ColKind.Text, Values.To_String(v).Length, Values.To_Binary(v).Length)
                If length > col.Size Then
                    col.Size = If(col.Kind = ColKind.Text AndAlso length <= 4000, 4000, -1)
                End If
            Next
        End If
        Return col
    End Function

    Private Function Map_Error(ByVal ex As SqliteException, ByVal keyword As String) As TdsError
        Dim msg As String = ex.Message
        Dim m As Match = Regex.Match(msg, "UNIQUE constraint failed: (\w+)\.(\w+)")
        If m.Success Then
            Dim table As String = m.Groups(1).Value
            If Is_Primary_Key(table, Regex.Matches(msg, "\w+\.(\w+)")) Then
                Return New TdsError(2627, 14, "Violation of PRIMARY KEY constraint 'PK_" & table & "'. Cannot insert duplicate key in object 'dbo." & table & "'.")
            End If
            ' The constraint name is built from the table name, whereas SQL Server reports the
            ' name the constraint was declared with. A duplicate in a unique index also comes back
            ' as 2627 here; SQL Server gives that case error 2601.
            Return New TdsError(2627, 14, "Violation of UNIQUE KEY constraint 'UQ_" & table & "'. Cannot insert duplicate key in object 'dbo." & table & "'.")
        End If
        m = Regex.Match(msg, "NOT NULL constraint failed: (\w+)\.(\w+)")
        If m.Success Then
            Return New TdsError(515, 16, "Cannot insert the value NULL into column '" & m.Groups(2).Value & "', table '" & DbName & ".dbo." & m.Groups(1).Value & "'; column does not allow nulls. " & If(keyword = "UPDATE", "UPDATE", "INSERT") & " fails.")
        End If
        m = Regex.Match(msg, "no such table: (?:\w+\.)?(\w+)")
        If m.Success Then Return New TdsError(208, 16, "Invalid object name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "no such column: ([\w\.]+)")
        If m.Success Then Return New TdsError(207, 16, "Invalid column name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "(?:table|index) (\w+) already exists")
        If m.Success Then Return New TdsError(2714, 16, "There is already an object named '" & m.Groups(1).Value & "' in the database.")
        m = Regex.Match(msg, "near ""([^""]*)"": syntax error")
        If m.Success Then Return New TdsError(102, 15, "Incorrect syntax near '" & m.Groups(1).Value & "'.")
        Dim lines As String() = msg.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Return New TdsError(50000, 16, lines(lines.Length - 1))
    End Function

    Private Function Is_Primary_Key(ByVal table As String, ByVal failed As MatchCollection) As Boolean
        Dim pk As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cmd As New SqliteCommand("PRAGMA table_info(""" & table & """)", m_Conn)
            Using rd As SqliteDataReader = cmd.ExecuteReader()
                While rd.Read()
                    If Convert.ToInt64(rd("pk")) > 0 Then pk.Add(CStr(rd("name")))
                End While
            End Using
        End Using
        If pk.Count <> failed.Count Then Return False
        For Each f As Match In failed
            If Not pk.Contains(f.Groups(1).Value) Then Return False
        Next
        Return True
    End Function

#End Region

#Region "Translation"

    ''' <summary>Reloads the bit and text column names when the schema has changed.</summary>
    Private Sub Load_Schema()
        Dim version As Long
        Using cmd As New SqliteCommand("PRAGMA schema_version", m_Conn)
            version = Convert.ToInt64(cmd.ExecuteScalar())
        End Using
        If version = m_SchemaVersion Then Return
        m_SchemaVersion = version
        m_BitColumns.Clear()
        m_TextColumns.Clear()
        Dim tables As New List(Of String)
        Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table'", m_Conn)
            Using rd As SqliteDataReader = cmd.ExecuteReader()
                While rd.Read()
                    tables.Add(rd.GetString(0))
                End While
            End Using
        End Using
        For Each table As String In tables
            Using cmd As New SqliteCommand("PRAGMA table_info(""" & table & """)", m_Conn)
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    While rd.Read()
                        Dim baseType As String = Regex.Match(Convert.ToString(rd("type")).ToLowerInvariant(), "^\w*").Value
                        If baseType = "bit" Then m_BitColumns.Add(CStr(rd("name")))
                        If Array.IndexOf(TextTypes, baseType) >= 0 Then m_TextColumns.Add(CStr(rd("name")))
                    End While
                End Using
            End Using
        Next
    End Sub

    ''' <summary>T-SQL statement to SQLite.</summary>
    Private Function Translate(ByVal stmt As List(Of Tok)) As String
        Load_Schema()
        Dim toks As New List(Of Tok)(stmt)
        ' dbo. and N'...' first, so neighbours below are the real ones.
        For i As Integer = toks.Count - 1 To 0 Step -1
            If toks(i).Kind <> " "c AndAlso toks(i).Name.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso i + 1 < toks.Count AndAlso toks(i + 1).Text = "." Then
                toks.RemoveRange(i, 2)
            ElseIf toks(i).Is_Word("N") AndAlso i + 1 < toks.Count AndAlso toks(i + 1).Kind = "s"c Then
                toks.RemoveAt(i)
            End If
        Next
        Dim sig As List(Of Tok) = Significant(toks)
        Dim out As New StringBuilder
        For Each t As Tok In toks
            Dim text As String = t.Text
            Dim k As Integer = sig.IndexOf(t)
            Dim prev As Tok = If(k > 0, sig(k - 1), Nothing)
            Dim nxt As Tok = If(k >= 0 AndAlso k + 1 < sig.Count, sig(k + 1), Nothing)
            ' The choice rests on the tokens next to the +, not on data types as in SQL Server.
            ' With two string parameters, 'A' + @b concatenates because one side is a literal. @a
            ' + @b stays SQLite +, which turns both texts into numbers, where SQL Server would
            ' join them.
            If t.Kind = "p"c AndAlso t.Text = "+" AndAlso prev IsNot Nothing AndAlso nxt IsNot Nothing Then
                ' + joins strings when either side is a string literal or a text column.
                If prev.Kind = "s"c OrElse nxt.Kind = "s"c OrElse
                   ((Is_Text_Column(prev) OrElse Is_Text_Column(nxt)) AndAlso prev.Kind <> "n"c AndAlso nxt.Kind <> "n"c) Then text = "||"
            ElseIf t.Is_Word("ISNULL") Then
                text = "IFNULL"
            ElseIf t.Kind = "s"c AndAlso (t.Text.Equals("'True'", StringComparison.OrdinalIgnoreCase) OrElse t.Text.Equals("'False'", StringComparison.OrdinalIgnoreCase)) AndAlso
                   prev IsNot Nothing AndAlso (prev.Text = "=" OrElse prev.Text = "<>" OrElse prev.Text = "!=") AndAlso k >= 2 AndAlso
                   (sig(k - 2).Kind = "w"c OrElse sig(k - 2).Kind = "q"c) AndAlso m_BitColumns.Contains(sig(k - 2).Name) Then
                ' A bit column compared with 'True'/'False' compares with 1/0.
                text = If(t.Text.Equals("'True'", StringComparison.OrdinalIgnoreCase), "1", "0")
            End If
            out.Append(text)
        Next
        Return out.ToString()
    End Function

    Private Function Is_Text_Column(ByVal t As Tok) As Boolean
        Return (t.Kind = "w"c OrElse t.Kind = "q"c) AndAlso m_TextColumns.Contains(t.Name)
    End Function

    ''' <summary>CREATE TABLE with T-SQL types: text columns compare ignoring case (as the server's
    ''' CI collation does), (max), IDENTITY, CLUSTERED and ON [PRIMARY] go.</summary>
    Private Shared Function Translate_Create_Table(ByVal stmt As List(Of Tok)) As String
        Dim toks As List(Of Tok) = Significant(stmt)
        Dim out As New List(Of String)
        Dim depth As Integer = 0
        Dim defStart As Boolean = False
        Dim typeIndex As Integer = -1
        Dim isIdentity As Boolean = False
        Dim isPk As Boolean = False
        Dim i As Integer = 0
        Dim endDef = Sub()
                         ' Only an IDENTITY column that is also marked PRIMARY in its own
                         ' definition becomes INTEGER, which SQLite numbers itself as the rowid.
                         ' The seed and increment are skipped: IDENTITY(100,1) starts at 1 on an
                         ' empty table, not at 100 as in SQL Server. After the highest row is
                         ' deleted, its number can be given again. An IDENTITY column whose own
                         ' definition lacks PRIMARY KEY gets no generated values.
                         If isIdentity AndAlso isPk AndAlso typeIndex >= 0 Then out(typeIndex) = "INTEGER"
                         typeIndex = -1 : isIdentity = False : isPk = False
                     End Sub
        While i < toks.Count
            Dim t As Tok = toks(i)
            If t.Is_Word("dbo") AndAlso i + 1 < toks.Count AndAlso toks(i + 1).Text = "." Then
                i += 2 : Continue While
            End If
            If t.Text = "(" Then
                depth += 1
                out.Add("(")
                If depth = 1 Then defStart = True
                i += 1 : Continue While
            End If
            If t.Text = ")" Then
                depth -= 1
                If depth = 0 Then endDef()
                out.Add(")")
                i += 1 : Continue While
            End If
            If depth = 1 AndAlso t.Text = "," Then
                endDef()
                out.Add(",")
                defStart = True
                i += 1 : Continue While
            End If
            If t.Is_Word("CLUSTERED") OrElse t.Is_Word("NONCLUSTERED") Then
                i += 1 : Continue While
            End If
            If depth = 0 AndAlso t.Is_Word("ON") Then Exit While
            If t.Is_Word("IDENTITY") Then
                isIdentity = True
                i += 1
                If i < toks.Count AndAlso toks(i).Text = "(" Then
                    While i < toks.Count AndAlso toks(i).Text <> ")"
                        i += 1
                    End While
                    i += 1
                End If
                Continue While
            End If
            If t.Is_Word("PRIMARY") Then isPk = True
            If t.Is_Word("COLLATE") AndAlso i + 1 < toks.Count Then
                ' The column already compares ignoring case; T-SQL collation names mean nothing here.
                i += 2 : Continue While
            End If
            If depth = 1 AndAlso defStart Then
                defStart = False
                out.Add(t.Text)
                If Not (t.Is_Word("CONSTRAINT") OrElse t.Is_Word("PRIMARY") OrElse t.Is_Word("UNIQUE") OrElse t.Is_Word("FOREIGN") OrElse t.Is_Word("CHECK")) AndAlso i + 1 < toks.Count Then
                    ' Column name, then its type with an optional size.
                    i += 1
                    Dim typeName As Tok = toks(i)
                    If typeName.Is_Word("dbo") AndAlso i + 2 < toks.Count Then i += 2 : typeName = toks(i)
                    out.Add(" ")
                    typeIndex = out.Count
                    out.Add(typeName.Name)
                    i += 1
                    If i < toks.Count AndAlso toks(i).Text = "(" Then
                        Dim size As New StringBuilder
                        While i < toks.Count AndAlso toks(i).Text <> ")"
                            size.Append(toks(i).Text)
                            i += 1
                        End While
                        i += 1
                        If Not size.ToString().Equals("(max", StringComparison.OrdinalIgnoreCase) Then out.Add(size.ToString() & ")")
                    End If
                    ' SQLite's NOCASE folds only the ASCII letters A to Z. Unlike a SQL Server
                    ' case-insensitive collation, accented and other non-ASCII letters still
                    ' compare by case here, so É and é differ.
                    If Array.IndexOf(TextTypes, typeName.Name.ToLowerInvariant()) >= 0 Then out.Add(" COLLATE NOCASE")
                End If
                Continue While
            End If
            out.Add(" " & t.Text)
            i += 1
        End While
        Return String.Join("", out)
    End Function

#End Region

#Region "Procedures"

    ''' <summary>{params, body} of a procedure the database holds, or Nothing.</summary>
    Private Function Load_Procedure(ByVal name As String) As String()
        Using cmd As New SqliteCommand("SELECT params, body FROM __procedures WHERE name=@name", m_Conn)
            cmd.Parameters.Add(New SqliteParameter("@name", name))
            Try
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    If rd.Read() Then Return {rd.GetString(0), rd.GetString(1)}
                End Using
            Catch ex As SqliteException
                ' No procedure was ever created here.
            End Try
        End Using
        Return Nothing
    End Function

    ''' <summary>CREATE PROCEDURE name [@p type [= default], ...] AS body.</summary>
    Private Sub Create_Procedure(ByVal toks As List(Of Tok))
        Dim sig As List(Of Tok) = Significant(toks)
        Dim k As Integer = 2
        If k + 1 < sig.Count AndAlso sig(k + 1).Text = "." Then k += 2
        Dim name As String = sig(k).Name
        Dim params As New List(Of String)
        Dim asTok As Tok = Nothing
        For j As Integer = k + 1 To sig.Count - 1
            If sig(j).Is_Word("AS") Then asTok = sig(j) : Exit For
            If sig(j).Text.StartsWith("@") AndAlso (sig(j - 1).Text = "," OrElse sig(j - 1).Text = "(" OrElse j = k + 1) Then params.Add(sig(j).Text)
        Next
        If asTok Is Nothing Then Throw New TdsError(156, 15, "Incorrect syntax near the keyword 'AS'.")
        Dim body As String = Join(toks.Skip(toks.IndexOf(asTok) + 1)).Trim()
        If Load_Procedure(name) IsNot Nothing Then Throw New TdsError(2714, 16, "There is already an object named '" & name & "' in the database.")
        Dim args As New Dictionary(Of String, Object) From {{"@name", name}, {"@params", String.Join(",", params)}, {"@body", body}}
        Run("CREATE TABLE IF NOT EXISTS __procedures (name TEXT PRIMARY KEY COLLATE NOCASE, params TEXT, body TEXT)", args, "CREATE")
        Run("INSERT INTO __procedures (name, params, body) VALUES (@name, @params, @body)", args, "INSERT")
    End Sub

    ''' <summary>EXEC name arg, arg, ...: the arguments are literals, NULL or the batch's parameters.</summary>
    Private Sub Exec_Statement(ByVal words As List(Of Tok), ByVal args As Dictionary(Of String, Object), ByVal results As List(Of StatementResult))
        Dim k As Integer = 1
        If k + 1 < words.Count AndAlso words(k + 1).Text = "." Then k += 2
        Dim name As String = words(k).Name
        Dim positional As New List(Of Object)
        Dim j As Integer = k + 1
        While j < words.Count
            If words(j).Is_Word("N") AndAlso j + 1 < words.Count AndAlso words(j + 1).Kind = "s"c Then j += 1
            Dim t As Tok = words(j)
            Dim value As Object
            If t.Kind = "s"c Then
                value = t.Text.Substring(1, t.Text.Length - 2).Replace("''", "'")
            ElseIf t.Kind = "n"c Then
                Dim n As Long
                If Long.TryParse(t.Text, n) Then value = n Else value = Double.Parse(t.Text, CultureInfo.InvariantCulture)
            ElseIf t.Is_Word("NULL") Then
                value = DBNull.Value
            ElseIf t.Text.StartsWith("@") AndAlso args.ContainsKey(t.Text) Then
                value = args(t.Text)
            Else
                ' Only literals, NULL and the batch's parameters are taken as arguments, though
                ' SQL Server accepts all of the following. EXEC p @x = 1 fails at the = sign, or
                ' at @x when the batch has no such parameter. A negative number fails at its minus
                ' sign, and OUTPUT after a parameter fails at OUTPUT.
                Throw New TdsError(102, 15, "Incorrect syntax near '" & t.Text & "'.")
            End If
            positional.Add(value)
            j += 1
            If j < words.Count AndAlso words(j).Text = "," Then j += 1
        End While
        Execute_Procedure(name, positional, New Dictionary(Of String, Object), results)
    End Sub

    ''' <summary>Runs sp_databases or a procedure the database holds.</summary>
    Public Sub Execute_Procedure(ByVal name As String, ByVal positional As List(Of Object), ByVal named As Dictionary(Of String, Object), ByVal results As List(Of StatementResult))
        If name.StartsWith("[") Then name = name.Substring(1, name.Length - 2)
        If name.StartsWith("dbo.", StringComparison.OrdinalIgnoreCase) Then name = name.Substring(4)
        If name.Equals("sp_databases", StringComparison.OrdinalIgnoreCase) Then
            results.Add(Databases())
            Return
        End If
        Dim proc As String() = Load_Procedure(name)
        If proc Is Nothing Then Throw New TdsError(2812, 16, "Could not find stored procedure '" & name & "'.")
        Dim callArgs As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim paramNames As String() = proc(0).Split({","c}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = 0 To paramNames.Length - 1
            If named.ContainsKey(paramNames(i)) Then
                callArgs(paramNames(i)) = named(paramNames(i))
            ElseIf i < positional.Count AndAlso named.Count = 0 Then
                callArgs(paramNames(i)) = positional(i)
            Else
                ' Create_Procedure keeps only parameter names, not their defaults. Leaving out a
                ' parameter that has a default therefore fails here with 201, where SQL Server
                ' would use the default. Extra positional arguments are ignored rather than
                ' rejected as too many. Once any named argument is given, the positional ones are
                ' not used.
                Throw New TdsError(201, 16, "Procedure or function '" & name & "' expects parameter '" & paramNames(i) & "', which was not supplied.")
            End If
        Next
        Execute(proc(1), callArgs, results)
    End Sub

    ''' <summary>sp_databases: one row per database file in the folder.</summary>
    Private Shared Function Databases() As StatementResult
        Dim res As New StatementResult With {.HasCount = True, .CurCmd = &HC1}
        res.Columns = New List(Of ColumnInfo) From {
            New ColumnInfo With {.Name = "DATABASE_NAME", .Kind = ColKind.Text, .Size = 128},
            New ColumnInfo With {.Name = "DATABASE_SIZE", .Kind = ColKind.Int, .Size = 4},
            New ColumnInfo With {.Name = "REMARKS", .Kind = ColKind.Text, .Size = 254}}
        ' Only the .sqlite files in the folder are listed. master appears because Init_Engine
        ' creates it, but tempdb, model and msdb, which SQL Server's sp_databases includes, appear
        ' only if such files exist.
        Dim files As String() = Directory.GetFiles(s_Folder, "*.sqlite")
        Array.Sort(files, StringComparer.OrdinalIgnoreCase)
        For Each f As String In files
            res.Rows.Add(New Object() {Path.GetFileNameWithoutExtension(f), CInt(New FileInfo(f).Length \ 1024), DBNull.Value})
        Next
        res.Count = res.Rows.Count
        Return res
    End Function

#End Region

End Class
