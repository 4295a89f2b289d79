Imports System.Reflection

' The watchdog (InnoTrayMonitor) keeps MinoLin running. Needs a display (Xvfb) and MONO_IOMAP=all.
Public Class WatchdogTests

    ''' <summary>
    ''' This is the same program folder StartTests uses. The watchdog writes Monitor.LOG and the
    ''' Logs, Failed and Complete folders here.
    ''' </summary>
    Private ReadOnly DataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "/CES Software/MinoLin"

    Private Function Read_Monitor_Log() As String
        If File.Exists(DataPath & "/Monitor.LOG") Then Return File.ReadAllText(DataPath & "/Monitor.LOG")
        ' An absent log reads as "", so its length works as a starting offset.
        Return ""
    End Function

    <Fact>
    Public Sub Watchdog_Starts_MinoLin_When_Not_Running_And_Logs_It()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "watchdog-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        ' The watchdog is copied into a fresh folder so that it finds the script below sitting
        ' beside it.
        File.Copy(GetType(InnoTrayMonitor.Form1).Assembly.Location, folder & "/InnoTrayMonitor.exe")
        ' MinoLin.exe beside the watchdog: a script that adds the path it was started by, a line a start.
        File.WriteAllText(folder & "/MinoLin.exe", "#!/bin/sh" & vbLf & "echo ""$0"" >> """ & folder & "/started""" & vbLf)
        ' The script needs the execute bit to be started as a program.
        Process.Start("chmod", "+x """ & folder & "/MinoLin.exe""").WaitForExit()
        ' Only text past this offset was written by this run; Substring(before) below reads just
        ' that part.
        Dim before As Integer = Read_Monitor_Log().Length

        Dim watchdog As Process = Process.Start("mono", """" & folder & "/InnoTrayMonitor.exe""")
        Try
            Dim waited As Integer = 0
            ' AndAlso binds tighter than OrElse. The loop waits for the marker file and new
            ' monitor text together, or gives up after 30000 ms at 250 ms a step.
            Do Until File.Exists(folder & "/started") AndAlso Read_Monitor_Log().Length > before OrElse waited > 30000
                Threading.Thread.Sleep(250)
                waited += 250
            Loop
            Assert.True(File.Exists(folder & "/started"), "MinoLin.exe was not started")
            ' Started once, by a path Mono can take MinoLin's own folder from.
            Threading.Thread.Sleep(1000)
            Assert.Equal(folder & "/MinoLin.exe", File.ReadAllText(folder & "/started").Trim)
            Assert.Contains("Tray app not running", Read_Monitor_Log().Substring(before))
            Assert.True(Directory.Exists(DataPath & "/Logs") AndAlso Directory.Exists(DataPath & "/Failed") AndAlso Directory.Exists(DataPath & "/Complete"))
        Finally
            ' The kill sits in Finally so a failing assertion does not leave the watchdog running.
            If Not watchdog.HasExited Then watchdog.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Log_Check_Tolerates_A_Missing_Log_For_Ten_Ticks_And_Reports_A_Stalled_One()
        ' A process named MinoLin keeps the watchdog's start-up from starting one.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "watchdog-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        File.Copy("/bin/sleep", folder & "/MinoLin")
        ' The process is named after its file, MinoLin, and sleeps for 60 s.
        Dim tray As Process = Process.Start(folder & "/MinoLin", "60")
        Try
            ' The pause gives the process time to be listed before the form's start-up looks for
            ' it.
            Threading.Thread.Sleep(200)
            Dim monitor As New InnoTrayMonitor.Form1()
            ' Each Invoke of the private Check_Log_File stands for one timer tick.
            Dim check As MethodInfo = GetType(InnoTrayMonitor.Form1).GetMethod("Check_Log_File", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim logFile As String = DataPath & "/Logs/" & Format(DateTime.Now, "yyyy-MM-dd") & ".log"
            ' Deleting today's log makes the checks start from a missing log.
            If File.Exists(logFile) Then File.Delete(logFile)

            For tick As Integer = 1 To 9
                Assert.True(check.Invoke(monitor, Nothing), "missing log reported at tick " & tick)
            Next
            ' The tenth consecutive missing-log check is the first to fail.
            Assert.False(check.Invoke(monitor, Nothing))
            Assert.Contains("NOT FOUND", Read_Monitor_Log())

            File.WriteAllText(logFile, "")
            File.SetLastWriteTime(logFile, DateTime.Now.AddMinutes(-59))
            Assert.True(check.Invoke(monitor, Nothing))
            ' 59 minutes without a write passes and 61 fails, so the stall limit lies between
            ' them.
            File.SetLastWriteTime(logFile, DateTime.Now.AddMinutes(-61))
            Assert.False(check.Invoke(monitor, Nothing))
            Assert.EndsWith("Tray app stalled" & vbCrLf, Read_Monitor_Log())
            File.Delete(logFile)
        Finally
            ' The sleeping process is killed whatever the outcome.
            tray.Kill()
        End Try
    End Sub

End Class
