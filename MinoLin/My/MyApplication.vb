' Records application startup and shutdown in the activity log, and appends details of any
' unhandled exception to the exception log file. Each startup or shutdown handler creates its own
' Activity_Log instance, writes one message and releases it.
Namespace My
Partial Class MyApplication
    Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
        Dim ActivityLog As New Activity_Log
        ActivityLog.Write_Log("Program Shutdown")
        ActivityLog = Nothing
    End Sub

    Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
        Dim ActivityLog As New Activity_Log
        ActivityLog.Write_Log("Program Startup")
        ActivityLog = Nothing
    End Sub

    Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        Dim VERSTEXT As String = "Version " + My.Application.Info.Version.Major.ToString() + "." + My.Application.Info.Version.Major.ToString() + "." + My.Application.Info.Version.Minor.ToString() + "." + My.Application.Info.Version.Build.ToString() + "." + My.Application.Info.Version.MinorRevision.ToString() + " "
        ' Any error while writing the exception log is caught and ignored, so the handler itself
        ' raises nothing further.
        Try
            Dim sw As System.IO.StreamWriter
            ' The first exception creates the log file, and later ones append, so earlier entries
            ' are kept.
            If Not System.IO.File.Exists(GlobalData.ExceptionLogPath) Then
                sw = New System.IO.StreamWriter(GlobalData.ExceptionLogPath, False)
            Else
                sw = System.IO.File.AppendText(GlobalData.ExceptionLogPath)
            End If
            ' Each entry is a timestamp, then the tab-indented message and stack trace, then a
            ' dashed separator line.
            sw.Write(DateTime.Now)
            sw.Write("" & vbCrLf & vbTab & "Message: " & e.Exception.Message.ToString)
            sw.Write("" & vbCrLf & vbTab & "Trace: " & e.Exception.StackTrace.ToString)
            sw.Write("" & vbCrLf & "--------------------------------------------------------------------------------------------------------------------------" & vbCrLf)
            sw.Close()
        Catch ex As System.Exception
        End Try
    End Sub
End Class
End Namespace
