Imports System.Windows.Forms

' MinoLin's start through its main form Form1, and the settings forms its tray menu opens.
' Needs a display (Xvfb) and MONO_IOMAP=all. No test passes FormEngineer: saving stays behind it.
Public Class StartTests

    ''' <summary>
    ''' This is the program's own data folder under CommonApplicationData, and WatchdogTests reads
    ''' it too. Tests that write here need the one-at-a-time run.
    ''' </summary>
    Private ReadOnly DataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "/CES Software/MinoLin"

    ' Settings as Init_Global_Data loads them, from a SettingsV3-style file holding body.
    Private Shared Function Use_Settings(body As String) As String
        ' A unique file on each call keeps settings from leaking between tests. The path is
        ' returned so a test can check the file afterwards.
        Dim settings As String = Path.Combine(Path.GetTempPath(), "start-" & Guid.NewGuid.ToString("N") & ".xml")
        File.WriteAllText(settings, "<Settings>" & body & "</Settings>")
        MinoLin.GlobalData.ActivityLog.bActive = False
        ' Replacing cfgSettings makes the forms read exactly the body passed in.
        MinoLin.GlobalData.cfgSettings = New MinoLin.ConfigFile(settings, "Settings")
        Return settings
    End Function

    ' Clicks a tray menu item of Form1 and, once the dialog it opens (a T) is showing, runs check
    ' on it and closes it. A dialog that never shows is closed after 10 s and fails the test.
    Private Shared Sub While_Open(Of T As Form)(click As Action, check As Action(Of T))
        Dim failure As Exception = Nothing
        Dim seen As Boolean = False
        Dim ticks As Integer = 0
        ' A Windows Forms timer ticks only while a message loop runs. The click is expected to
        ' show its dialog modally, and that dialog's loop delivers the ticks while click has not
        ' yet returned.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ticks += 1
                                 Dim frm As T = Application.OpenForms.OfType(Of T).FirstOrDefault()
                                 ' It keeps waiting until the form shows, for at most 100 ticks of
                                 ' 100 ms, which is 10 s.
                                 If (frm Is Nothing OrElse Not frm.Visible) AndAlso ticks < 100 Then Return
                                 ' The timer is stopped before check runs. A check that opens a
                                 ' nested While_Open runs a further loop, and that loop would
                                 ' otherwise deliver more ticks here.
                                 tmr.Stop()
                                 ' After 100 ticks with no form, it leaves seen False.
                                 If frm Is Nothing Then Return
                                 seen = True
                                 ' A failing check is captured rather than thrown inside the
                                 ' message loop, so the dialog still closes and the failure is
                                 ' rethrown on the test's own thread.
                                 Try
                                     check(frm)
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                                 ' Closing the dialog ends its modal loop and lets click return.
                                 frm.Close()
                             End Sub
        tmr.Start()
        click()
        tmr.Dispose()
        Assert.True(seen, GetType(T).Name & " did not open")
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub Start_Up_Leaves_Folders_Settings_Daily_Log_Status_And_Timers_From_The_General_Settings()
        Dim settings As String = DataPath & "/SettingsV3.xml"
        Dim kept As String = Nothing
        ' The machine's real settings file is kept and written back in Finally. With no earlier
        ' file, the test's file is deleted.
        If File.Exists(settings) Then kept = File.ReadAllText(settings)
        Directory.CreateDirectory(DataPath)
        ' Only SalesFrequency is set, so every other value falls to its default.
        File.WriteAllText(settings, "<Settings><General><SalesFrequency>150</SalesFrequency></General></Settings>")
        Dim form1 As MinoLin.Form1 = MinoLin.My.MyProject.Forms.Form1
        Try
            ' Showing the form triggers the start-up that the assertions below check.
            form1.Show()

            Assert.True(Directory.Exists(DataPath & "/Failed") AndAlso Directory.Exists(DataPath & "/Complete"))
            Dim logText As String
            ' FileShare.ReadWrite lets the read go through while the program may still hold the
            ' day's log open for writing.
            Using reader As New StreamReader(New FileStream(DataPath & "/Logs/" & Format(Date.Now, "yyyy-MM-dd") & ".log", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                logText = reader.ReadToEnd()
            End Using
            Assert.Contains("Program started", logText)
            Assert.Contains("SQL connection = ", logText)
            Assert.Contains("Timers started", logText)
            Assert.True(MinoLin.GlobalData.cfgStatus.Read_Config_Value("TRAYAPP/ACTIVE", False))
            Assert.NotEqual("", MinoLin.GlobalData.cfgStatus.Read_Config_Value("SQL/CONNECTION", ""))
            ' SalesFrequency is stored, the others take FormConfigGeneral's defaults; seconds to ms.
            Assert.Equal(150000, form1.TimerSales.Interval)
            Assert.Equal(300000, form1.TimerUpdate.Interval)
            Assert.True(form1.TimerHeartbeat.Enabled AndAlso form1.TimerStock.Enabled)
        Finally
            form1.Close()
            If kept IsNot Nothing Then File.WriteAllText(settings, kept) Else File.Delete(settings)
        End Try
        ' The default of True means a missing value fails the assertion, so Close must have
        ' written False.
        Assert.False(MinoLin.GlobalData.cfgStatus.Read_Config_Value("TRAYAPP/ACTIVE", True))
    End Sub

    <Fact>
    Public Sub General_Settings_Opens_From_The_Menu_With_The_Stored_Values()
        Use_Settings("<General><UpdateFrequency>333</UpdateFrequency><PurgeDays>9</PurgeDays></General><Customers><Enabled>1</Enabled></Customers>")
        Using form1 As New MinoLin.Form1
            While_Open(Of MinoLin.FormConfigGeneral)(Sub() form1.menuGeneral.PerformClick(),
                Sub(frm)
                    ' The expected values are Decimal because NumericUpDown.Value is Decimal.
                    Assert.Equal(333D, frm.editUpdateFrequency.Value)
                    Assert.Equal(9D, frm.editDays.Value)
                    Assert.True(frm.chkCustomer.Checked)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Sql_Settings_Opens_From_The_Menu_With_The_Stored_Values()
        Use_Settings("<Beltarix><Address>127.0.0.1,1433</Address><Catalog>Central</Catalog><Username>TILL</Username><Trusted>False</Trusted></Beltarix>")
        Using form1 As New MinoLin.Form1
            While_Open(Of MinoLin.FormConfigSql)(Sub() form1.menuSql.PerformClick(),
                Sub(frm)
                    Assert.Equal("127.0.0.1,1433", frm.comboServer.Text)
                    Assert.Equal("Central", frm.comboDatabase.Text)
                    Assert.Equal("TILL", frm.editUser.Text)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Touch_Settings_And_Linkages_Open_From_The_Menu_On_The_Loaded_Tills()
        Dim till As Guid = Guid.NewGuid
        ' The TillLinks item is branch 5, terminal 12 and the till's GUID.
        Use_Settings("<Touch><TillId>" & till.ToString & "</TillId></Touch><TillLinks><Item>5,12," & till.ToString & "</Item></TillLinks>")
        MinoLin.GlobalData.GlobalDataset = New MinoLin.DataSet1
        ' The loaded till carries the same GUID, so the Foxpro form has a matching entry to
        ' select.
        MinoLin.GlobalData.GlobalDataset.BeltarixTills.AddBeltarixTillsRow("T05", "T05 - Bar", till)
        Using form1 As New MinoLin.Form1
            ' The till saved as this one is the one selected.
            While_Open(Of MinoLin.FormConfigFoxpro)(Sub() form1.menuFoxpro.PerformClick(),
                Sub(frm) Assert.EndsWith(till.ToString, CStr(frm.comboTillCode.SelectedItem)))
            While_Open(Of MinoLin.FormConfigLinkages)(Sub() form1.menuLinkages.PerformClick(),
                Sub(frm)
                    Assert.Equal(1, frm.DataSet1.TillLinks.Rows.Count)
                    ' The Till column holds the link's second field, which is the terminal 12.
                    Assert.Equal(12, CInt(frm.DataSet1.TillLinks.Rows(0)("Till")))
                    Assert.Equal(1, frm.DataSet1.BeltarixTills.Rows.Count)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Engineer_Refuses_A_Wrong_Password_And_Cancel_Leaves_The_Settings_File_Unchanged()
        Dim settings As String = Use_Settings("<General><UpdateFrequency>300</UpdateFrequency></General>")
        Dim before As String = File.ReadAllText(settings)
        Using form1 As New MinoLin.Form1
            While_Open(Of MinoLin.FormConfigGeneral)(Sub() form1.menuGeneral.PerformClick(),
                Sub(general)
                    ' The change to 600 exists only in the form until it is saved.
                    general.editUpdateFrequency.Value = 600
                    ' This nested While_Open handles FormEngineer, which OK opens, while the outer
                    ' timer is already stopped.
                    While_Open(Of MinoLin.FormEngineer)(Sub() general.butOk.PerformClick(),
                        Sub(engineer)
                            engineer.editPassword.Text = "WRONG"
                            engineer.butOk.PerformClick()
                            Assert.True(engineer.labelRefused.Visible)
                            ' DialogResult None keeps the engineer dialog open after the refusal.
                            Assert.Equal(DialogResult.None, engineer.DialogResult)
                            engineer.butCancel.PerformClick()
                        End Sub)
                    ' Not saved, and the settings form stays open.
                    Assert.True(general.Visible)
                End Sub)
        End Using
        ' The file is byte for byte what Use_Settings wrote, and the in-memory value below is
        ' still 300.
        Assert.Equal(before, File.ReadAllText(settings))
        Assert.Equal(300, MinoLin.GlobalData.cfgSettings.Read_Config_Value("General/UpdateFrequency", 0))
    End Sub

    <Fact>
    Public Sub New_Email_Address_Keeps_A_Valid_Address_And_Refuses_An_Empty_One()
        Use_Settings("<Email><Addresses>first@site.example;</Addresses></Email>")
        Using form1 As New MinoLin.Form1
            While_Open(Of MinoLin.EmailOptions)(Sub() form1.menuEmail.PerformClick(),
                Sub(options)
                    options.btnAddItem.PerformClick()
                    Dim add As MinoLin.NewEmailAddress = MinoLin.My.MyProject.Forms.NewEmailAddress
                    ' An address that is only spaces must be refused.
                    add.txtAddress.Text = "  "
                    add.btnAdd.PerformClick()
                    Assert.True(add.lblInvalid.Visible)
                    Assert.Equal(2, options.lstAddresses.Items.Count)
                    add.txtAddress.Text = "second@site.example"
                    add.btnAdd.PerformClick()
                    ' A valid address closes and disposes the add form.
                    Assert.True(add.IsDisposed)
                    Assert.Contains("second@site.example", options.lstAddresses.Items.Cast(Of String))
                    options.btnSubmit.PerformClick()
                End Sub)
        End Using
        ' Submit saves the settings file.
        Dim saved As New MinoLin.ConfigFile(MinoLin.GlobalData.cfgSettings.CurrentPath, "Settings")
        ' Each address ends with ";", including the last.
        Assert.Equal("first@site.example;second@site.example;", saved.Read_Config_Value("Email/Addresses", ""))
    End Sub

    <Fact>
    Public Sub Open_Log_Starts_The_Days_Log_And_Purges_Logs_Older_Than_PurgeDays()
        Use_Settings("<General><PurgeDays>7</PurgeDays></General>")
        Dim folder As String = Path.Combine(Path.GetTempPath(), "logs-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder & "/Logs")
        ' With PurgeDays 7, a log dated 7 days ago is the oldest one kept and a log dated 8 days
        ' ago is the first one purged.
        Dim kept As String = folder & "/Logs/" & Format(Date.Now.AddDays(-7), "yyyy-MM-dd") & ".log"
        Dim purged As String = folder & "/Logs/" & Format(Date.Now.AddDays(-8), "yyyy-MM-dd") & ".log"
        File.WriteAllText(kept, "")
        File.WriteAllText(purged, "")
        MinoLin.GlobalData.GlobalDataPath = folder

        MinoLin.Log.Open_Log()
        MinoLin.Log.Write_Log("started")
        MinoLin.Log.Close_Log()

        Assert.True(File.Exists(kept))
        Assert.False(File.Exists(purged))
        ' The day's log is named by today's date, and each line ends in ": " followed by the text.
        Assert.EndsWith(": started", File.ReadAllText(folder & "/Logs/" & Format(Date.Now, "yyyy-MM-dd") & ".log").Trim)
    End Sub

End Class
