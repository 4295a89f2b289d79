' The typed DataSets: DataSet2 is the sales store LocalDataStore.xml of the sales
' import, DataSet1 holds the tills tables that the Touch POS linkages form (FormConfigLinkages) binds.
Public Class DataSetTests

    <Fact>
    Public Sub Sales_Store_Keeps_Rows_And_Column_Types_Through_Save_And_Load_LocalCopy()
        MinoLin.GlobalData.LocalCopy = New MinoLin.DataSet2
        Dim sold As New DateTime(2026, 12, 15, 10, 30, 0)
        Assert.True(MinoLin.Beltarix.Add_Sales_Record("T1", sold, "PLU1", 2D, 3.5D, "Cola", "1", 0, 0D, 0, 0D, 0, "", "", "", "OP1", "K1", "TX1", 0))
        ' RecordKey is the table's key: the same line staged again is refused and kept once.
        Assert.False(MinoLin.Beltarix.Add_Sales_Record("T1", sold, "PLU1", 2D, 3.5D, "Cola", "1", 0, 0D, 0, 0D, 0, "", "", "", "OP1", "K1", "TX1", 0))
        Assert.True(MinoLin.Beltarix.Add_Transaction_Record("T1", sold, 1, 2D, 7D, "K2", "TX1"))
        Assert.True(MinoLin.Beltarix.Add_Operator_Record("T1", sold, 1, 2D, 7D, "OP1", "K3", "TX1"))
        ' Saved as Beltarix.SalesPush.vb saves it, loaded by start-up's Load_LocalCopy into a new DataSet2.
        MinoLin.GlobalData.GlobalDataPath = Path.Combine(Path.GetTempPath(), "store-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(MinoLin.GlobalData.GlobalDataPath)
        MinoLin.GlobalData.LocalCopy.WriteXml(MinoLin.GlobalData.GlobalDataPath & "\LocalDataStore.xml")
        Assert.True(MinoLin.GlobalData.Load_LocalCopy())
        Dim store As MinoLin.DataSet2 = MinoLin.GlobalData.LocalCopy

        Assert.Equal(1, store.PluSalesInput.Rows.Count)
        Dim sale = store.PluSalesInput.Rows(0)
        Assert.Equal(sold, Assert.IsType(Of Date)(sale("SalesDate")))
        Assert.Equal(3.5D, Assert.IsType(Of Decimal)(sale("Value")))
        Assert.Equal(1, Assert.IsType(Of Integer)(sale("VatCode")))
        Assert.Equal("Cola".PadRight(50), sale("Desc"))
        Assert.Equal(1, store.TransactionSalesInput.Rows.Count)
        Assert.Equal(1S, Assert.IsType(Of Short)(store.TransactionSalesInput.Rows(0)("SubItemNumber")))
        Assert.Equal(1, store.ClerkSalesInput.Rows.Count)
        Assert.Equal("OP1", store.ClerkSalesInput.Rows(0)("OperatorId"))
    End Sub

    <Fact>
    Public Sub New_DataSet1_Holds_The_Tills_Tables_The_Linkage_Form_Binds()
        Dim ds As New MinoLin.DataSet1
        Dim tills As New System.Windows.Forms.BindingSource(ds, "BeltarixTills")
        Dim links As New System.Windows.Forms.BindingSource(ds, "TillLinks")
        Dim till As Guid = Guid.NewGuid

        ' Filled as FormConfigLinkages.Init fills them.
        Dim dr = ds.BeltarixTills.NewRow
        dr.Item("Till_Code") = "T1"
        dr.Item("Description") = "T1 - Front"
        dr.Item("TillIdx") = till
        ds.BeltarixTills.Rows.Add(dr)
        dr = ds.TillLinks.NewRow
        dr.Item("Branch") = Val("007")
        dr.Item("Till") = Val("12")
        dr.Item("TillIdx") = New Guid(till.ToString)
        ds.TillLinks.Rows.Add(dr)

        Assert.Equal(1, tills.Count)
        Assert.Equal(1, links.Count)
        Assert.Equal(7S, Assert.IsType(Of Short)(ds.TillLinks.Rows(0)("Branch")))
        Assert.Equal(till, Assert.IsType(Of Guid)(ds.TillLinks.Rows(0)("TillIdx")))
    End Sub

End Class
