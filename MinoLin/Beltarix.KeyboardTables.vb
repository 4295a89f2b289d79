' Loads point-of-sale lookup tables from SQL Server and passes their rows to matching Touch record
' routines, one job per data area: screen keyboards, open-price barcodes, operators, mix-and-match
' offers, customers, customer groups, locations, reasons and exchange rates. Every job follows the
' same pattern: fill a DataSet through a SqlDataAdapter on m_ConnectionString with a read timeout
' taken from configuration, log the row count, then hand each row to Touch with a running count
' starting at 1, calling Log.KeepAlive after each record. Jobs that cover several tables run their
' stages in a fixed order and stop at the first stage or record that fails. The till-specific jobs
' pick rows through Till_ECR link columns, so a till can draw its keyboard, clerks or offers from
' the rows stored under another till.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports SystemMetrics
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Imports Newtonsoft.Json

Partial Module Beltarix

#Region "Touchstone Peripheral Database"
    ''' <summary>
    ''' Loads the four keyboard tables for one till in a fixed order: buttons, department buttons,
    ''' charge sheet buttons, then screen titles. Each query joins on Till_ECR.KeyboardLink_TillIdx,
    ''' so the rows returned are those whose TillIdx equals the keyboard link of the given till, not
    ''' necessarily the till itself. If no Till_ECR row matches, every stage reads zero rows and the
    ''' job still returns True.
    ''' </summary>
    Private Function Process_Screen_Job(TillId As Guid) As Boolean
        ' Every exit below uses an explicit Return, so this False is only the default value.
        Process_Screen_Job = False
        ' Position passed to each record routine. It restarts at 1 for every table, so the third
        ' department button gets 3 no matter how many plain buttons came first.
        Dim nCount As Integer = 1
        Dim da As New SqlDataAdapter("SELECT Touch_Button.* FROM Touch_Button INNER JOIN Till_ECR ON Till_ECR.KeyboardLink_TillIdx=Touch_Button.TillIdx WHERE Till_Ecr.TillIdx='" + TillId.ToString + "'", m_ConnectionString)
        ' CommandTimeout is in seconds. The configured Timeouts/ReadCommand value is used, and 300
        ' is passed to the reader as the fallback.
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim ds As New DataSet
        Try
            da.Fill(ds, "Touch_Button")
            Log.Write_Log("loaded button (" & ds.Tables("Touch_Button").Rows.Count.ToString & ") records")
            ' A Tables lookup falls back to a case-insensitive match when only one table has that
            ' name, so this lower-case spelling finds the table filled above. An empty result
            ' skips the loop and goes straight to the next stage.
            If ds.Tables("touch_button").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_Button").Rows
                    ' A False from any record routine ends the whole job at once. The remaining
                    ' buttons and the three later tables are then left unprocessed.
                    If Touch.Process_Button_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
        Catch ex As Exception
            ' Any exception from the query or from a record routine lands here. It is logged with
            ' its message and ends the job with False.
            Log.Write_Log("Failed to load Button records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ' The DataSet is disposed and recreated for each stage, and da is replaced by a new
        ' adapter for the next table.
        ds.Dispose()
        nCount = 1
        da = New SqlDataAdapter("SELECT Touch_DepartmentButtons.* FROM Touch_DepartmentButtons INNER JOIN Till_ECR ON Till_ECR.KeyboardLink_TillIdx=Touch_DepartmentButtons.TillIdx WHERE Till_Ecr.TillIdx='" + TillId.ToString + "'", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Try
            ds = New DataSet
            da.Fill(ds, "Touch_DepartmentButtons")
            Log.Write_Log("loaded department button (" & ds.Tables("Touch_DepartmentButtons").Rows.Count.ToString & ") records")
            If ds.Tables("touch_departmentbuttons").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_departmentbuttons").Rows
                    ' Department buttons start only after every plain button has succeeded, and
                    ' they follow the same stop-on-first-failure rule.
                    If Touch.Process_DepartmentButton_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Department Button records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        nCount = 1
        da = New SqlDataAdapter("SELECT Touch_ChargeSheetButtons.* FROM Touch_ChargeSheetButtons INNER JOIN Till_ECR ON Till_ECR.KeyboardLink_TillIdx=Touch_ChargeSheetButtons.TillIdx WHERE Till_Ecr.TilliDX='" + TillId.ToString + "'", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Try
            ds = New DataSet
            da.Fill(ds, "Touch_ChargeSheetButtons")
            Log.Write_Log("loaded charge sheet button (" & ds.Tables("Touch_ChargeSheetButtons").Rows.Count.ToString & ") records")
            If ds.Tables("touch_chargesheetbuttons").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_ChargeSheetButtons").Rows
                    ' Charge sheet rows go through Process_Sheet_Record, and the job stops at the
                    ' first row that routine rejects.
                    If Touch.Process_Sheet_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Charge Sheet Button records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        nCount = 1
        da = New SqlDataAdapter("SELECT Touch_ScreenTitles.* FROM Touch_ScreenTitles INNER JOIN Till_ECR ON Till_ECR.KeyboardLink_TillIdx=Touch_ScreenTitles.TillIdx WHERE Till_Ecr.TilliDX='" + TillId.ToString + "'", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Try
            ds = New DataSet
            da.Fill(ds, "Touch_ScreenTitles")
            Log.Write_Log("loaded screen title (" & ds.Tables("Touch_ScreenTitles").Rows.Count.ToString & ") records")
            If ds.Tables("touch_ScreenTitles").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_ScreenTitles").Rows
                    ' Unlike the other stages, the result of the title routine is not checked, so
                    ' the loop always runs through every title row.
                    Touch.Process_Title_Records(r, nCount)
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Screen Titles records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()

        Return True
    End Function
    ''' <summary>
    ''' Loads every open-price barcode row, with no till filter. On success it returns True from
    ''' inside the Try. On an exception, the Catch logs without the message and execution falls
    ''' through to the final Dispose, and the function then returns the False set at the top.
    ''' </summary>
    Private Function Process_OpenPrice_Job() As Boolean

        Process_OpenPrice_Job = False
        Dim nCount As Integer = 1
        Dim da As New SqlDataAdapter("SELECT Touch_OpenPrice.* FROM Touch_OpenPrice", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim ds As New DataSet
        Try
            da.Fill(ds, "Touch_OpenPrice")
            Log.Write_Log("loaded Open Price Barcodes (" & ds.Tables("Touch_OpenPrice").Rows.Count.ToString & ") records")
            If ds.Tables("touch_openprice").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_OpenPrice").Rows
                    ' The first failing record returns False directly, skipping the Dispose calls
                    ' below.
                    If Touch.Process_OpenPrice_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
            ds.Dispose()
            Return True
        Catch ex As Exception
            Log.Write_Log("Failed to load Open Price Barcode records")
        End Try
        ds.Dispose()
    End Function
    ''' <summary>
    ''' Loads operator rows through Till_ECR.ClerkLink_TillIdx, so a till uses the clerk list of
    ''' whichever till it links to. SELECT * over the join also brings the Till_ECR columns into
    ''' each row given to Touch.
    ''' </summary>
    Private Function Process_Operator_Job(TillId As Guid) As Boolean
        Process_Operator_Job = False
        Dim nCount As Integer = 1
        Dim da As New SqlDataAdapter("SELECT * FROM Touch_Operator INNER JOIN Till_ECR ON Till_ECR.ClerkLink_TillIdx=Touch_Operator.TillIdx WHERE Till_Ecr.TillIdx='" + TillId.ToString + "'", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim ds As New DataSet
        Try
            da.Fill(ds, "Touch_Operator")
            Log.Write_Log("loaded Operators (" & ds.Tables("Touch_Operator").Rows.Count.ToString & ") records")
            If ds.Tables("touch_Operator").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_Operator").Rows
                    ' The record routine is chosen per row from Touch.nTouchOperatorVersion.
                    ' Version 9 uses the V9 routine, and any other value, such as 8 or 10, uses
                    ' the standard one.
                    Select Case Touch.nTouchOperatorVersion
                        Case 9
                            If Touch.Process_Operator_RecordV9(r, nCount) = False Then
                                Return False
                            End If
                        Case Else
                            If Touch.Process_Operator_Record(r, nCount) = False Then
                                Return False
                            End If
                    End Select
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
            ds.Dispose()
            Return True
        Catch ex As Exception
            ' As in the open-price job, failure reaches the end of the function, where the False
            ' set at the top is returned.
            Log.Write_Log("Failed to load Operator records")
        End Try
        ds.Dispose()
    End Function
    ''' <summary>
    ''' Loads mix-and-match rows through Till_ECR.MixMatchLink_TillIdx, so offers follow the till
    ''' named in that link. Success and failure are handled as in the operator job.
    ''' </summary>
    Private Function Process_MixMatch_Job(TillId As Guid) As Boolean
        Process_MixMatch_Job = False
        Dim nCount As Integer = 1
        Dim da As New SqlDataAdapter("SELECT * FROM Touch_Mixmatch INNER JOIN Till_ECR ON Till_ECR.MixMatchLink_TillIdx=Touch_MixMatch.TillIdx WHERE Till_Ecr.TillIdx='" + TillId.ToString + "'", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim ds As New DataSet
        Try
            da.Fill(ds, "Touch_MixMatch")
            Log.Write_Log("loaded Mix and Matchs (" & ds.Tables("Touch_mixmatch").Rows.Count.ToString & ") records")
            If ds.Tables("touch_MixMatch").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_MixMatch").Rows
                    If Touch.Process_MixMatch_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
            ds.Dispose()
            Return True
        Catch ex As Exception
            Log.Write_Log("Failed to load Mix and Match records")
        End Try
        ds.Dispose()
    End Function
    ''' <summary>
    ''' Loads five customer tables in order: groups, cards, addresses, populated data, then
    ''' customers. Each stage must finish before the next begins, and the first failure returns
    ''' False. For example, one rejected address row means no populated data or customer rows are
    ''' processed. None of these queries filter by till.
    ''' </summary>
    Private Function Process_Customer_Job() As Boolean
        Process_Customer_Job = False
        Dim nCount As Integer = 1
        Dim da As New SqlDataAdapter("SELECT * FROM Touch_Customer_Group", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim ds As New DataSet
        Try
            da.Fill(ds, "Touch_Customer_Group")
            Log.Write_Log("loaded Customer Groups (" & ds.Tables("Touch_Customer_Group").Rows.Count.ToString & ") records")
            If ds.Tables("touch_customer_group").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_Customer_Group").Rows
                    If Touch.Process_CustomerGroup_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Customer Group records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        nCount = 1
        da = New SqlDataAdapter("SELECT * FROM Touch_Customer_Card", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        ds = New DataSet
        Try
            da.Fill(ds, "Touch_Customer_Card")
            Log.Write_Log("loaded Customer Cards (" & ds.Tables("Touch_Customer_Card").Rows.Count.ToString & ") records")
            If ds.Tables("touch_customer_card").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_Customer_card").Rows
                    ' Rows whose CUNIQUEID is empty or all spaces are skipped, because only a
                    ' non-empty string compares greater than "". Since nCount advances only for
                    ' kept rows, identifiers A, blank and B get counts 1 and 2.
                    If r("CUNIQUEID").Trim > "" Then
                        If Touch.Process_CustomerCard_Record(r, nCount) = False Then
                            Return False
                        End If
                        Log.KeepAlive()
                        nCount += 1
                    End If
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Customer Card records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        nCount = 1
        da = New SqlDataAdapter("SELECT * FROM Touch_Customer_Address", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        ds = New DataSet
        Try
            da.Fill(ds, "Touch_Customer_Address")
            Log.Write_Log("loaded Customer Addresses (" & ds.Tables("Touch_Customer_Address").Rows.Count.ToString & ") records")
            If ds.Tables("touch_customer_Address").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_Customer_Address").Rows
                    ' Addresses use the same blank-identifier skip, so their counts number only
                    ' the addresses that were kept.
                    If r("CUNIQUEID").Trim > "" Then
                        If Touch.Process_CustomerAddress_Record(r, nCount) = False Then
                            Return False
                        End If
                        Log.KeepAlive()
                        nCount += 1
                    End If
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Customer Address records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        nCount = 1
        da = New SqlDataAdapter("SELECT * FROM Touch_CustomerPopulatedData", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        ds = New DataSet
        Try
            da.Fill(ds, "Touch_CustomerPopulatedData")
            Log.Write_Log("loaded Customer Populated Data (" & ds.Tables("Touch_CustomerPopulatedData").Rows.Count.ToString & ") records")
            If ds.Tables("touch_customerPopulatedData").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_CustomerPopulatedData").Rows
                    ' Populated data rows are filtered and counted the same way as cards and
                    ' addresses.
                    If r("CUNIQUEID").Trim > "" Then
                        If Touch.Process_CustomerPopulated_Record(r, nCount) = False Then
                            Return False
                        End If
                        Log.KeepAlive()
                        nCount += 1
                    End If
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Customer Populated Data records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        nCount = 1
        da = New SqlDataAdapter("SELECT * FROM Touch_Customer", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        ds = New DataSet
        Try
            da.Fill(ds, "Touch_Customer")
            Log.Write_Log("loaded Customer (" & ds.Tables("Touch_Customer").Rows.Count.ToString & ") records")
            If ds.Tables("touch_customer").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_Customer").Rows
                    If r("CUNIQUEID").Trim > "" Then
                        ' Each kept customer row goes to three routines with the same count, and
                        ' all three must succeed before the loop moves on. A failure in the third
                        ' routine still leaves the first two routines' work for that row in place.
                        If Touch.Process_Customer_Record(r, nCount) = False Then
                            Return False
                        End If
                        If Touch.Process_CustomerSearch_Record(r, nCount) = False Then
                            Return False
                        End If
                        If Touch.Process_CustomerSearchFull_Record(r, nCount) = False Then
                            Return False
                        End If
                        Log.KeepAlive()
                        nCount += 1
                    End If
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Customer records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        Return True
    End Function
    ''' <summary>
    ''' Runs only the group stage of Process_Customer_Job, with the same query, logging, counting
    ''' and failure handling.
    ''' </summary>
    Private Function Process_CustomerGroup_Job() As Boolean
        Process_CustomerGroup_Job = False
        Dim nCount As Integer = 1
        Dim da As New SqlDataAdapter("SELECT * FROM Touch_Customer_Group", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim ds As New DataSet
        Try
            da.Fill(ds, "Touch_Customer_Group")
            Log.Write_Log("loaded Customer Groups (" & ds.Tables("Touch_Customer_Group").Rows.Count.ToString & ") records")
            If ds.Tables("touch_customer_group").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_Customer_Group").Rows
                    If Touch.Process_CustomerGroup_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Customer Group records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        Return True
    End Function
    ''' <summary>
    ''' Loads every location and marks the till's primary location as the default. The till's
    ''' PrimaryLocationIdx is read first into its own table in the same DataSet, and if that read
    ''' fails, no location query is made.
    ''' </summary>
    Private Function Process_Location_Job(TillId As Guid) As Boolean
        Process_Location_Job = False
        Dim nCount As Integer = 1
        ' LDEFAULT is not read from the table. The query returns it as the literal 'False' for
        ' every row, so the default can be decided here from the till record.
        Dim da As New SqlDataAdapter("SELECT LocationIdx, CUNIQUEID, CTYPE, CBRANCHID, CCODE, CDESC, 'False' as LDEFAULT, NBRANCH FROM Touch_Location", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim da1 As New SqlDataAdapter("SELECT PrimaryLocationIdx FROM Till_Ecr WHERE TIllidx='" & TillId.ToString & "'", m_ConnectionString)
        da1.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim dsTill As New DataSet

        Try
            da1.Fill(dsTill, "Location")
        Catch ex As Exception
            Log.Write_Log("Failed to load Location identifier record error=" & ex.Message)
            dsTill.Dispose()
            Return False
        End Try
        Try
            da.Fill(dsTill, "Touch_Location")
            Log.Write_Log("loaded Locations (" & dsTill.Tables("Touch_Location").Rows.Count.ToString & ") records")
            If dsTill.Tables("Touch_Location").Rows.Count > 0 Then
                ' The default is set only when exactly one till row and exactly one matching
                ' location exist. Otherwise every location keeps 'False'. For example, if
                ' PrimaryLocationIdx points to the second of three locations, only that row
                ' changes.
                If dsTill.Tables("Location").Rows.Count = 1 Then
                    Dim foundRows() As DataRow
                    ' DataTable.Select filters the rows already fetched in memory, so picking the
                    ' default needs no extra query.
                    foundRows = dsTill.Tables("Touch_Location").Select("LocationIdx='" & dsTill.Tables("Location").Rows(0)("PrimaryLocationIdx").ToString & "'")
                    If foundRows.Length = 1 Then
                        foundRows(0)("LDEFAULT") = True
                    End If
                End If
                ' Existing location records are purged only after the new rows have been read, and
                ' only when at least one new row exists. An empty Touch_Location table therefore
                ' leaves the current records in place, and a purge failure ends the job before any
                ' row is written.
                If Touch.Purge_Location_Records() = False Then
                    Return False
                End If
                For Each r As DataRow In dsTill.Tables("Touch_Location").Rows
                    ' Rows are written in query order, with the default flag already set on the
                    ' primary location.
                    If Touch.Process_Location_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Location records error=" & ex.Message)
            dsTill.Dispose()
            Return False
        End Try
        dsTill.Dispose()
        Return True
    End Function
    ''' <summary>
    ''' Loads every reason row with no till filter and stops at the first row the record routine
    ''' rejects.
    ''' </summary>
    Private Function Process_Reason_Job() As Boolean
        Process_Reason_Job = False
        Dim nCount As Integer = 1
        Dim da As New SqlDataAdapter("SELECT * FROM Touch_Reason", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim ds As New DataSet
        Try
            da.Fill(ds, "Touch_Reason")
            Log.Write_Log("loaded Resaons (" & ds.Tables("Touch_Reason").Rows.Count.ToString & ") records")
            If ds.Tables("Touch_Reason").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_Reason").Rows
                    ' Any rows processed before a failure are not undone here.
                    If Touch.Process_Reason_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Reasons records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        Return True
    End Function
    ''' <summary>
    ''' Loads every row of Touch_Exchange through the currency record routine. It follows the same
    ''' single-stage pattern as the reason job, returning True only when every row succeeds.
    ''' </summary>
    Private Function Process_Currency_Job() As Boolean
        Process_Currency_Job = False
        Dim nCount As Integer = 1
        Dim da As New SqlDataAdapter("SELECT * FROM Touch_Exchange", m_ConnectionString)
        da.SelectCommand.CommandTimeout = GlobalData.cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        Dim ds As New DataSet
        Try
            da.Fill(ds, "Touch_Exchange")
            Log.Write_Log("loaded Exchange Rate (" & ds.Tables("Touch_Exchange").Rows.Count.ToString & ") records")
            If ds.Tables("Touch_Exchange").Rows.Count > 0 Then
                For Each r As DataRow In ds.Tables("Touch_Exchange").Rows
                    If Touch.Process_Currency_Record(r, nCount) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nCount += 1
                Next
            End If
        Catch ex As Exception
            Log.Write_Log("Failed to load Exchange Rate records error=" & ex.Message)
            ds.Dispose()
            Return False
        End Try
        ds.Dispose()
        Return True
    End Function

#End Region

End Module
