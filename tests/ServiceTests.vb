Imports System.Linq
Imports System.Xml.Linq

' The tray log, the mail service and the software update: MinoLin's own calls to the vendor's
' services, answered by the stand-in (stubs/RegistrationService), which must be running on
' 127.0.0.1:REGSERVICE_PORT (18080) with its folder at REGSERVICE_DIR (/tmp/ci-regservice).
Public Class ServiceTests

    Private ReadOnly ServiceDir As String = If(Environment.GetEnvironmentVariable("REGSERVICE_DIR"), "/tmp/ci-regservice")
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "services-" & Guid.NewGuid.ToString("N"))

    ' Each test: a settings file of its own, a machine the service has not seen, and the three
    ' service URLs pointed at the stand-in.
    Public Sub New()
        Directory.CreateDirectory(Folder)
        MinoLin.GlobalData.cfgSettings = New MinoLin.ConfigFile(Folder & "/SettingsV3.xml", "Settings")
        MinoLin.GlobalData.ApplicationUniqueId = "TEST-" & Guid.NewGuid.ToString("N")
        Dim base As String = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("REGSERVICE_PORT"), "18080") & "/RegistrationsService/"
        MinoLin.My.MySettings.Default("MinoLin_TrayAppLog_TrayAppLog") = base & "TrayAppLogService.asmx"
        MinoLin.My.MySettings.Default("MinoLin_uk_co_obrimex_reg_MailService") = base & "mailservice.asmx"
        MinoLin.My.MySettings.Default("MinoLin_UpgradeService_InnoUpgradeService") = base & "InnoUpgradeWebService.asmx"
    End Sub

    ' Lists an update for TrayApp in the stand-in's folder; the update file holds its own name.
    Private Function List_Update(ByVal priority As Integer, ByVal version As String) As String
        Dim updateFile As String = "Updates\MinoLin-" & Guid.NewGuid.ToString("N") & ".exe"
        Directory.CreateDirectory(ServiceDir & "/Updates")
        File.WriteAllText(ServiceDir & "/" & updateFile.Replace("\", "/"), updateFile)
        File.AppendAllText(ServiceDir & "/updates.txt", "TrayApp|" & priority & "|" & version & "|2026-12-01|" & updateFile & "|test" & vbLf)
        Return updateFile
    End Function

    <Fact>
    Public Sub Heartbeat_Creates_The_Machine_Entry_Then_Takes_Priority_And_OnStop_From_The_Service()
        Dim entryFile As String = ServiceDir & "/machines/" & MinoLin.GlobalData.ApplicationUniqueId & ".xml"

        MinoLin.TrayAppLog.Update_TrayApp_Log()
        Assert.True(File.Exists(entryFile), "no entry made for an unknown machine")
        Assert.Equal("1", XElement.Load(entryFile).Element("Priority").Value)

        ' The vendor changes the machine's entry at the service; the next heartbeat takes it.
        Dim entry As XElement = XElement.Load(entryFile)
        entry.Element("Priority").Value = "23"
        entry.Element("OnStop").Value = "true"
        entry.Save(entryFile)
        MinoLin.TrayAppLog.Update_TrayApp_Log()

        Assert.Equal("23", MinoLin.GlobalData.cfgSettings.Read_Coded_Value("UPDATES/PRIORITY", "1"))
        Assert.Equal("True", MinoLin.GlobalData.cfgSettings.Read_Coded_Value("STATUS/ONSTOP", "False"))
    End Sub

    <Fact>
    Public Sub Update_Check_Finds_A_Newer_Version_And_Get_File_Fetches_It()
        Dim priority As Integer = New Random().Next(1000, 1000000)
        Dim updateFile As String = List_Update(priority, "99.0.0.1")
        MinoLin.GlobalData.cfgSettings.Write_Coded_Value("UPDATES", "PRIORITY", CStr(priority))

        Assert.True(MinoLin.AutoUpdate.Update_Waiting())
        Assert.Equal(updateFile, MinoLin.AutoUpdate.strFilename)
        Assert.True(MinoLin.AutoUpdate.Get_File(MinoLin.AutoUpdate.strFilename, Folder & "/setup.exe"))
        Assert.Equal(updateFile, File.ReadAllText(Folder & "/setup.exe"))
    End Sub

    <Fact>
    Public Sub Auto_Update_Waiting_Asks_For_The_Top_Of_The_Configured_Priority_Band()
        ' Priority 23 is in the band 21-29, whose updates are listed at 29.
        List_Update(29, "99.0.0.2")
        MinoLin.GlobalData.cfgSettings.Write_Coded_Value("UPDATES", "PRIORITY", "23")

        Assert.True(MinoLin.AutoUpdate.Auto_Update_Waiting())
        Assert.Equal(29, MinoLin.AutoUpdate.nAutoPriority)
    End Sub

    <Fact>
    Public Sub Nothing_Waits_When_None_Or_Only_This_Version_Is_Listed_And_A_Missing_File_Is_Not_Fetched()
        Dim priority As Integer = New Random().Next(1000, 1000000)
        MinoLin.GlobalData.cfgSettings.Write_Coded_Value("UPDATES", "PRIORITY", CStr(priority))
        Assert.False(MinoLin.AutoUpdate.Update_Waiting())

        List_Update(priority, GetType(MinoLin.ConfigFile).Assembly.GetName().Version.ToString())
        Assert.False(MinoLin.AutoUpdate.Update_Waiting())

        Assert.False(MinoLin.AutoUpdate.Get_File("Updates\missing.exe", Folder & "/missing.exe"))
        Assert.False(File.Exists(Folder & "/missing.exe"))
    End Sub

    <Fact>
    Public Sub Failed_Plu_Notice_Sends_One_Message_Per_Address_Unless_Disabled()
        Dim outbox As String = ServiceDir & "/outbox"
        ' Saved as EmailOptions saves them, with a trailing ";". The back office is a named pipe,
        ' which fails at once here (a TCP address waits out the 15 s timeout), so the message is
        ' headed with the site line Get_Email_Id falls back to.
        MinoLin.GlobalData.cfgSettings.Write_Config_Value("Email", "Addresses", "a@shop.example;b@shop.example;")
        MinoLin.GlobalData.cfgSettings.Write_Config_Value("Beltarix", "Address", "np:\\.\pipe\sql\query")
        MinoLin.Beltarix.Init_Beltarix()
        Dim before() As String = Directory.GetFiles(outbox)

        MinoLin.Email.Send_Email("PLU 4711 failed")
        Dim sent = Directory.GetFiles(outbox).Except(before).Select(Function(f) File.ReadAllText(f)).ToList()
        Assert.Equal({"To: a@shop.example", "To: b@shop.example", "To: support@vendor.example"},
                     sent.Select(Function(m) m.Split(ChrW(10))(1)).OrderBy(Function(s) s).ToArray())
        Assert.All(sent, Sub(m) Assert.Contains("PLU 4711 failed", m))

        MinoLin.GlobalData.cfgSettings.Write_Config_Value("Email", "FailedPluMessagesDisabled", "1")
        before = Directory.GetFiles(outbox)
        MinoLin.Email.Send_Email("PLU 4712 failed")
        Assert.Equal(before.Length, Directory.GetFiles(outbox).Length)
    End Sub

End Class
