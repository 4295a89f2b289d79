Imports System.Reflection

' The sales import, till side (module Touch). Visual FoxPro OleDb and C:\ folders do not work here, so
' these tests follow the rules the sales import rests on through Touch's own routines: which till
' a sales file belongs to (TillLinks), the record keys, the sales-date modes and where a processed
' file is copied. Needs MONO_IOMAP=all and a display (Xvfb), as Log.Write_Log calls DoEvents.
Public Class TouchTests

    Private Shared ReadOnly TouchType As Type = GetType(MinoLin.Touch)

    Private Shared Function Call_Private(name As String, ParamArray args() As Object) As Object
        Return TouchType.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, args)
    End Function

    ' Settings as Init_Global_Data loads them, from a SettingsV3-style file holding body.
    Private Shared Sub Use_Settings(body As String)
        Dim settings As String = Path.Combine(Path.GetTempPath(), "touch-" & Guid.NewGuid.ToString("N") & ".xml")
        File.WriteAllText(settings, "<Settings>" & body & "</Settings>")
        MinoLin.GlobalData.ActivityLog.bActive = False
        MinoLin.GlobalData.cfgSettings = New MinoLin.ConfigFile(settings, "Settings")
    End Sub

    <Fact>
    Public Sub Identify_Till_Takes_The_Till_Of_A_Sales_File_From_TillLinks()
        Dim till As String = Guid.NewGuid.ToString
        Use_Settings("<TillLinks><Item>7,3</Item><Item>5,12," & till & "</Item></TillLinks>")

        ' Process_Sales passes characters 4-10 of the IS*.dbf name, branch and terminal as "BBB-TTT".
        Assert.True(Call_Private("Identify_Till", "005-012"))
        Assert.Equal(till, TouchType.GetField("m_strBeltarixTillCode", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing))
        Assert.Equal(5, MinoLin.GlobalData.BranchCode)
        Assert.Equal(12, MinoLin.GlobalData.TerminalCode)

        ' An entry without exactly three fields is skipped, and an unlinked till is not found.
        Assert.False(Call_Private("Identify_Till", "007-003"))
        Assert.False(Call_Private("Identify_Till", "005-013"))
        Use_Settings("")
        Assert.False(Call_Private("Identify_Till", "005-012"))
    End Sub

    <Fact>
    Public Sub Record_Keys_Join_Branch_Terminal_Line_Id_Sale_Time_And_Item()
        MinoLin.GlobalData.BranchCode = 5
        MinoLin.GlobalData.TerminalCode = 12
        Dim sold As New DateTime(2026, 3, 4, 15, 6, 7)

        Assert.Equal("005012_C1A2B3C4D20260304150607", MinoLin.Touch.Make_RecordKey_Plu("_C1A2B3C4D", sold))
        Assert.Equal("005012_C1A2B3C4D202603041506070003", MinoLin.Touch.Make_RecordKey_TranOp("_C1A2B3C4D", sold, 3))
    End Sub

    <Fact>
    Public Sub Sales_Date_Takes_The_Lines_HHmm_Unless_The_Exact_Time_Is_Asked_For()
        Dim ti As New DateTime(2026, 3, 4, 15, 6, 7, 890)
        Dim day As New DateTime(2026, 3, 4)

        Use_Settings("<General><SalesDateMode>0</SalesDateMode></General>")
        Assert.Equal(New DateTime(2026, 3, 4, 14, 35, 0), Call_Private("Make_Sales_Date", ti, day, "14:35", False))
        ' The exact time loses its milliseconds, whether the line asks for it or the setting does.
        Assert.Equal(New DateTime(2026, 3, 4, 15, 6, 7), Call_Private("Make_Sales_Date", ti, day, "14:35", True))
        Use_Settings("<General><SalesDateMode>1</SalesDateMode></General>")
        Assert.Equal(New DateTime(2026, 3, 4, 15, 6, 7), Call_Private("Make_Sales_Date", ti, day, "14:35", False))
    End Sub

    <Fact>
    Public Sub Processed_File_Is_Copied_To_The_MSM_Folder_Only_When_One_Is_Set_Apart_From_The_Live_Feed()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "touch-" & Guid.NewGuid.ToString("N"))
        Dim saved As String = Environment.CurrentDirectory
        ' C:\Touch\Beltarix\Livefeed maps to C:/Touch/Beltarix/Livefeed under the current folder.
        Directory.CreateDirectory(folder & "/C:/Touch/Beltarix/Livefeed")
        Directory.CreateDirectory(folder & "/M:/MSM/LIVEFEED")
        File.WriteAllText(folder & "/C:/Touch/Beltarix/Livefeed/IS1005-012.dbf", "sales")
        Environment.CurrentDirectory = folder
        Try
            ' No MSMFOLDER in TOUCH.INI leaves just "\LIVEFEED": nothing is copied.
            MinoLin.IniFile.MSMfolder = "\LIVEFEED"
            Call_Private("Copy_File_To_MSM", "IS1005-012.dbf")
            ' The live feed itself: no copy, and the file stays where it is.
            MinoLin.IniFile.MSMfolder = "c:\touch\beltarix\livefeed"
            Call_Private("Copy_File_To_MSM", "IS1005-012.dbf")
            Assert.Empty(Directory.GetFiles(folder & "/M:/MSM/LIVEFEED"))
            Assert.True(File.Exists(folder & "/C:/Touch/Beltarix/Livefeed/IS1005-012.dbf"))

            MinoLin.IniFile.MSMfolder = "M:\MSM\LIVEFEED"
            Call_Private("Copy_File_To_MSM", "IS1005-012.dbf")
            Assert.Equal("sales", File.ReadAllText(folder & "/M:/MSM/LIVEFEED/IS1005-012.dbf"))
            Assert.True(File.Exists(folder & "/C:/Touch/Beltarix/Livefeed/IS1005-012.dbf"))
        Finally
            Environment.CurrentDirectory = saved
        End Try
    End Sub

    <Fact>
    Public Sub Import_Sales_File_Fails_When_The_Live_Feed_Cannot_Be_Opened()
        ' No C:\Touch\Beltarix\Livefeed folder here: the import returns False, so Process_Sales
        ' moves the file to Failed.
        Assert.False(MinoLin.Touch.Import_Sales_File("IS1005-012.dbf"))
    End Sub

End Class
