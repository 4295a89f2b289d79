' Loads product reference data from SQL Server and passes it to record processors, with one job
' per kind of data: tax and tax shifts, suppliers, departments, groups, PLUs and PLU updates,
' condiments, questions and choices, sales units and price shifts. Each job builds a
' SqlDataAdapter over m_ConnectionString with the configured read timeout, fills a named table,
' logs its row count, and then hands the rows to the matching processor. Most jobs call a
' Process_..._Record method once per row with a 1-based sequence number and call Log.KeepAlive
' between rows. A job returns False at the first processor failure or on a caught exception. The
' PLU and update jobs refill the shared dtSellAlt table before each row so that alternate records
' can be processed against that row's barcode.
Imports System.Management

Partial Module Beltarix

    ''' <summary>
    ''' Holds the TOUCH_SELLALT rows for the StockSellIdx most recently passed to Load_Alt_Records.
    ''' Each call replaces it, so it only describes the PLU row currently being processed.
    ''' </summary>
    Private dtSellAlt As DataTable

    ''' <summary>
    ''' Runs two passes in order: tax rows, then tax shift rows. If the first pass fails, the
    ''' function returns False before the shift query is built. It returns True only from the end of
    ''' the second Try.
    ''' </summary>
    Private Function Process_Tax_Job() As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        ' The sequence number passed to each record processor starts at 1 for the first row of a
        ' query. For example, three tax rows are processed with 1, 2 and 3.
        nSeq = 1

        dataAdapter = New SqlClient.SqlDataAdapter("SELECT Prog_Tax.*, Touch_tax.* FROM Prog_Tax INNER JOIN Touch_Tax ON Prog_Tax.TaxIdx = Touch_tax.TaxIdx", m_ConnectionString)
        ' Read_Config_Value supplies the timeout, falling back to 300 when the key gives no value.
        ' CommandTimeout is in seconds, so the fallback allows five minutes per query.
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            ' Fill opens and closes the connection that the adapter built from the connection
            ' string. The result is stored as a table named "Prog_Tax", and the code below reads
            ' it back by that name.
            dataAdapter.Fill(dtDataSet, "Prog_Tax")
            ' DataSet table lookup falls back to a case-insensitive match when only one table
            ' differs by case, so "Prog_tax" finds the "Prog_Tax" table filled above.
            Log.Write_Log("loaded tax (" & dtDataSet.Tables("Prog_tax").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("Prog_tax").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Prog_tax").Rows()
                    ' The first processor that returns False ends the whole job. Later tax rows
                    ' and the entire shift pass are skipped.
                    If Process_Tax_Record(myrow, nSeq) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()
        Catch ex As Exception
            Log.Write_Log("Failed to load tax records")
            dtDataSet.Dispose()
            Return False
        End Try

        dtDataSet.Dispose()

        ' The sequence is reset so that shift records are numbered from 1 again, independently of
        ' how many tax rows were processed.
        nSeq = 1
        dataAdapter = New SqlClient.SqlDataAdapter("SELECT * from Touch_Tax_Shift", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Touch_Tax_Shift")
            Log.Write_Log("loaded VAT Shifts (" & dtDataSet.Tables("Touch_Tax_Shift").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("Touch_Tax_Shift").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Touch_Tax_Shift").Rows()
                    ' A failure here returns False straight away. Only a completed loop reaches
                    ' the Return True below.
                    If Process_tax_Shift_Record(myrow, nSeq) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()
            Return True
        Catch ex As Exception
            ' Any exception from Fill, the table lookup or a shift processor ends up here, and the
            ' function falls through to return False.
            Log.Write_Log("Failed to load Tax Shift records")
        End Try

        dtDataSet.Dispose()
        Return False

    End Function

    ''' <summary>
    ''' Loads suppliers and processes each row in sequence. It returns True only after every row's
    ''' processor has succeeded.
    ''' </summary>
    Private Function Process_Supplier_Job() As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        nSeq = 1

        ' The inner join keeps only suppliers whose SupplierIdx exists in both tables, so each row
        ' carries the columns of both.
        dataAdapter = New SqlClient.SqlDataAdapter("SELECT Prog_Supplier.*, Touch_Supplier.* FROM Prog_Supplier INNER JOIN Touch_Supplier ON Prog_Supplier.SupplierIdx = Touch_Supplier.SupplierIdx", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Prog_Supplier")
            Log.Write_Log("loaded supplier (" & dtDataSet.Tables("Prog_Supplier").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("Prog_Supplier").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Prog_Supplier").Rows()
                    If Process_Supplier_Record(myrow, nSeq) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()
            Return True
        Catch ex As Exception
            Log.Write_Log("Failed to load supplier records")
        End Try

        dtDataSet.Dispose()
        Return False

    End Function

    ''' <summary>
    ''' Loads departments together with the ID of their group, then processes them row by row like
    ''' the other jobs.
    ''' </summary>
    Private Function Process_Department_Job() As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        nSeq = 1

        ' Touch_Group.ID is exposed under the column name GroupID. The second inner join drops any
        ' department whose GroupIdx has no row in Touch_Group.
        dataAdapter = New SqlClient.SqlDataAdapter("SELECT Prog_Department.*, Touch_Department.*, Touch_Group.ID as GroupID FROM Prog_Department INNER JOIN Touch_Department ON Prog_Department.DepartmentIdx = Touch_Department.DepartmentIdx INNER JOIN Touch_Group On Prog_Department.GroupIdx = Touch_Group.GroupIdx", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Prog_Department")
            Log.Write_Log("loaded department (" & dtDataSet.Tables("Prog_Department").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("Prog_Department").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Prog_Department").Rows()
                    If Process_Department_Record(myrow, nSeq) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()
            Return True

        Catch ex As Exception
            Log.Write_Log("Failed to load department records")
        End Try

        dtDataSet.Dispose()
        Return False

    End Function

    ''' <summary>
    ''' Loads groups joined on GroupIdx and stops at the first row whose processor reports failure.
    ''' </summary>
    Private Function Process_Group_Job() As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        nSeq = 1

        dataAdapter = New SqlClient.SqlDataAdapter("SELECT Prog_Group.*, Touch_Group.* FROM Prog_Group INNER JOIN Touch_Group ON Prog_Group.GroupIdx = Touch_Group.GroupIdx", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Prog_Group")
            Log.Write_Log("loaded group (" & dtDataSet.Tables("Prog_Group").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("Prog_group").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Prog_Group").Rows()
                    If Process_Group_Record(myrow, nSeq) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()
            Return True

        Catch ex As Exception
            Log.Write_Log("Failed to load group records")
        End Try

        dtDataSet.Dispose()
        Return False

    End Function

    ''' <summary>
    ''' Loads the alternate rows for one StockSellIdx into dtSellAlt. There is no Try here, so a
    ''' failed query raises into the caller's Catch.
    ''' </summary>
    Private Sub Load_Alt_Records(sellidx As Guid)

        Dim dataAdapter As SqlClient.SqlDataAdapter

        ' A fresh table is created on every call, so rows from the previous PLU never carry over
        ' into the next one.
        dtSellAlt = New DataTable

        ' The Guid's string form is placed inside quotes and compared with STOCKSELLID.
        dataAdapter = New SqlClient.SqlDataAdapter("SELECT * FROM TOUCH_SELLALT WHERE STOCKSELLID='" & sellidx.ToString & "'", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)

        dataAdapter.Fill(dtSellAlt)

    End Sub

    ''' <summary>
    ''' Processes the PLU rows that the stored procedure returns for TillId. The processor is picked
    ''' by nTouchPluVersion, and for version 9 the till's price levels are loaded afterwards. It
    ''' returns True only after both stages finish.
    ''' </summary>
    Private Function Process_Plu_Job(TillId As Guid) As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        nSeq = 1

        ' The till's Guid is passed as the stored procedure's single quoted argument.
        dataAdapter = New SqlClient.SqlDataAdapter("Exec sp_TOUCHPluTrayV3 '" & TillId.ToString & "'", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Prog_PLU")
            Log.Write_Log("loaded PLU (" & dtDataSet.Tables("Prog_PLU").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("Prog_plu").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Prog_PLU").Rows()

                    ' This runs before the version switch, so alternate rows are queried for every
                    ' PLU row whichever branch follows. The column value is converted to a Guid
                    ' for the call.
                    Load_Alt_Records(myrow("StockSellIdx"))

                    ' Version 9 uses the V9 record processor and version 0 uses the old one, which
                    ' has no alternate-record step. Any other value uses the standard processor
                    ' followed by the alternate records for that row's barcode.
                    Select Case nTouchPluVersion
                        Case 9
                            If Process_PLU_Record_V9(myrow, nSeq) = False Then Return False
                            If Process_PluAlt_Records(dtSellAlt, myrow("Barcode")) = False Then Return False
                        Case 0
                            If Process_PLU_Record_Old(myrow, nSeq) = False Then Return False
                        Case Else
                            If Process_PLU_Record(myrow, nSeq) = False Then Return False
                            If Process_PluAlt_Records(dtSellAlt, myrow("Barcode")) = False Then Return False
                    End Select

                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()

            ' The price-level query runs only for version 9, after all PLU rows have been
            ' processed.
            If nTouchPluVersion = 9 Then
                nSeq = 1

                dataAdapter = New SqlClient.SqlDataAdapter("EXEC sp_TOUCHPriceLevelsTray '" & TillId.ToString & "'", m_ConnectionString)
                dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
                dtDataSet = New DataSet()

                ' This inner Try catches price-level failures on its own, so they log their own
                ' message and return False without reaching the outer Catch.
                Try
                    dataAdapter.Fill(dtDataSet, "Touch_PriceLevels")
                    Log.Write_Log("loaded PLU Price Levels (" & dtDataSet.Tables("Touch_PriceLevels").Rows.Count.ToString & ") records")
                    ' Price levels are handed over as a whole table rather than row by row.
                    Process_PluPriceLevel_Records(dtDataSet.Tables("Touch_PriceLevels"))
                Catch ex As Exception
                    Log.Write_Log("Failed to load PLU Price Level records")
                    dtDataSet.Dispose()
                    Return False
                End Try
            End If

            dtDataSet.Dispose()
            Return True

        Catch ex As Exception
            ' Reached from a failure in Fill, in Load_Alt_Records or in any processor that throws.
            ' The function then disposes the data set and returns False.
            Log.Write_Log("Failed to load PLU records")
        End Try

        dtDataSet.Dispose()
        Return False

    End Function

    ''' <summary>
    ''' Behaves the same as Process_Plu_Job: alternate rows are loaded per row, processing is picked
    ''' by version, and price levels follow for version 9. The only difference is the stored
    ''' procedure the rows come from.
    ''' </summary>
    Private Function Process_Update_Job(TillId As Guid) As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        nSeq = 1

        ' The result is filled into a table also named "Prog_PLU", and the log lines match the PLU
        ' job's. The log therefore cannot tell which of the two jobs loaded the rows.
        dataAdapter = New SqlClient.SqlDataAdapter("Exec sp_TOUCHUpdateTrayV3 '" & TillId.ToString & "'", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Prog_PLU")
            Log.Write_Log("loaded PLU (" & dtDataSet.Tables("Prog_PLU").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("Prog_plu").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Prog_PLU").Rows()

                    Load_Alt_Records(myrow("StockSellIdx"))

                    Select Case nTouchPluVersion
                        Case 9
                            If Process_PLU_Record_V9(myrow, nSeq) = False Then Return False
                            If Process_PluAlt_Records(dtSellAlt, myrow("Barcode")) = False Then Return False
                        Case 0
                            If Process_PLU_Record_Old(myrow, nSeq) = False Then Return False
                        Case Else
                            If Process_PLU_Record(myrow, nSeq) = False Then Return False
                            If Process_PluAlt_Records(dtSellAlt, myrow("Barcode")) = False Then Return False
                    End Select

                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()

            If nTouchPluVersion = 9 Then
                nSeq = 1

                dataAdapter = New SqlClient.SqlDataAdapter("EXEC sp_TOUCHPriceLevelsTray '" & TillId.ToString & "'", m_ConnectionString)
                dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
                dtDataSet = New DataSet()

                Try
                    dataAdapter.Fill(dtDataSet, "Touch_PriceLevels")
                    Log.Write_Log("loaded PLU Price Levels (" & dtDataSet.Tables("Touch_PriceLevels").Rows.Count.ToString & ") records")
                    Process_PluPriceLevel_Records(dtDataSet.Tables("Touch_PriceLevels"))
                Catch ex As Exception
                    Log.Write_Log("Failed to load PLU Price Level records")
                    dtDataSet.Dispose()
                    Return False
                End Try
            End If

            dtDataSet.Dispose()
            Return True

        Catch ex As Exception
            Log.Write_Log("Failed to load PLU records")
        End Try

        dtDataSet.Dispose()
        Return False

    End Function

    ''' <summary>
    ''' Loads every Touch_Condiment row and processes them one by one with a 1-based sequence.
    ''' </summary>
    Private Function Process_Condiment_Job() As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        nSeq = 1

        dataAdapter = New SqlClient.SqlDataAdapter("SELECT Touch_Condiment.* FROM Touch_Condiment", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Touch_Condiment")
            Log.Write_Log("loaded condiment (" & dtDataSet.Tables("Touch_Condiment").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("touch_condiment").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Touch_Condiment").Rows()
                    If Process_Condiment_Record(myrow, nSeq) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()
            Return True
        Catch ex As Exception
            Log.Write_Log("Failed to load condiment records")
        End Try

        dtDataSet.Dispose()
        Return False

    End Function

    ''' <summary>
    ''' Runs two stages in order: question rows row by row, then all question choices at once. A
    ''' failure in the first stage returns False before the choices are queried.
    ''' </summary>
    Private Function Process_Question_Job() As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        nSeq = 1

        dataAdapter = New SqlClient.SqlDataAdapter("SELECT Touch_Question.* FROM Touch_Question", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Touch_Question")
            Log.Write_Log("loaded Question (" & dtDataSet.Tables("Touch_Question").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("touch_question").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Touch_Question").Rows()
                    If Process_Question_Record(myrow, nSeq) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()
        Catch ex As Exception
            Log.Write_Log("Failed to load Question records")
            Return False
        End Try

        dtDataSet.Dispose()

        ' The sequence is reset, although choices below are passed as a whole table and do not
        ' receive it.
        nSeq = 1
        dataAdapter = New SqlClient.SqlDataAdapter("SELECT * FROM Touch_QuestionChoice", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Touch_QuestionChoice")
            Log.Write_Log("loaded Question Choices (" & dtDataSet.Tables("Touch_QuestionChoice").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("touch_QuestionChoice").Rows.Count > 0 Then
                ' The entire choice table goes to a single call. KeepAlive is therefore called
                ' once for the stage instead of once per row.
                If Process_QuestionChoice_Records(dtDataSet.Tables("touch_QuestionChoice")) = False Then
                    Return False
                End If
                Log.KeepAlive()
            End If

            ' Returns True even when the choice table is empty, since the Count check only skips
            ' processing.
            Return True
        Catch ex As Exception
            ' This is the only message in these jobs that includes the exception text.
            Log.Write_Log("Failed to load Question Choice records error=" & ex.Message)
        End Try

        dtDataSet.Dispose()
        Return False

    End Function

    ''' <summary>
    ''' Rebuilds the sales units. Existing units are purged, then every row from the join is
    ''' processed in sequence.
    ''' </summary>
    Private Function Process_Unit_Job() As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        nSeq = 1

        ' Quantity comes from Prog_Unit. Units with no matching UnitIdx there are left out by the
        ' inner join.
        dataAdapter = New SqlClient.SqlDataAdapter("SELECT Touch_Unit.*, Prog_Unit.Quantity FROM Touch_Unit INNER JOIN Prog_Unit ON Touch_Unit.UnitIdx = Prog_Unit.UnitIdx", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Touch_Unit")
            Log.Write_Log("loaded Sales Unit (" & dtDataSet.Tables("Touch_Unit").Rows.Count.ToString & ") records")

            If dtDataSet.Tables("touch_unit").Rows.Count > 0 Then
                ' The purge runs only when the query returned at least one row. An empty result
                ' leaves existing unit records untouched, while a failed purge stops the job
                ' before any row is processed.
                If Purge_Unit_Records() = False Then
                    Return False
                End If
                For Each myrow As DataRow In dtDataSet.Tables("Touch_Unit").Rows()
                    If Process_Unit_Record(myrow, nSeq) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()
            Return True
        Catch ex As Exception
            Log.Write_Log("Failed to load sales unit records")
        End Try

        dtDataSet.Dispose()
        Return False
    End Function

    ''' <summary>
    ''' Loads every Touch_Shift row and processes them in sequence. It returns False at the first
    ''' failing processor or exception.
    ''' </summary>
    Private Function Process_Shift_Job() As Boolean

        Dim nSeq As Integer
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim dtDataSet As DataSet

        nSeq = 1

        dataAdapter = New SqlClient.SqlDataAdapter("SELECT Touch_Shift.* FROM Touch_Shift", m_ConnectionString)
        dataAdapter.SelectCommand.CommandTimeout = cfgSettings.Read_Config_Value("Timeouts/ReadCommand", 300)
        dtDataSet = New DataSet()

        Try
            dataAdapter.Fill(dtDataSet, "Touch_Shift")
            Log.Write_Log("loaded Price Shift (" & dtDataSet.Tables("Touch_Shift").Rows.Count.ToString & ") records")

            ' "touch_shift" finds the "Touch_Shift" table through the same case-insensitive
            ' lookup. An empty result skips the loop and still returns True.
            If dtDataSet.Tables("touch_shift").Rows.Count > 0 Then
                For Each myrow As DataRow In dtDataSet.Tables("Touch_Shift").Rows()
                    If Process_Shift_Record(myrow, nSeq) = False Then
                        Return False
                    End If
                    Log.KeepAlive()
                    nSeq += 1
                Next
            End If

            dtDataSet.Dispose()
            Return True
        Catch ex As Exception
            Log.Write_Log("Failed to load Shift records")
        End Try

        dtDataSet.Dispose()
        Return False
    End Function

End Module
