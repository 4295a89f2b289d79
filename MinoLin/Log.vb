''' <summary>
''' Writes timestamped lines to one file per day, named yyyy-MM-dd.log, in the Logs folder under the
''' global data path. Open_Log creates that file and purges old logs only when the file does not
''' exist yet; otherwise it appends. The purge reads the year, month and day from fixed positions in
''' each file name and deletes files older than General/PurgeDays (default 7). Write_Log flushes
''' each line and ignores errors, so it writes nothing before Open_Log or after Close_Log. KeepAlive
''' writes a marker once more than a minute has passed since Start_KeepAlive or the last marker.
''' </summary>
Module Log

    Private m_logStream As System.IO.StreamWriter
    Private dtKeepalive As Date

    Public Sub Open_Log()

        Dim logFileName As String

        logFileName = GlobalData.GlobalDataPath & "\Logs\" & Format(Date.Now, "yyyy-MM-dd") & ".log"
        If Not System.IO.File.Exists(logFileName) Then
            Purge_Logs()
            m_logStream = New System.IO.StreamWriter(logFileName)
        Else
            m_logStream = System.IO.File.AppendText(logFileName)
        End If

    End Sub
    Public Sub Close_Log()
        Try
            m_logStream.Flush()
        Catch ex As Exception

        End Try
        Try
            m_logStream.Close()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub Write_Log(ByVal Message As String)

        Try
            m_logStream.WriteLine(Format(Date.Now, "HH:mm.ss") & ": " & Message)
            m_logStream.Flush()
        Catch ex As Exception

        End Try

        Application.DoEvents()

    End Sub
    Private Sub Purge_Logs()

        Dim dNow As DateTime = Date.Now
        Dim dFileDate As DateTime

        Dim info As New IO.DirectoryInfo(GlobalData.GlobalDataPath & "\Logs")
        Dim fileList As IO.FileInfo() = info.GetFiles("*.log")

        Dim x As IO.FileInfo
        For Each x In fileList

            dFileDate = New DateTime(Val(Mid(x.Name, 1, 4)), Val(Mid(x.Name, 6, 2)), Val(Mid(x.Name, 9, 2)))

            If DateDiff(DateInterval.Day, dFileDate, dNow) > GlobalData.cfgSettings.Read_Config_Value("General/PurgeDays", 7) Then x.Delete()
        Next

    End Sub

    Public Sub Start_KeepAlive()

        dtKeepalive = Date.Now

    End Sub
    Public Sub KeepAlive()

        If DateDiff(DateInterval.Minute, dtKeepalive, Date.Now) > 1 Then
            Write_Log("Keep Alive")
            dtKeepalive = Date.Now
        End If

    End Sub

End Module
