Module ProcessControl

    Function Is_Process_Running(ByVal name As String)
        Dim worker As Diagnostics.Process
        Dim worker_arr() As Diagnostics.Process

        worker_arr = Diagnostics.Process.GetProcesses

        For Each worker In worker_arr
            ' Prefix match, so any process whose name begins with the given text counts.
            If worker.ProcessName.StartsWith(name) Then
                Return (True)
            End If
        Next
        Return (False)
    End Function

    Sub Start_Process()
        Dim app As String

        ' Joined by Path.Combine, so that Mono (where "\" is no separator) takes the program's own folder
        ' as MinoLin's application folder and finds its assemblies and .config there.
        app = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "MinoLin.exe")

        Diagnostics.Process.Start(app)
    End Sub

    ''' <summary>
    ''' Only checks: the caller starts the tray program when this returns False.
    ''' </summary>
    Function Check_Tray() As Boolean
        Dim tray_is_running As Object

        tray_is_running = Is_Process_Running("MinoLin")

        If tray_is_running = True Then
            Return True
        End If

        Return False
    End Function

    Sub Restart_Tray()
        Dim worker As Diagnostics.Process
        Dim worker_arr() As Diagnostics.Process

        ' Exact name without ".exe". Every instance is killed before one new copy starts.
        worker_arr = Diagnostics.Process.GetProcessesByName("MinoLin")

        For Each worker In worker_arr
            worker.Kill()
        Next

        Start_Process()
    End Sub

End Module
