Imports System.IO
''' <summary>
''' Appends timestamped entries to a text log beside the executable; the three Write_Log overloads
''' share the same file and the bActive switch, and differ only in what follows the title line.
''' </summary>
Public Class Activity_Log
    ''' <summary>
    ''' The path is fixed when the instance is created, so every instance of this class writes to
    ''' the same Activity.LOG in the startup folder.
    ''' </summary>
    Private filename As String = System.Windows.Forms.Application.StartupPath & "\Activity.LOG"
    ''' <summary>
    ''' Setting this to False makes each Write_Log overload return at once without touching the
    ''' file.
    ''' </summary>
    Public bActive As Boolean = True

    ''' <summary>
    ''' Each entry is the current time, the title on its own line, a tab-indented line with the
    ''' exception's message, then a dashed separator line.
    ''' </summary>
    Sub Write_Log(ByVal Title As String, ByVal exm As Exception)
        Dim strVersion As String
        Dim f As StreamWriter

        If Not bActive Then Exit Sub
        strVersion = "Version " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Major.ToString() & "." & My.Application.Info.Version.Minor.ToString() _
               & "." & My.Application.Info.Version.Build.ToString() & "." & My.Application.Info.Version.MinorRevision.ToString() & " "
        Try
            ' A missing file is created with a non-appending writer; an existing file is opened
            ' for appending, so earlier entries are kept.
            If Not System.IO.File.Exists(filename) Then
                f = New StreamWriter(filename, False)
            Else
                f = File.AppendText(filename)
            End If
            With f
                .Write(System.DateTime.Now)
                .Write(vbCrLf & Title)
                .Write(vbCrLf & vbTab & "Message: " & exm.Message.ToString)
                .Write(vbCrLf & "--------------------------------------------------------------------------------------------------------------------------" & vbCrLf)
                ' The file is closed after every entry, releasing the handle so the next call can
                ' reopen it.
                .Flush()
                .Close()
            End With
        Catch exm2 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same entry layout as the exception overload, but the detail line is the supplied text.
    ''' </summary>
    Sub Write_Log(ByVal Title As String, ByVal Message As String)
        Dim strVersion As String
        Dim f As StreamWriter

        If Not bActive Then Exit Sub
        strVersion = "Version " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Major.ToString() & "." & My.Application.Info.Version.Minor.ToString() _
               & "." & My.Application.Info.Version.Build.ToString() & "." & My.Application.Info.Version.MinorRevision.ToString() & " "
        Try
            If Not System.IO.File.Exists(filename) Then
                f = New StreamWriter(filename, False)
            Else
                f = File.AppendText(filename)
            End If
            With f
                .Write(System.DateTime.Now)
                .Write(vbCrLf & Title)
                .Write(vbCrLf & vbTab & "Message: " & Message)
                .Write(vbCrLf & "--------------------------------------------------------------------------------------------------------------------------" & vbCrLf)
                .Flush()
                .Close()
            End With
        Catch exm2 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shortest entry form: the timestamp and title followed directly by the separator, with no
    ''' message line.
    ''' </summary>
    Sub Write_Log(ByVal Title As String)
        Dim strVersion As String
        Dim f As StreamWriter

        If Not bActive Then Exit Sub
        strVersion = "Version " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Major.ToString() & "." & My.Application.Info.Version.Minor.ToString() _
               & "." & My.Application.Info.Version.Build.ToString() & "." & My.Application.Info.Version.MinorRevision.ToString() & " "
        Try
            If Not System.IO.File.Exists(filename) Then
                f = New StreamWriter(filename, False)
            Else
                f = File.AppendText(filename)
            End If
            With f
                .Write(System.DateTime.Now)
                .Write(vbCrLf & Title)
                .Write(vbCrLf & "--------------------------------------------------------------------------------------------------------------------------" & vbCrLf)
                .Flush()
                .Close()
            End With
        Catch exm2 As Exception
        End Try
    End Sub

End Class
