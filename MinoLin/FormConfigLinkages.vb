''' <summary>
''' A dialog that edits links between a branch/till number pair and a till index. Init copies the
''' global till table into a local table sorted by Till_Code, then reads the TillLinks config items
''' into the grid's link table. Loaded rows are accepted so that only user edits count as changes.
''' On OK, once the engineer dialog confirms, every remaining link is written back to the config,
''' polling status is reset, and the config file plus a .bak copy are saved.
''' </summary>
Public Class FormConfigLinkages

    ''' <summary>
    ''' Stays True until Init finishes, so the grid's validation and value-change handlers ignore
    ''' the rows filled during loading.
    ''' </summary>
    Private bLoading As Boolean = True
    ''' <summary>
    ''' Limits the data-error warning to one message per form instance.
    ''' </summary>
    Private bWarned As Boolean = False

    ''' <summary>
    ''' Must run before the form is shown, since the grid's till choices and links come only from
    ''' here.
    ''' </summary>
    Public Sub Init()

        Dim drv As DataRowView
        Dim dr As DataRow

        '
        ' Sort the incoming Beltarix data in Code sequence
        Dim dv As DataView
        dv = New DataView(GlobalData.GlobalDataset.BeltarixTills)

        dv.Sort = "Till_Code"
        ' Collect Beltarix Tills
        For Each drv In dv

            ' Copy some columns from the global table to the local table
            dr = DataSet1.BeltarixTills.NewRow
            dr.Item("Till_Code") = drv.Item("Till_Code")
            dr.Item("Description") = drv.Item("Description")
            dr.Item("TillIdx") = drv.Item("TillIdx")
            DataSet1.BeltarixTills.Rows.Add(dr)
        Next
        ' Collect linkages...
        Dim sa As String()
        GlobalData.cfgSettings.Get_First_Node("TillLinks")
        If Not IsNothing(GlobalData.cfgSettings.nodeConfig) Then

            '  Branch      As String, _
            '  Till        As String                   ' Zero padded Till number
            '  TillIdx     As Guid

            '  <TillLinks>
            '    <Item>000,999,{00000000-0000-0000-0000-000000000000}</Item>
            '  </TillLinks>

            For i As Integer = 0 To GlobalData.cfgSettings.nodeConfig.ChildNodes.Count - 1
                '
                ' Null or Short or empty entry
                sa = Split(GlobalData.cfgSettings.nodeConfig.ChildNodes(i).InnerText, ",")
                ' Items that do not split into exactly three fields are skipped; a malformed third
                ' field makes the Guid constructor throw.
                If sa.Length = 3 Then

                    dr = DataSet1.TillLinks.NewRow
                    ' Val reads leading digits only, so the zero padding is lost: "000,999,{…}"
                    ' gives Branch 0 and Till 999.
                    dr.Item("Branch") = Val(sa(0))
                    dr.Item("Till") = Val(sa(1))
                    dr.Item("TillIdx") = New Guid(sa(2))

                    DataSet1.TillLinks.Rows.Add(dr)
                End If
            Next
        End If

        ' Marks the loaded links as unchanged, so GetChanges later reports only the user's edits.
        DataSet1.TillLinks.AcceptChanges()
        DataGridView1.Refresh()
        bLoading = False

    End Sub

    ''' <summary>
    ''' Nothing is saved unless the engineer dialog returns OK; otherwise the form stays open with
    ''' its edits.
    ''' </summary>
    Private Sub butOK_Click(sender As System.Object, e As System.EventArgs) Handles butOk.Click

        Dim frmEng As New FormEngineer
        Dim result As DialogResult = frmEng.ShowDialog(Me)
        frmEng.Dispose()

        If result = Windows.Forms.DialogResult.OK Then

            ' The whole TillLinks node is removed and rebuilt, so the saved list is exactly the
            ' table's rows.
            GlobalData.cfgSettings.Delete_Node("TillLinks")

            Dim dr As DataRow

            For Each dr In DataSet1.TillLinks.Rows
                ' Deleted rows are skipped because their field values can no longer be read.
                If dr.RowState <> DataRowState.Deleted Then
                    GlobalData.cfgSettings.Append_Config_Value("TillLinks", "Item", dr.Item("Branch").ToString & "," & dr.Item("Till").ToString & "," & dr.Item("TillIdx").ToString)
                End If
            Next
            ' OK settings have been updated, so force the tray to update the list of tills
            GlobalData.cfgSettings.Write_Coded_Value("COMMS", "POLLINGSTATUS", "0") ' Scheduled for restart
            GlobalData.cfgSettings.Save_Config_File()
            ' The same settings are written a second time to the current path with ".bak"
            ' appended.
            GlobalData.cfgSettings.Save_Config_File(GlobalData.cfgSettings.CurrentPath & ".bak")

            Me.Close()
        End If

    End Sub

    Private Sub butCancel_Click(sender As System.Object, e As System.EventArgs) Handles butCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' GetChanges returns Nothing when there are no edits, so OK is enabled only when at least one
    ''' link row has changed.
    ''' </summary>
    Private Sub Refresh_Buttons()

        Dim dt As DataTable

        butOk.Enabled = False
        dt = DataSet1.TillLinks.GetChanges

        If Not IsNothing(dt) Then
            If dt.Rows.Count > 0 Then
                butOk.Enabled = True
            End If
        End If

    End Sub
    Private Sub DataGridView1_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating

        If bLoading Then Exit Sub
        Select Case e.ColumnIndex

            ' Branch and till must fall in 0–999; "1000" cancels the edit, while non-numeric text
            ' gives 0 and passes.
            Case Is = 0, 1
                If Val(e.FormattedValue) < 0 Or Val(e.FormattedValue) > 999 Then
                    e.Cancel = True
                End If
        End Select

    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

        If bLoading Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub
        Select Case e.ColumnIndex

            Case Is = 0, 1
                ' When a branch or till is entered and the till index cell is empty, it defaults
                ' to the first till in Till_Code order.
                If String.IsNullOrEmpty(DataGridView1.Rows(e.RowIndex).Cells(2).Value.ToString) Then
                    DataGridView1.Rows(e.RowIndex).Cells(2).Value = DataSet1.BeltarixTills.Rows(0).Item("TILLidx")
                End If
        End Select

    End Sub

    Private Sub FormConfigLinkages_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub DataGridView1_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError

        ' After the first warning, later grid data errors are ignored without any message.
        If bWarned Then Exit Sub
        MsgBox("One or more of you linkages are invalid due to changes within Beltarix Central, please verify the linkages are correct as incorrect linkages may result in loss or inacurate sales.", MsgBoxStyle.Exclamation, "Linkage Errors")
        bWarned = True

    End Sub
End Class
