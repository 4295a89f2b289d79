' Keeps a monitor helper running. Check_Monitor exits early when Monitor/Disabled holds one
' particular configured number; otherwise Start_Process looks for the process and, if none is
' found, starts the executable from the application's startup folder when that file exists,
' logging each outcome.
Imports System.Management
Module ProcessControl

    Public Function Is_Process_Running(ByVal name As String)

        For Each clsProcess As Process In Process.GetProcesses
            ' Matches by prefix, so any process whose name starts with the given text counts,
            ' whereas Terminate_Process matches exact names.
            If clsProcess.ProcessName.StartsWith(name) Then
                Return True
            End If
        Next
        Return False

    End Function
    Public Sub Terminate_Process(ByVal Name As String)
        Dim Processes() As Process = Process.GetProcessesByName(Name)
        For Each p As Process In Processes
            p.Kill()
        Next

    End Sub
    Public Sub Start_Process()

        If Is_Process_Running("InnoTrayMonitor") = True Then
            Log.Write_Log("Monitor Process Detected")
        Else
            Log.Write_Log("Monitor Process NOT Detected")
            If System.IO.File.Exists(Application.StartupPath & "\InnoTrayMonitor.exe") Then
                Log.Write_Log("Monitor Appication Detected")
                System.Diagnostics.Process.Start(Application.StartupPath & "\InnoTrayMonitor.exe")
                Log.Write_Log("Monitor Appication Started")
            Else
                Log.Write_Log("Monitor Appication NOT Detected")
            End If
        End If

    End Sub

    Public Sub Check_Monitor()

        If cfgSettings.Read_Config_Value("Monitor/Disabled", 0) = 2306 Then Exit Sub

        Start_Process()

    End Sub
End Module
