Imports System.Reflection

' The back-office rules MinoLin's jobs rest on that run without a server: duplicate job removal, the
' till linkage checks, AutoUpdate's version arithmetic, the notice address list and coded settings.
Public Class BackOfficeTests

    ''' <summary>
    ''' These flags reach only Private or Friend Shared members, such as m_ds,
    ''' Remove_Duplicate_Jobs, Decode_Version and addresses. An instance member would come back as
    ''' Nothing, and the Invoke or GetValue on it would then throw.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Static

    ' A settings file of its own for each test, opened as Init_Global_Data opens SettingsV3.xml.
    Private Shared Function New_Settings() As MinoLin.ConfigFile
        ' A fresh GUID name, written with "N" as 32 hex digits and no dashes, gives each test its
        ' own file, so no value saved by one test leaks into another.
        Dim file As String = Path.Combine(Path.GetTempPath(), "settings-" & Guid.NewGuid.ToString("N") & ".xml")
        ' Code under test reads its settings through GlobalData.cfgSettings, so this must run
        ' before any call that reads or writes settings.
        MinoLin.GlobalData.cfgSettings = New MinoLin.ConfigFile(file, "Settings")
        Return MinoLin.GlobalData.cfgSettings
    End Function

    ' BeltarixTills as Test_Connection_Sql leaves it: its fill adds UseSerial beside the designed
    ' columns.
    Private Shared Sub Fill_Tills(ByVal plain As Guid, ByVal serial As Guid)
        ' A new DataSet1 drops rows left by an earlier test.
        MinoLin.GlobalData.GlobalDataset = New MinoLin.DataSet1
        Dim tills As DataTable = MinoLin.GlobalData.GlobalDataset.Tables("BeltarixTills")
        ' UseSerial is added after the designed columns, so the fourth value of each Rows.Add
        ' lands in it: T1 gets 0 and T2 gets 1.
        tills.Columns.Add("UseSerial", GetType(Integer))
        tills.Rows.Add("T1", "T1 - Front", plain, 0)
        tills.Rows.Add("T2", "T2 - Bar", serial, 1)
    End Sub

    <Fact>
    Public Sub Remove_Duplicate_Jobs_Keeps_Jobs_Whose_Purge_Fails()
        Dim cfg As MinoLin.ConfigFile = New_Settings()
        ' No server behind a named pipe here, so every purge fails at once to open the connection.
        cfg.Write_Config_Value("Beltarix", "Address", "np:\\.\pipe\sql\query")
        ' The assert relies on Init_Beltarix reporting success with only the address set, even
        ' though nothing answers on that pipe.
        Assert.True(MinoLin.Beltarix.Init_Beltarix())

        Dim jobs As New DataTable("CES_SYNC")
        jobs.Columns.Add("Job_Id", GetType(Guid))
        jobs.Columns.Add("Job_Type", GetType(String))
        jobs.Rows.Add(Guid.NewGuid, "PLU")
        jobs.Rows.Add(Guid.NewGuid, "PLU")
        jobs.Rows.Add(Guid.NewGuid, "TAX")
        Dim ds As New DataSet
        ds.Tables.Add(jobs)
        ' Remove_Duplicate_Jobs works on the module's own m_ds, so the test table must be placed
        ' there before the call.
        GetType(MinoLin.Beltarix).GetField("m_ds", Hidden).SetValue(Nothing, ds)

        ' The target and the arguments are both Nothing because the method is Shared and takes no
        ' parameters.
        GetType(MinoLin.Beltarix).GetMethod("Remove_Duplicate_Jobs", Hidden).Invoke(Nothing, Nothing)

        ' All three rows remain: the two PLU jobs share a Job_Type, but with every purge failing
        ' neither of them is dropped.
        Assert.Equal(3, jobs.Rows.Count)
    End Sub

    <Fact>
    Public Sub Verify_Linkage_Wants_This_Till_Listed_Without_Serial_Numbers()
        Dim cfg As MinoLin.ConfigFile = New_Settings()
        Dim plain As Guid = Guid.NewGuid, serial As Guid = Guid.NewGuid
        Fill_Tills(plain, serial)

        cfg.Write_Config_Value("Touch", "TillId", plain.ToString)
        Assert.True(MinoLin.Verify.Verify_Linkage())
        cfg.Write_Config_Value("Touch", "TillId", serial.ToString)
        ' A till listed with UseSerial 1 fails the check even though it is in BeltarixTills.
        Assert.False(MinoLin.Verify.Verify_Linkage())
        cfg.Write_Config_Value("Touch", "TillId", Guid.NewGuid.ToString)
        Assert.False(MinoLin.Verify.Verify_Linkage())
    End Sub

    <Fact>
    Public Sub Verify_Linkages_Fails_On_A_Linked_Till_Missing_From_BeltarixTills()
        Dim cfg As MinoLin.ConfigFile = New_Settings()
        Dim plain As Guid = Guid.NewGuid, serial As Guid = Guid.NewGuid
        Fill_Tills(plain, serial)

        ' With no TillLinks items saved yet, the check passes.
        Assert.True(MinoLin.Verify.Verify_Linkages())
        ' As FormConfigLinkages saves them: Branch,Till,TillIdx.
        cfg.Append_Config_Value("TillLinks", "Item", "1,1," & plain.ToString)
        cfg.Append_Config_Value("TillLinks", "Item", "1,2," & serial.ToString)
        ' Unlike Verify_Linkage, a link to the UseSerial 1 till still passes here.
        Assert.True(MinoLin.Verify.Verify_Linkages())
        cfg.Append_Config_Value("TillLinks", "Item", "2,1," & Guid.NewGuid.ToString)
        ' One link whose GUID is not in BeltarixTills fails the whole check, even though the
        ' earlier links pass.
        Assert.False(MinoLin.Verify.Verify_Linkages())
    End Sub

    <Fact>
    Public Sub Decode_Version_Orders_Versions_Part_By_Part()
        Dim decode As MethodInfo = GetType(MinoLin.AutoUpdate).GetMethod("Decode_Version", Hidden)
        ' Turns each version string into the Long that the hidden Decode_Version returns, so
        ' versions can be compared as numbers.
        Dim v = Function(s As String) CLng(decode.Invoke(Nothing, New Object() {s}))

        Assert.True(v("1.0.0.10") > v("1.0.0.9"))
        Assert.True(v("1.0.1.0") > v("1.0.0.99999"))
        Assert.True(v("1.1.0.0") > v("1.0.99999.99999"))
        Assert.True(v("2.0.0.0") > v("1.99.99999.99999"))
        Assert.Equal(v("1.2.3.4"), v("1.2.3.4"))
    End Sub

    <Fact>
    Public Sub Load_Addresses_Keeps_A_Saved_List_And_Drops_One_With_A_Bad_Entry()
        Dim cfg As MinoLin.ConfigFile = New_Settings()
        Dim addresses As FieldInfo = GetType(MinoLin.Email).GetField("addresses", Hidden)

        ' As EmailOptions saves the list: every address followed by ";".
        cfg.Write_Config_Value("Email", "Addresses", "shop@example.com;manager@example.com;")
        MinoLin.Email.Load_Addresses()
        Assert.Equal(New String() {"support@vendor.example", "shop@example.com", "manager@example.com"}, addresses.GetValue(Nothing))

        cfg.Write_Config_Value("Email", "Addresses", "shop@example.com;not an address;")
        MinoLin.Email.Load_Addresses()
        ' One bad entry discards the whole saved list, leaving only the fixed address.
        Assert.Equal(New String() {"support@vendor.example"}, addresses.GetValue(Nothing))
        ' The stored value is blanked to "" rather than removed, since the default "unset" is not
        ' what comes back.
        Assert.Equal("", cfg.Read_Config_Value("Email/Addresses", "unset"))
    End Sub

    <Fact>
    Public Sub Coded_Settings_Read_Back_After_A_Save_And_Are_Not_Stored_Plain()
        Dim cfg As MinoLin.ConfigFile = New_Settings()
        cfg.Write_Coded_Value("UPDATES", "PRIORITY", "15")
        cfg.Save_Config_File()

        ' Reopening from CurrentPath shows that the coded value reached the file on disk and was
        ' not only held in memory.
        Dim again As New MinoLin.ConfigFile(cfg.CurrentPath, "Settings")
        Assert.Equal("15", again.Read_Coded_Value("UPDATES/PRIORITY", "1"))
        ' A plain read of the same key does not give "15", so the value is stored in coded form.
        Assert.NotEqual("15", again.Read_Config_Value("UPDATES/PRIORITY", ""))
    End Sub

End Class
