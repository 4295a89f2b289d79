''' <summary>
''' The hidden main form. It runs the start-up, owns the tray icon and its menu, and drives the
''' jobs from four timers whose intervals (in seconds) are the General settings.
''' </summary>
Public Class Form1

    ' Set while a tick's work runs. Log.Write_Log calls Application.DoEvents, so another timer
    ' can fire in the middle of a job; the waiting checks share one m_ds, so that tick tries
    ' again a second later instead.
    Private bBusy As Boolean = False

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Without settings the program cannot run: the reason is in the activity log, and closing
        ' the main form ends the program.
        If Init_Global_Data() = False Then
            Close()
            Return
        End If

        Log.Open_Log()
        Log.Write_Log("Program started, version " & My.Application.Info.Version.ToString)

        Try
            Check_Monitor()
        Catch ex As Exception
            Log.Write_Log("Monitor check failed: " & ex.Message)
        End Try

        Try
            Init_Touch()
            Log.Write_Log("Touch initialised")
        Catch ex As Exception
            Log.Write_Log("Touch initialisation failed: " & ex.Message)
        End Try

        Log.Write_Log("Beltarix initialised = " & Init_Beltarix().ToString)

        Run_Startup_Checks()

        Restart_Timer(TimerUpdate, "General/UpdateFrequency", 300)
        Restart_Timer(TimerSales, "General/SalesFrequency", 120)
        Restart_Timer(TimerStock, "General/StockFrequency", 900)
        Restart_Timer(TimerHeartbeat, "General/Heartbeat", 300)
        Log.Write_Log("Timers started")

    End Sub

    ''' <summary>
    ''' Tests the connections and linkages and writes each result to the status file.
    ''' Test_Connection_Sql reloads the tills that the linkage checks read, so it goes first.
    ''' </summary>
    Private Sub Run_Startup_Checks()
        Dim bResult As Boolean

        bResult = Test_Connection_Sql()
        Notify_Status("SQL", bResult)
        Log.Write_Log("SQL connection = " & bResult.ToString & " (" & GlobalDataset.BeltarixTills.Rows.Count.ToString & " tills)")

        bResult = Test_Connection_Data()
        Notify_Status("DATA", bResult)
        Log.Write_Log("Touch data connection = " & bResult.ToString)
        ' The table versions can only be read once the till data opens.
        If bResult Then With_Till_Connection(AddressOf Check_PLU_Version)

        bResult = Test_Connection_Sales()
        Notify_Status("SALES", bResult)
        Log.Write_Log("Touch sales connection = " & bResult.ToString)

        bResult = Verify_Linkage()
        Notify_Status("LINKAGE", bResult)
        Log.Write_Log("Till linkage = " & bResult.ToString)

        bResult = Verify_Linkages()
        Notify_Status("LINKAGES", bResult)
        Log.Write_Log("POS linkages = " & bResult.ToString)

        Notify_Status("ACTIVE", True)
    End Sub

    ''' <summary>
    ''' Runs till work with the till connection open, and closes it after, also when the work throws.
    ''' When Open_Connection fails (it logs why) the work is not started and waits for the next tick.
    ''' </summary>
    Private Sub With_Till_Connection(ByVal work As Action)
        Try
            If Open_Connection() Then work()
        Finally
            Close_Connection()
        End Try
    End Sub

    ''' <summary>
    ''' The interval is read again on every restart, so General settings saved since apply from
    ''' the next run.
    ''' </summary>
    Private Sub Restart_Timer(ByVal tmr As Timer, ByVal key As String, ByVal defaultSeconds As Integer)
        tmr.Interval = cfgSettings.Read_Config_Value(key, defaultSeconds) * 1000
        tmr.Enabled = True
    End Sub

    ''' <summary>
    ''' A busy tick comes back in a second; its full interval starts again only after its work has run.
    ''' </summary>
    Private Sub Retry_Timer(ByVal tmr As Timer)
        tmr.Interval = 1000
        tmr.Enabled = True
    End Sub

    Private Sub TimerUpdate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerUpdate.Tick
        TimerUpdate.Enabled = False
        If bBusy Then
            Retry_Timer(TimerUpdate)
            Return
        End If
        bBusy = True

        ' The settings forms write "0" when they save ("Scheduled for restart"): the Beltarix
        ' connection is rebuilt and the start-up checks run again, which reloads the tills.
        Try
            If cfgSettings.Read_Coded_Value("COMMS/POLLINGSTATUS", "") = "0" Then
                Log.Write_Log("Settings changed, restarting")
                Log.Write_Log("Beltarix initialised = " & Init_Beltarix().ToString)
                Run_Startup_Checks()
                cfgSettings.Write_Coded_Value("COMMS", "POLLINGSTATUS", "1")
                cfgSettings.Save_Config_File()
                cfgSettings.Save_Config_File(cfgSettings.CurrentPath & ".bak")
            End If
        Catch ex As Exception
            Log.Write_Log("Restart failed: " & ex.Message)
        End Try

        Try
            If Jobs_Waiting() Then With_Till_Connection(AddressOf Process_Jobs)
        Catch ex As Exception
            Log.Write_Log("Jobs failed: " & ex.Message)
        End Try

        Try
            If Deletes_Waiting() Then With_Till_Connection(AddressOf Process_Deletes)
        Catch ex As Exception
            Log.Write_Log("Deletes failed: " & ex.Message)
        End Try

        Try
            If cfgSettings.Read_Config_Value("Customers/Enabled", False) Then Check_Customers()
        Catch ex As Exception
            Log.Write_Log("Customers failed: " & ex.Message)
        End Try

        Try
            Process_Eod(New Guid(cfgSettings.Read_Config_Value("Touch/TillId", "")))
            Process_TAT(New Guid(cfgSettings.Read_Config_Value("Touch/TillId", "")))
        Catch ex As Exception
            Log.Write_Log("EOD / TAT failed: " & ex.Message)
        End Try

        ' A stock levels job shows its progress in the tray text; put it back when done.
        NotifyIcon1.Text = "Beltarix Pos Integration"
        bBusy = False
        Restart_Timer(TimerUpdate, "General/UpdateFrequency", 300)
    End Sub

    Private Sub TimerSales_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerSales.Tick
        TimerSales.Enabled = False
        If bBusy Then
            Retry_Timer(TimerSales)
            Return
        End If
        bBusy = True

        Try
            If Sales_Waiting() Then Process_Sales()
        Catch ex As Exception
            Log.Write_Log("Sales failed: " & ex.Message)
        End Try

        bBusy = False
        Restart_Timer(TimerSales, "General/SalesFrequency", 120)
    End Sub

    Private Sub TimerStock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerStock.Tick
        TimerStock.Enabled = False
        If bBusy Then
            Retry_Timer(TimerStock)
            Return
        End If
        bBusy = True

        Try
            If Stocks_Waiting() Then With_Till_Connection(AddressOf Process_Stocks)
        Catch ex As Exception
            Log.Write_Log("Stocks failed: " & ex.Message)
        End Try

        bBusy = False
        Restart_Timer(TimerStock, "General/StockFrequency", 900)
    End Sub

    Private Sub TimerHeartbeat_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerHeartbeat.Tick
        Dim lastPush As String
        Dim tillId As Guid = Guid.Empty

        TimerHeartbeat.Enabled = False
        If bBusy Then
            Retry_Timer(TimerHeartbeat)
            Return
        End If
        bBusy = True

        ' Keeps the daily log fresh, which the watchdog checks.
        Log.KeepAlive()

        ' A till not yet chosen still sends the tray log, which Update_Heartbeat does first.
        Guid.TryParse(cfgSettings.Read_Config_Value("Touch/TillId", ""), tillId)
        Try
            Update_Heartbeat(tillId, cfgSettings.Read_Config_Value("General/Heartbeat", 300))
        Catch ex As Exception
            Log.Write_Log("Heartbeat failed: " & ex.Message)
        End Try

        Try
            Check_Monitor()
        Catch ex As Exception
            Log.Write_Log("Monitor check failed: " & ex.Message)
        End Try

        ' Push_Failed_Records moves FailedPlus/LastPush on when it makes the day's push; the
        ' failed-PLU notice follows that push, so it too goes out once a day.
        Try
            lastPush = cfgSettings.Read_Config_Value("FailedPlus/LastPush", "19000101")
            Push_Failed_Records(True)
            If cfgSettings.Read_Config_Value("FailedPlus/LastPush", "19000101") <> lastPush Then
                If Check_For_Failed_Sales_Records() Then Email.Send_Email(Get_Distinct_Failed())
            End If
        Catch ex As Exception
            Log.Write_Log("Failed records failed: " & ex.Message)
        End Try

        ' Apply_AutoUpdate and Apply_GlobalUpdate end the program themselves. Apply_Update starts
        ' the setup with its log closed, so the program ends here rather than fetch it again.
        Try
            If Update_Waiting() Then
                If Apply_Update() Then Application.Exit()
            ElseIf Auto_Update_Waiting() Then
                Apply_AutoUpdate()
            ElseIf Global_Update_Waiting() Then
                Apply_GlobalUpdate()
            End If
        Catch ex As Exception
            Log.Write_Log("Update check failed: " & ex.Message)
        End Try

        bBusy = False
        Restart_Timer(TimerHeartbeat, "General/Heartbeat", 300)
    End Sub

#Region "Tray menu"

    Private Sub menuGeneral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuGeneral.Click
        Dim frm As New FormConfigGeneral
        frm.Init()
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub menuSql_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuSql.Click
        Dim frm As New FormConfigSql
        frm.Init()
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub menuFoxpro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFoxpro.Click
        Dim frm As New FormConfigFoxpro
        frm.Init()
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub menuLinkages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuLinkages.Click
        Dim frm As New FormConfigLinkages
        frm.Init()
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub menuEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuEmail.Click
        ' NewEmailAddress adds to the default instance, so that is the one shown. It hides itself
        ' when done; disposing it lets the next opening load the saved addresses again.
        EmailOptions.ShowDialog()
        EmailOptions.Dispose()
    End Sub

    Private Sub menuRecover_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuRecover.Click
        Try
            Recover_Files()
            Log.Write_Log("Failed sales files recovered")
        Catch ex As Exception
            Log.Write_Log("Recover failed sales files failed: " & ex.Message)
        End Try
    End Sub

    Private Sub menuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuExit.Click
        Close()
    End Sub

#End Region

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        NotifyIcon1.Visible = False
        Notify_Status("ACTIVE", False)
        Log.Write_Log("Program closed")
        Log.Close_Log()
    End Sub

End Class
