' Copies end-of-day tender rows and operator time-and-attendance rows into SQL Server through two
' shared prepared commands, reading each row from an OLE DB reader. It also builds query text and
' messages about failed PLU sales for the tills listed in configuration. Each method that opens
' m_Conn closes it again before returning, so callers must pass it closed; if it is already open,
' Open fails and the import reports False. The TAT import passes its date and time columns to two
' helpers, which write the start and end parameters on the same shared command.
Imports System.Data.SqlClient
Imports System.Web
Imports Newtonsoft.Json

Partial Module Beltarix

    ''' <summary>
    ''' Both commands are prepared elsewhere and reused for every row; each import overwrites all
    ''' its parameter values before executing, so two imports must not run at once.
    ''' </summary>
    Dim cmdOperatorTimeAndAttendance As SqlCommand
    Dim cmdEODInsert As SqlCommand

    ''' <summary>
    ''' Returns True when the row is inserted, or when the insert raises a duplicate-key SqlException
    ''' (already sent). Returns False when the connection cannot be opened or closed, or on another
    ''' SqlException. The reader must already be on a row.
    ''' </summary>
    Public Function Import_Eod_Record(ByRef dr As OleDb.OleDbDataReader, ByVal tillidx As System.Guid) As Boolean

        Dim lSuccess As Boolean = False

        Try
            ' Open throws if m_Conn is already open or cannot be reached; either way nothing is
            ' executed and the row is reported as not imported.
            m_Conn.Open()
        Catch ex As Exception
            Log.Write_Log("Failed to open sql connection (EOD)")
            Log.Write_Log("Message: " & ex.Message)
            Return lSuccess
        End Try
        ' A SqlException other than a duplicate key returns False without a log line. Any other
        ' exception closes the connection and is thrown on.
        Try
            Log.KeepAlive()
            cmdEODInsert.Parameters("@CUNIQUEID").Value = dr("cuniqueid")
            cmdEODInsert.Parameters("@TillIdx").Value = tillidx
            cmdEODInsert.Parameters("@dtDateTime").Value = dr("dtdatetime")
            cmdEODInsert.Parameters("@nBranch").Value = dr("nbranch")
            cmdEODInsert.Parameters("@nTerminal").Value = dr("nterminal")
            cmdEODInsert.Parameters("@cOperator").Value = dr("cOperator")
            cmdEODInsert.Parameters("@nEodref").Value = dr("nEodref")
            cmdEODInsert.Parameters("@nTender").Value = dr("nTender")
            cmdEODInsert.Parameters("@cTender").Value = dr("cTender")
            cmdEODInsert.Parameters("@nDeclared").Value = dr("nDeclared")
            cmdEODInsert.Parameters("@nExpected").Value = dr("nExpected")
            cmdEODInsert.Parameters("@lTotals").Value = dr("lTotals")
            cmdEODInsert.Parameters("@dtLastedit").Value = dr("dtlastedit")
            cmdEODInsert.Parameters("@cEodId").Value = dr("cEodId")
            cmdEODInsert.Parameters("@dDated").Value = dr("ddated")
            cmdEODInsert.ExecuteNonQuery()
            lSuccess = True
        Catch sex As SqlException
            Application.DoEvents()
            If sex.Number = 2627 OrElse sex.Number = 2601 Then
                ' It has already been sent
                lSuccess = True
            End If
        Catch ex As Exception
            ' Closing here leaves the shared connection closed for the next call before the
            ' non-SQL error reaches the caller.
            m_Conn.Close()
            Throw
        End Try
        Try
            m_Conn.Close()
        Catch ex As Exception
            Log.Write_Log("Failed to close sql connection (EOD)")
            Log.Write_Log("Message: " & ex.Message)
            ' This returns False even when the insert succeeded; if the same EOD row is sent
            ' again, it lands in the duplicate-key branch and returns True.
            Return False
        End Try

        Return lSuccess

    End Function
    Public Function Import_TAT_Record(ByRef dr As OleDb.OleDbDataReader, ByVal tillidx As System.Guid) As Boolean
        Dim lSuccess As Boolean = False

        Try
            m_Conn.Open()
        Catch ex As Exception
            Log.Write_Log("Failed to open sql connection (TAT)")
            Log.Write_Log("Message: " & ex.Message)
            Return lSuccess
        End Try
        Try
            Log.KeepAlive()
            cmdOperatorTimeAndAttendance.Parameters("@CUNIQUEID").Value = dr("cuniqueid")
            cmdOperatorTimeAndAttendance.Parameters("@TillIdx").Value = tillidx
            cmdOperatorTimeAndAttendance.Parameters("@COPERATOR").Value = dr("COPERATOR")
            ' DDATE is passed twice: once as the start date, and once so that an end row without a
            ' real date can borrow it.
            Make_TAT_DateTime_Start(dr("DDATE"), dr("CSTART"))
            Make_TAT_DateTime_End(dr("DENDDATE"), dr("CEND"), dr("LCOMPLETE"), dr("DDATE"))
            cmdOperatorTimeAndAttendance.Parameters("@LCOMPLETE").Value = dr("LCOMPLETE")
            cmdOperatorTimeAndAttendance.Parameters("@LAUTOOFF").Value = dr("LAUTOOFF")
            cmdOperatorTimeAndAttendance.Parameters("@DTLASTEDIT").Value = dr("DTLASTEDIT")

            cmdOperatorTimeAndAttendance.ExecuteNonQuery()
            lSuccess = True
        Catch sex As SqlException
            ' Unlike the EOD import, every SqlException leaves lSuccess False, duplicate keys
            ' included, so a TAT row that already exists is reported as not imported.
            Application.DoEvents()
        Catch ex As Exception
            m_Conn.Close()
            Throw
        End Try
        Try
            m_Conn.Close()
        Catch ex As Exception
            Log.Write_Log("Failed to close sql connection (TAT)")
            Log.Write_Log("Message: " & ex.Message)
            Return False
        End Try

        Return lSuccess

    End Function
    Private Sub Make_TAT_DateTime_Start(ByVal dDate As Date, ByVal cTime As String)

        ' cTime is read by fixed positions as HH?MM?SS: for "07:45:09", Mid gives "07", "45" and
        ' "09", and Val turns them into 7, 45 and 9. Non-numeric text gives 0; an out-of-range
        ' hour, minute or second makes New Date throw, and Import_TAT_Record rethrows that after
        ' closing the connection.
        cmdOperatorTimeAndAttendance.Parameters("@DSTARTDATE").Value = New Date(dDate.Year, dDate.Month, dDate.Day, Val(Mid(cTime, 1, 2)), Val(Mid(cTime, 4, 2)), Val(Mid(cTime, 7, 2)))
    End Sub
    Private Sub Make_TAT_DateTime_End(ByVal dDate As Date, ByVal cTime As String, ByVal lComplete As Boolean, ByVal dStart As Date)

        ' Cleared first because the command is shared; without this, an incomplete shift would be
        ' stored with the previous row's end time.
        cmdOperatorTimeAndAttendance.Parameters("@DENDDATE").Value = DBNull.Value

        If Not lComplete Then Exit Sub
        If IsNothing(dDate) Or IsDBNull(dDate) Then Exit Sub
        If IsNothing(cTime) Or IsDBNull(cTime) Then Exit Sub


        ' An end date of 30 Dec 1899 carries no usable day, so the end time is joined to the start
        ' date instead: a start day D with CEND "22:10:00" gives D at 22:10:00.
        If dDate.Year = 1899 And dDate.Month = 12 And dDate.Day = 30 Then
            cmdOperatorTimeAndAttendance.Parameters("@DENDDATE").Value = New Date(dStart.Year, dStart.Month, dStart.Day, Val(Mid(cTime, 1, 2)), Val(Mid(cTime, 4, 2)), Val(Mid(cTime, 7, 2)))
        Else
            cmdOperatorTimeAndAttendance.Parameters("@DENDDATE").Value = New Date(dDate.Year, dDate.Month, dDate.Day, Val(Mid(cTime, 1, 2)), Val(Mid(cTime, 4, 2)), Val(Mid(cTime, 7, 2)))
        End If

    End Sub

    Public Function Get_Email_Id()

        ' Callers get this default, which includes the configured system ID, if the lookup fails;
        ' a successful lookup replaces it with till and branch text and drops the system ID.
        Dim sSiteId As String = "Site ID: " & m_Conn.Database & " System ID: " & cfgSettings.Read_Config_Value("Email/SystemID", "Unknkown")
        Dim daEmailInfo As New SqlCommand("SELECT 'Till: ' + TIll_ECR.Till_Code + ' - ' + TIll_ECR.Description + ' In Branch:' + Organisation_Branch.ID_Code + ' - ' + Organisation_Branch.Description as Branch FROM Till_ECR INNER JOIN Organisation_Location on Till_ECR.PrimaryLocationIdx = Organisation_Location.LocationIdx Inner Join Organisation_Branch ON Organisation_Branch.BranchIdx = Organisation_Location.BranchIdx WHERE TIllIdx=@TillIdx", m_Conn)
        daEmailInfo.Parameters.AddWithValue("@TillIdx", cfgSettings.Read_Config_Value("Touch/TillId", ""))
        Try
            m_Conn.Open()
        Catch ex As Exception
            Log.Write_Log("Failed to get Email ID")
            Log.Write_Log("Message: " & ex.Message)
            Return sSiteId
        End Try
        Try
            sSiteId = "Site ID: " + m_Conn.Database + " " + daEmailInfo.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to get email ID")
            Log.Write_Log("Message: " & ex.Message)
            m_Conn.Close()
            Return sSiteId
        End Try
        m_Conn.Close()
        Return sSiteId

    End Function
    Public Function Check_For_Failed_Sales_Records() As Boolean
        Dim dtFailedSales As New DataTable
        Try
            ' Any failure to build or run the query is logged and reported as False, the same as
            ' finding no rows; this includes empty command text when no TillLinks node exists.
            daFailedRecords.SelectCommand.CommandText = Failed_Tills()
            daFailedRecords.Fill(dtFailedSales)
        Catch ex As Exception
            Log.Write_Log("Failed to load Failed PLU data records")
            Log.Write_Log("Error: " & ex.Message)
            Return False
        End Try
        If dtFailedSales.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function Failed_Tills() As String
        If Not cfgSettings.Get_First_Node("TillLinks") Then Return ""

        Dim sTillIdx As String = ""

        ' Each child of TillLinks holds comma-separated text, and only entries with exactly three
        ' fields count; the third field is the till code. Entries "a,b,T1" and "c,d,T2" give
        ' 'T1','T2', with any single quote in a code doubled.
        For cc As Integer = 0 To cfgSettings.nodeConfig.ChildNodes.Count - 1
            Dim s As String() = Split(cfgSettings.nodeConfig.ChildNodes.Item(cc).InnerText, ",")
            If s.Length = 3 Then
                If sTillIdx > "" Then sTillIdx &= ","
                sTillIdx &= "'" & Replace(s(2), "'", "''") & "'"
            End If
        Next

        Return "SELECT * FROM Failed_Touch_Plu_Sales WHERE TIll_Code IN (" & sTillIdx & ")"

    End Function
    Public Function Distinct_Failed_Tills() As String
        If Not cfgSettings.Get_First_Node("TillLinks") Then Return ""

        Dim sTillIdx As String = ""

        For cc As Integer = 0 To cfgSettings.nodeConfig.ChildNodes.Count - 1
            Dim s As String() = Split(cfgSettings.nodeConfig.ChildNodes.Item(cc).InnerText, ",")
            If s.Length = 3 Then
                If sTillIdx > "" Then sTillIdx &= ","
                sTillIdx &= "'" & Replace(s(2), "'", "''") & "'"
            End If
        Next

        Return "SELECT Distinct [PLU], [Desc] FROM Failed_Touch_Plu_Sales WHERE TIll_Code IN (" & sTillIdx & ")"

    End Function
    Public Function Get_Distinct_Failed() As String
        ' The module-level dtFailed is replaced on every call and keeps the distinct rows after
        ' this returns.
        dtFailed = New DataTable
        Try
            daFailedRecords.SelectCommand.CommandText = Distinct_Failed_Tills()
            daFailedRecords.Fill(dtFailed)
        Catch ex As Exception
            Log.Write_Log("Failed to load Distinct Failed PLU data records")
            Log.Write_Log("Error: " & ex.Message)
            Return ""
        End Try

        Dim sMess As String = ""

        For Each dr As DataRow In dtFailed.Rows

            ' The length is checked before each append, so the text can end slightly past 99900
            ' characters; any remaining rows are dropped without notice.
            If Len(sMess) > 99900 Then
                Exit For
            End If

            sMess &= vbCrLf
            sMess += Encode_String(dr("PLU"), 14) + vbTab + dr("Desc")
        Next

        ' The header is added only when at least one row was listed; its barcode label is 14
        ' characters wide, matching the width passed to Encode_String.
        If sMess > "" Then sMess = "Barcode       " & vbTab & "Description" & sMess

        Return sMess

    End Function

    Public Function Get_Till_Info(ByVal tillidx As System.Guid) As String
        Dim dtTillRecord As New DataTable
        ' The adapter opens and closes m_Conn itself when it is closed, so this method does not
        ' follow the explicit Open and Close steps of the imports.
        Dim cmdTillInfo As New SqlDataAdapter("SELECT [Till_Code] FROM Till_Ecr where TillIdx='" & tillidx.ToString & "'", m_Conn)
        Dim sInfo As String = "Undefined"
        Try
            cmdTillInfo.Fill(dtTillRecord)
            ' Zero or several matching rows leave "Undefined", and any query error gives
            ' "Unavailable", so the caller always gets text back.
            If dtTillRecord.Rows.Count = 1 Then
                sInfo = dtTillRecord.Rows(0)(0)
            End If
        Catch ex As Exception
            sInfo = "Unavailable"
        End Try
        Get_Till_Info = sInfo
    End Function

End Module
