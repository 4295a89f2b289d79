' Keeps the MinoLin tray program alive from a timer: each tick starts it if no such process runs,
' or kills and restarts it when its dated log is missing too often or unwritten for an hour. The
' constructor sets GlobalDataPath first, which the log check needs.
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Counts down only on ticks that find no log file and is never reset when the file exists, so
    ''' the first restart comes on the 10th such tick and later ones every 20th.
    ''' </summary>
    Dim nExistCounter As Integer = 10

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Re-enabled at the end, so the next interval counts from when this check finishes.
        Timer1.Enabled = False

        If Check_Tray() Then

            If Check_Log_File() = False Then
                Restart_Tray()
            End If

        Else
            write_log("Tray app not running")
            Start_Process()
        End If

        Timer1.Enabled = True
    End Sub

    Private Function Check_Log_File() As Boolean
        Dim slogfile As String
        Dim dt As DateTime
        Dim ts As TimeSpan

        slogfile = GlobalData.GlobalDataPath & "\Logs\" & Format(DateTime.Now, "yyyy-MM-dd") & ".log"

        If File.Exists(slogfile) = False Then
            nExistCounter -= 1
            If nExistCounter <= 0 Then
                nExistCounter = 20   'Reset to 20 more times (10 min)
                write_log("Log file (" & slogfile & ") NOT FOUND")
                Return False
            End If
            Return True
        End If
        dt = System.IO.File.GetLastWriteTime(slogfile)
        ts = DateTime.Now.Subtract(dt)
        ' A last write at 09:00 gives 60 minutes at 10:00, which counts as stalled.
        If ts.TotalMinutes >= 60 Then
            write_log("Tray app stalled")
            Return False
        End If

        Return True
    End Function

    Public Sub New()
        InitializeComponent()
        Init_Global_Data()

        If (Check_Tray() = False) Then
            write_log("Tray app not running")
            Start_Process()
        End If
    End Sub

    Private Sub write_log(ByVal message As String)
        Dim log As StreamWriter

        If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\CES Software\MinoLin\Monitor.LOG") Then
            log = New StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\CES Software\MinoLin\Monitor.LOG", False)
        Else
            log = File.AppendText(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\CES Software\MinoLin\Monitor.LOG")
        End If
        log.Write(DateTime.Now & " - " & message & vbCrLf)
        log.Close()
    End Sub

End Class
