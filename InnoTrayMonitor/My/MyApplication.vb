' Appends each unhandled exception to a log in the MinoLin folder: a timestamp, then the message
' and stack trace on tab-indented lines, then a dashed separator.
Imports System.IO

Namespace My
    
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Writes to MonitorException.log, kept apart from the Monitor.LOG event entries. The
        ''' MinoLin folder comes from Init_Global_Data. If it does not exist yet, the write
        ''' fails silently.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' This local holds the full file path rather than a folder, and hides the GlobalData
            ' module field of the same name.
            Dim GlobalDataPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\CES Software\MinoLin\MonitorException.log"
            Dim version As String = "Version " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString & "." & My.Application.Info.Version.MinorRevision.ToString & " "

            ' The Try covers opening and every write, so an error while logging, such as
            ' StackTrace being Nothing, is dropped rather than raised from inside the handler.
            Try
                Dim objSW As StreamWriter
                ' A new StreamWriter with append False creates the file on the first exception;
                ' later exceptions append to it.
                If Not System.IO.File.Exists(GlobalDataPath) Then
                    objSW = New StreamWriter(GlobalDataPath, False)
                Else
                    objSW = System.IO.File.AppendText(GlobalDataPath)
                End If
                objSW.Write(DateTime.Now)
                objSW.Write(vbCrLf & vbTab & "Message: " & e.Exception.Message.ToString)
                objSW.Write(vbCrLf & vbTab & "Trace: " & e.Exception.StackTrace.ToString)
                objSW.Write(vbCrLf & "--------------------------------------------------------------------------------------------------------------------------" & vbCrLf)
                objSW.Close()
            Catch ex As Exception
                'Do Nothing
            End Try
        End Sub

    End Class
End Namespace
