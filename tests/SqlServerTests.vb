Imports System.Data
Imports System.Data.SqlClient

' The back-office SQL side of MinoLin's jobs, through MinoLin's own code, against the SQL Server
' stand-in (stubs/SqlServer) running on 127.0.0.1:SQLSERVER_PORT (14330). Each test makes a database
' of its own with the tables it needs, and points the coded settings at it and at one till.
Public Class SqlServerTests

    ''' <summary>
    ''' The port comes from SQLSERVER_PORT when it is set and from "14330" otherwise. Connect and
    ''' the Address setting written in New_Database both use it, so the code under test and the
    ''' test's own queries reach the same server.
    ''' </summary>
    Private Shared ReadOnly Port As String = If(Environment.GetEnvironmentVariable("SQLSERVER_PORT"), "14330")
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own pair of
    ''' till ids and cannot see the rows of another test.
    ''' </summary>
    Private ReadOnly TillId As Guid = Guid.NewGuid
    ''' <summary>
    ''' OtherTill's rows are the control case. They are rows the code under test must leave alone,
    ''' or must not count as this till's.
    ''' </summary>
    Private ReadOnly OtherTill As Guid = Guid.NewGuid

    Private Shared Function Connect(ByVal database As String) As SqlConnection
        ' Pooling=false makes each Using close the real connection. DROP DATABASE in New_Database
        ' cannot go through while another session still holds that database open.
        Dim con As New SqlConnection("Data Source=127.0.0.1," & Port & ";Initial Catalog=" & database & ";User ID=sa;Password=x;Pooling=false")
        con.Open()
        Return con
    End Function

    ' T-SQL run by hand in a database ("" for master); @t is this till, @o the other one.
    Private Function Scalar(ByVal database As String, ByVal sql As String) As Object
        ' Both parameters are bound on every command, so any SQL handed in can use @t and @o. SQL
        ' that uses neither still runs.
        Using con As SqlConnection = Connect(database), cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@t", TillId)
            cmd.Parameters.AddWithValue("@o", OtherTill)
            ' ExecuteScalar gives the first column of the first row. COUNT(*) comes back as a
            ' boxed Integer, which is why the assertions compare it with the plain literal 1.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' A fresh database holding the tables, and the settings Init_Beltarix and Test_Connection_Sql read.
    Private Function New_Database(ByVal name As String, ByVal tables As String) As MinoLin.ConfigFile
        Try
            ' Dropping first replaces a database left over from an earlier run. The SqlException
            ' raised when there is nothing to drop is swallowed below.
            Scalar("", "DROP DATABASE " & name)
        Catch ex As SqlException
            ' First run: nothing to drop.
        End Try
        Scalar("", "CREATE DATABASE " & name)
        ' The table script runs as one batch in the new database with @t and @o bound, so its
        ' INSERTs can name the two tills.
        Scalar(name, tables)

        ' A new temp folder on each call keeps one test's settings file from carrying into the
        ' next.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "sqltests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        ' GlobalDataPath and cfgSettings are shared state read by the code under test. They are
        ' replaced before any value is written, so every write below lands in this test's file.
        MinoLin.GlobalData.GlobalDataPath = folder
        MinoLin.GlobalData.cfgSettings = New MinoLin.ConfigFile(Path.Combine(folder, "SettingsV3.xml"), "Settings")
        Dim cfg As MinoLin.ConfigFile = MinoLin.GlobalData.cfgSettings
        ' "host,port" is the Data Source form SqlClient accepts, matching Connect.
        cfg.Write_Config_Value("Beltarix", "Address", "127.0.0.1," & Port)
        cfg.Write_Config_Value("Beltarix", "Catalog", name)
        cfg.Write_Config_Value("Beltarix", "Username", "sa")
        cfg.Write_Config_Value("Touch", "TillId", TillId.ToString)
        ' Init_Beltarix runs only after all four settings exist, so it picks up this database and
        ' this till.
        Assert.True(MinoLin.Beltarix.Init_Beltarix())
        Return cfg
    End Function

    ''' <summary>
    ''' One column list serves both sales tables, so a row can move between them;
    ''' Failed_Touch_Plu_Sales only adds ErrorMessage. RecordKey is the primary key, so the server
    ''' holds each key once. It is char(20), so keys come back padded with spaces.
    ''' </summary>
    Private Const SalesColumns As String = "RecordKey char(20) PRIMARY KEY, Till_Code uniqueidentifier, PLU varchar(20), SalesDate datetime, Quantity decimal(11,4), Value money, [Desc] varchar(50), VatCode int, RefundReason int, DiscountAmount money, DiscountReason int, MixAmount money, MixMatch int, SerialNumber varchar(30), CMIXMATCHID varchar(10), Freetext3 nchar(30), OperatorId varchar(20), TransactionNumber varchar(20), VoidReason int"

    <Fact>
    Public Sub Test_Connection_Sql_Loads_The_Tills_The_Linkage_Checks_Read()
        ' There are three tills: this one and the other with ECR_TYPE 7, and B1 with type 1, which
        ' must not be loaded.
        Dim cfg As MinoLin.ConfigFile = New_Database("MinoLinTills", "CREATE TABLE Till_ECR (TillIdx uniqueidentifier PRIMARY KEY, Till_Code nvarchar(20), Description nvarchar(50), ECR_TYPE int, UseSerial int);" &
            "INSERT INTO Till_ECR VALUES (@t, 'T1', 'Front', 7, 0); INSERT INTO Till_ECR VALUES (@o, 'T2', 'Bar', 7, 1); INSERT INTO Till_ECR VALUES (NEWID(), 'B1', 'Office', 1, 0)")
        ' A new DataSet1 starts BeltarixTills empty, so the count of 2 below holds only the rows
        ' Test_Connection_Sql loaded.
        MinoLin.GlobalData.GlobalDataset = New MinoLin.DataSet1

        Assert.True(MinoLin.Verify.Test_Connection_Sql())
        ' Only the ECR_TYPE 7 tills, each described as code - description.
        Dim tills As DataTable = MinoLin.GlobalData.GlobalDataset.Tables("BeltarixTills")
        Assert.Equal(2, tills.Rows.Count)
        Assert.Equal("T1 - Front", tills.Select("TIll_Code='T1'")(0)("Description"))
        Assert.True(MinoLin.Verify.Verify_Linkage())
        ' The link is branch 1, terminal 2, with OtherTill's GUID. Verify_Linkages must accept it
        ' because OtherTill is among the loaded tills.
        cfg.Append_Config_Value("TillLinks", "Item", "1,2," & OtherTill.ToString)
        Assert.True(MinoLin.Verify.Verify_Linkages())

        ' Changing the catalog alone turns the same call false, so Test_Connection_Sql goes by the
        ' current settings on each call.
        cfg.Write_Config_Value("Beltarix", "Catalog", "NoSuchDatabase")
        Assert.False(MinoLin.Verify.Test_Connection_Sql())
    End Sub

    <Fact>
    Public Sub Jobs_Waiting_Takes_This_Tills_Open_Jobs_And_Purges_Repeats()
        ' There are five rows: two open PLU jobs for this till, one open TAX job, one actioned PLU
        ' job and one open PLU job for the other till.
        New_Database("MinoLinJobs", "CREATE TABLE CES_SYNC_V3 (Job_Id uniqueidentifier PRIMARY KEY, Till_Id uniqueidentifier, Job_Type nvarchar(20), Job_date datetime, Actioned bit);" &
            "INSERT INTO CES_SYNC_V3 VALUES (NEWID(), @t, 'PLU', GETDATE(), 0); INSERT INTO CES_SYNC_V3 VALUES (NEWID(), @t, 'PLU', GETDATE(), 0);" &
            "INSERT INTO CES_SYNC_V3 VALUES (NEWID(), @t, 'TAX', GETDATE(), 0); INSERT INTO CES_SYNC_V3 VALUES (NEWID(), @t, 'PLU', GETDATE(), 1);" &
            "INSERT INTO CES_SYNC_V3 VALUES (NEWID(), @o, 'PLU', GETDATE(), 0)")

        Assert.True(MinoLin.Beltarix.Jobs_Waiting())
        ' The repeated PLU job of this till is purged; the actioned one and the other till's stay.
        Assert.Equal(1, Scalar("MinoLinJobs", "SELECT COUNT(*) FROM CES_SYNC_V3 WHERE Till_Id=@t AND Actioned=0 AND Job_Type='PLU'"))
        ' Five rows become four, so exactly one duplicate was removed. The TAX job, the actioned
        ' job and the other till's job all stay.
        Assert.Equal(4, Scalar("MinoLinJobs", "SELECT COUNT(*) FROM CES_SYNC_V3"))

        ' With no open job left for this till, Jobs_Waiting must be False, even though the other
        ' till's open job is still in the table.
        Scalar("MinoLinJobs", "DELETE FROM CES_SYNC_V3 WHERE Till_Id=@t AND Actioned=0")
        Assert.False(MinoLin.Beltarix.Jobs_Waiting())
    End Sub

    <Fact>
    Public Sub Update_Tick_Leaves_A_Waiting_Job_Queued_When_The_Till_Connection_Does_Not_Open()
        New_Database("MinoLinTillClosed", "CREATE TABLE CES_SYNC_V3 (Job_Id uniqueidentifier PRIMARY KEY, Till_Id uniqueidentifier, Job_Type nvarchar(20), Job_date datetime, Actioned bit);" &
            "INSERT INTO CES_SYNC_V3 VALUES (NEWID(), @t, 'TAX', GETDATE(), 0)")
        ' Open_Log writes under GlobalDataPath, which New_Database pointed at its temp folder. The
        ' Logs folder has to exist before the log is opened.
        Directory.CreateDirectory(MinoLin.GlobalData.GlobalDataPath & "/Logs")
        MinoLin.Log.Open_Log()

        ' The update timer's tick, as Form1 handles it; there is no till data folder here.
        Using form1 As New MinoLin.Form1
            ' Timer.OnTick is protected, so reflection calls it to raise Tick once, synchronously,
            ' without starting the timer or needing a message loop.
            GetType(System.Windows.Forms.Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form1.TimerUpdate, {EventArgs.Empty})
        End Using
        MinoLin.Log.Close_Log()

        Dim logText As String = File.ReadAllText(MinoLin.GlobalData.GlobalDataPath & "/Logs/" & Format(Date.Now, "yyyy-MM-dd") & ".log")
        Assert.Contains("Beltarix Pos path Not found", logText)
        Assert.DoesNotContain("Processing Job", logText)
        ' The TAX job is still unactioned: one open row for this till.
        Assert.Equal(1, Scalar("MinoLinTillClosed", "SELECT COUNT(*) FROM CES_SYNC_V3 WHERE Till_Id=@t AND Actioned=0"))
    End Sub

    <Fact>
    Public Sub Deletes_And_Stocks_Waiting_Answer_For_This_Till_Only()
        ' CES_STOCK_V3 keys its till as TillCode rather than Till_Id. Each queue starts with one
        ' row, and it belongs to the other till.
        New_Database("MinoLinQueues", "CREATE TABLE CES_DELETE_V3 (Job_Id uniqueidentifier PRIMARY KEY, Till_Id uniqueidentifier, Job_Type nvarchar(20), Job_date datetime);" &
            "CREATE TABLE CES_STOCK_V3 (Job_Id uniqueidentifier PRIMARY KEY, TillCode uniqueidentifier, Job_date datetime);" &
            "INSERT INTO CES_DELETE_V3 VALUES (NEWID(), @o, 'PLU', GETDATE()); INSERT INTO CES_STOCK_V3 VALUES (NEWID(), @o, GETDATE())")

        Assert.False(MinoLin.Beltarix.Deletes_Waiting())
        Assert.False(MinoLin.Beltarix.Stocks_Waiting())

        ' One row for this till in each queue is enough to turn both answers True.
        Scalar("MinoLinQueues", "INSERT INTO CES_DELETE_V3 VALUES (NEWID(), @t, 'PLU', GETDATE()); INSERT INTO CES_STOCK_V3 VALUES (NEWID(), @t, GETDATE())")
        Assert.True(MinoLin.Beltarix.Deletes_Waiting())
        Assert.True(MinoLin.Beltarix.Stocks_Waiting())
    End Sub

    <Fact>
    Public Sub Push_Sales_Records_Moves_The_Store_To_The_Server_And_Skips_Rows_Already_Sent()
        ' Touch_Sell knows barcode 5000001, and the server already holds K1 for this till with
        ' Value 1.
        New_Database("MinoLinSales", "CREATE TABLE Touch_Sell (Barcode varchar(20)); INSERT INTO Touch_Sell VALUES ('5000001');" &
            "CREATE TABLE Touch_Plu_Sales_Input_V4 (" & SalesColumns & ");" &
            "INSERT INTO Touch_Plu_Sales_Input_V4 (RecordKey, Till_Code, PLU, Value) VALUES ('K1', @t, '5000001', 1)")
        Dim store As New MinoLin.DataSet2
        For Each key As String In {"K1", "K2"}
            ' The values follow PluSalesInput's column order, so their positions matter. Quantity
            ' is 2 and Value is 2.5, and both keys carry the same sale.
            store.Tables("PluSalesInput").Rows.Add(key, "5000001", New DateTime(2026, 12, 15, 9, 30, 0), 2D, 2.5D, "Coffee", 1, 0, 0D, 0D, 0, "", "", "", TillId.ToString, 0, "", "T100", 0)
        Next
        ' This is the store file Push_Sales_Records takes its rows from.
        store.WriteXml(MinoLin.GlobalData.GlobalDataPath & "\LocalDataStore.xml")

        Assert.True(MinoLin.Beltarix.Push_Sales_Records())

        ' There are two rows and not three: K1 was skipped, and K2 was added.
        Assert.Equal(2, Scalar("MinoLinSales", "SELECT COUNT(*) FROM Touch_Plu_Sales_Input_V4 WHERE Till_Code=@t"))
        ' K2 carries the store's 2.5. K1 keeps the server's original 1.
        Assert.Equal(2.5D, CDec(Scalar("MinoLinSales", "SELECT Value FROM Touch_Plu_Sales_Input_V4 WHERE RecordKey='K2'")))
        Assert.True(MinoLin.GlobalData.Load_LocalCopy())
        ' The local store ends empty, so K1 is cleared from it as well as K2, even though K1 was
        ' not inserted.
        Assert.Equal(0, MinoLin.GlobalData.LocalCopy.Tables("PluSalesInput").Rows.Count)
    End Sub

    <Fact>
    Public Sub Push_Failed_Records_Reposts_A_Failed_Row_Once_Its_Barcode_Exists_And_Clears_One_Already_Sent()
        ' F3 is already on the server. F1's barcode 5000001 is in Touch_Sell, and F2's barcode
        ' 5000002 is not.
        Dim cfg As MinoLin.ConfigFile = New_Database("MinoLinFailed", "CREATE TABLE Touch_Sell (Barcode varchar(20)); INSERT INTO Touch_Sell VALUES ('5000001');" &
            "CREATE TABLE Touch_Plu_Sales_Input_V4 (" & SalesColumns & "); CREATE TABLE Failed_Touch_Plu_Sales (" & SalesColumns & ", ErrorMessage varchar(200));" &
            "INSERT INTO Touch_Plu_Sales_Input_V4 (RecordKey, Till_Code, PLU, Value) VALUES ('F3', @t, '5000001', 1);" &
            "INSERT INTO Failed_Touch_Plu_Sales (RecordKey, Till_Code, PLU, SalesDate, Quantity, Value, [Desc], VatCode, RefundReason, DiscountAmount, DiscountReason, MixAmount, MixMatch, VoidReason) VALUES ('F3', @t, '5000001', GETDATE(), 1, 1, 'Coffee', 1, 0, 0, 0, 0, 0, 0);" &
            "INSERT INTO Failed_Touch_Plu_Sales (RecordKey, Till_Code, PLU, SalesDate, Quantity, Value, [Desc], VatCode, RefundReason, DiscountAmount, DiscountReason, MixAmount, MixMatch, VoidReason) VALUES ('F1', @t, '5000001', GETDATE(), 1, 2.5, 'Coffee', 1, 0, 0, 0, 0, 0, 0);" &
            "INSERT INTO Failed_Touch_Plu_Sales (RecordKey, Till_Code, PLU, SalesDate, Quantity, Value, [Desc], VatCode, RefundReason, DiscountAmount, DiscountReason, MixAmount, MixMatch, VoidReason) VALUES ('F2', @t, '5000002', GETDATE(), 1, 2.5, 'Tea', 1, 0, 0, 0, 0, 0, 0)")
        ' The link "1,1,TillId" ties this till to branch 1, terminal 1.
        cfg.Append_Config_Value("TillLinks", "Item", "1,1," & TillId.ToString)

        MinoLin.Beltarix.Push_Failed_Records(False)

        ' F1 is reposted to the server once.
        Assert.Equal(1, Scalar("MinoLinFailed", "SELECT COUNT(*) FROM Touch_Plu_Sales_Input_V4 WHERE RecordKey='F1'"))
        ' F3 reached the server in an earlier run; only its failed copy goes.
        Assert.Equal("F2", Trim(Scalar("MinoLinFailed", "SELECT RecordKey FROM Failed_Touch_Plu_Sales")))
        ' Only F2, whose barcode is unknown, is left in the failed table.
        Assert.Equal(1, Scalar("MinoLinFailed", "SELECT COUNT(*) FROM Failed_Touch_Plu_Sales"))
    End Sub

    <Fact>
    Public Sub Update_Heartbeat_Stamps_This_Tills_Row()
        ' Both rows start with a NULL Heartbeat and HeartbeatPeriod.
        New_Database("MinoLinHeartbeat", "CREATE TABLE Till_ECR (TillIdx uniqueidentifier PRIMARY KEY, Till_Code nvarchar(20), Heartbeat datetime, HeartbeatPeriod int);" &
            "INSERT INTO Till_ECR (TillIdx, Till_Code) VALUES (@t, 'T1'); INSERT INTO Till_ECR (TillIdx, Till_Code) VALUES (@o, 'T2')")
        ' The tray-log call that comes first finds no service here and is passed over.
        MinoLin.My.MySettings.Default("MinoLin_TrayAppLog_TrayAppLog") = "http://127.0.0.1:9/TrayAppLogService.asmx"

        MinoLin.Beltarix.Update_Heartbeat(TillId, 300)

        ' This till's row now has a heartbeat time and the period of 300 that was passed in.
        Assert.Equal(300, Scalar("MinoLinHeartbeat", "SELECT HeartbeatPeriod FROM Till_ECR WHERE TillIdx=@t AND Heartbeat IS NOT NULL"))
        ' Only the other till's row is still unstamped.
        Assert.Equal(1, Scalar("MinoLinHeartbeat", "SELECT COUNT(*) FROM Till_ECR WHERE Heartbeat IS NULL"))
    End Sub

    <Fact>
    Public Sub Customer_Sync_Queues_A_Customer_Job_For_Every_Other_Till()
        New_Database("MinoLinCustomers", "CREATE TABLE Till_ECR (TillIdx uniqueidentifier PRIMARY KEY, Till_Code nvarchar(20), ECR_TYPE int);" &
            "CREATE TABLE CES_SYNC_V3 (Job_Id uniqueidentifier PRIMARY KEY, Till_Id uniqueidentifier, Job_Type nvarchar(20), Job_date datetime, Actioned bit);" &
            "INSERT INTO Till_ECR VALUES (@t, 'T1', 7); INSERT INTO Till_ECR VALUES (@o, 'T2', 7); INSERT INTO Till_ECR VALUES (NEWID(), 'B1', 1)")

        ' There are three tills: this one, the other with ECR_TYPE 7, and B1 with type 1.
        MinoLin.Beltarix.Customer_Sync(TillId)

        Assert.Equal(1, Scalar("MinoLinCustomers", "SELECT COUNT(*) FROM CES_SYNC_V3"))
        ' The one job goes to the other ECR_TYPE 7 till. None goes to the calling till or to B1.
        Assert.Equal(1, Scalar("MinoLinCustomers", "SELECT COUNT(*) FROM CES_SYNC_V3 WHERE Till_Id=@o AND Job_Type='CUSTOMER' AND Actioned=0"))
    End Sub

End Class
