' Works through the queued delete jobs in the CES_DELETE table of m_ds. Each job goes to a delete
' routine chosen by its type, and on success its queue entry is purged from the database; the file
' also writes rejected sales lines to a failed-PLU store and can purge job records. Every database
' call follows one pattern: fill a prepared command's parameters, open the shared m_Conn, run
' ExecuteScalar, then close m_Conn, logging and returning a failure value if the open or the
' execute throws. The three commands and m_Conn are not created here, so they must already exist
' with the named parameters used below. Because each routine closes m_Conn on every path after a
' successful open, the connection is left closed between calls.
Imports System.Data.SqlClient

Partial Module Beltarix

    Private cmdJobPurge As SqlCommand
    Private cmdDeletePurge As SqlCommand
    Private cmdFailedPlu As SqlCommand

    ''' <summary>
    ''' Set to True by Post_To_Failed and never cleared in this module. Once any sale has been
    ''' routed to the failed store, it stays True whether or not that write succeeded.
    ''' </summary>
    Public bHasFailed As Boolean

    ''' <summary>
    ''' Records one sale line that could not be posted normally, with the error text passed in
    ''' Message. Returns 0 when the row is written, or -1 when opening the connection or running the
    ''' insert throws; the failure is logged with till, date, PLU, quantity, value and description.
    ''' </summary>
    Function Post_To_Failed(ByVal TillCode As String, ByVal SalesDate As DateTime, ByVal Plu As String, ByVal Qty As Decimal, ByVal Value As Decimal, ByVal Desc As String, ByVal VatCode As String, ByVal RefundReason As Integer, ByVal DiscountAmount As Decimal, ByVal DiscountReason As Integer, ByVal MixAmount As Decimal, ByVal MixMatch As Integer, ByVal SerialNumber As String, ByVal CMIXMATCHID As String, ByVal FreeText3 As String, ByVal OperatorID As String, ByVal RecordKey As String, ByVal TransactionNumber As String, ByVal VoidReason As Integer, ByVal Message As String) As Integer

        ' Set before any parameter work, so the flag is True even when the insert later fails or
        ' an exception escapes to the caller.
        bHasFailed = True

        ' assign the values to the command parameters
        cmdFailedPlu.Parameters("@TillCode").Value = New Guid(TillCode)
        cmdFailedPlu.Parameters("@Plu").Value = Plu
        cmdFailedPlu.Parameters("@SalesDate").Value = SalesDate
        cmdFailedPlu.Parameters("@Qty").Value = Qty
        cmdFailedPlu.Parameters("@Val").Value = Value
        ' Desc goes through Encode_String with 50 before reaching the command, while the failure
        ' log lines below call it with 20.
        cmdFailedPlu.Parameters("@Desc").Value = Encode_String(Desc, 50)
        cmdFailedPlu.Parameters("@VatCode").Value = VatCode
        cmdFailedPlu.Parameters("@RefundReason").Value = RefundReason
        cmdFailedPlu.Parameters("@DiscountAmount").Value = DiscountAmount
        cmdFailedPlu.Parameters("@DiscountReason").Value = DiscountReason
        cmdFailedPlu.Parameters("@MixAmount").Value = MixAmount
        cmdFailedPlu.Parameters("@MixMatch").Value = MixMatch
        cmdFailedPlu.Parameters("@SerialNumber").Value = SerialNumber
        cmdFailedPlu.Parameters("@CMIXMATCHID").Value = CMIXMATCHID
        cmdFailedPlu.Parameters("@FREETEXT3").Value = FreeText3
        cmdFailedPlu.Parameters("@OPERATORID").Value = OperatorID
        cmdFailedPlu.Parameters("@RecordKey").Value = RecordKey
        cmdFailedPlu.Parameters("@TransactionNumber").Value = TransactionNumber
        cmdFailedPlu.Parameters("@VoidReason").Value = VoidReason
        cmdFailedPlu.Parameters("@ErrorMessage").Value = Message

        ' Only the open and the execute are guarded. The Guid conversion of TillCode and the
        ' parameter assignments above run outside any Try, so TillCode text that is not a Guid
        ' raises to the caller instead of returning -1.
        Try
            m_Conn.Open()
        Catch ex As Exception
            ' failed to open the SQL database
            Log.Write_Log("Failed to insert FAILED PLU sales record (" + TillCode + "),(" + Format(SalesDate, "yyyy-MM-dd HH-mm-ss") + "),(" + Plu + "),(" + Qty.ToString + "),(" + Value.ToString + "),(" + Encode_String(Desc, 20) + ")")
            ' No Close on this path, because the open itself did not succeed.
            Log.Write_Log("Message: " + ex.Message)
            Return -1
        End Try

        Try
            ' The scalar result is discarded; only whether the insert throws decides the return
            ' value.
            cmdFailedPlu.ExecuteScalar()

        Catch ex As Exception
            ' The time part is logged with hyphens, so a sale at 14:07:09 appears as 14-07-09 in
            ' this line.
            Log.Write_Log("Failed to insert FAILED PLU sales record (" + TillCode + "),(" + Format(SalesDate, "yyyy-MM-dd HH-mm-ss") + "),(" + Plu + "),(" + Qty.ToString + "),(" + Value.ToString + "),(" + Encode_String(Desc, 20) + ")")
            Log.Write_Log("Message: " + ex.Message)
            ' Closed before returning so the shared connection is not left open for the next
            ' routine that calls Open.
            m_Conn.Close()
            Return -1
        End Try

        m_Conn.Close()

        ' Reached only when both the open and the insert ran without throwing.
        Return 0

    End Function

    ' purge job record
    Private Function Purge_Job(ByVal JobIdx As Guid) As Boolean

        ' The command and m_Conn are module-level and shared, so each purge must finish before the
        ' next one overwrites @Idx and opens the connection again.
        cmdJobPurge.Parameters("@Idx").Value = JobIdx

        Try
            ' If the open fails, this logs the job id and returns False.
            m_Conn.Open()

        Catch ex As Exception
            ' failed to open the SQL database
            Log.Write_Log("Failed to purge Job (Job Id = " + JobIdx.ToString)
            Log.Write_Log("Message: " + ex.Message)
            Return False
        End Try

        Try

            cmdJobPurge.ExecuteScalar()

        Catch ex As Exception
            ' Unlike the open-failure path above, this log line carries the job id but not the
            ' exception message.
            Log.Write_Log("Failed to purge Job (Job Id = " + JobIdx.ToString)
            ' Closed on this path because the open above succeeded.
            m_Conn.Close()

            Return False
        End Try
        m_Conn.Close()

        ' True only when both the open and the purge command ran without throwing.
        Return True

    End Function


    ' process the waiting delete jobs
    Public Sub Process_Deletes()

        ' Started once before the loop; Log.KeepAlive is then called once per row below.
        Log.Start_KeepAlive()

        ' One-based position used only in log text. The third row logs as "Processing Delete 3
        ' ..." and "Job 3 ...".
        Dim Job_Index As Integer = 1

        ' The table must already be loaded into m_ds under the name CES_DELETE. Its row count is
        ' logged before any job runs.
        Log.Write_Log("Processing (" + m_ds.Tables("CES_DELETE").Rows.Count.ToString + ") waiting deletes")

        ' Purge_Delete works on the database, not on this DataTable. Purged rows therefore stay in
        ' m_ds, and the loop over Rows is not disturbed.
        For Each Job As DataRow In m_ds.Tables("CES_DELETE").Rows

            Log.KeepAlive()

            ' UCase makes the type match case-insensitive, so "plu" or "Plu" selects the PLU
            ' branch. A Job_Type matching no case falls through silently: nothing is logged, no
            ' delete runs and the entry is not purged, but Job_Index still advances.
            Select Case UCase(Job("Job_Type"))
                Case "OPERATOR"
                    ' Job_Date is formatted twice, once as the date and once as hours and minutes,
                    ' so it must hold a date value for this log line to build.
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Operator created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the operator delete
                    If Process_Operator_Delete(Job) = True Then
                        ' In every branch, Purge_Delete runs only after the delete returns True,
                        ' so a failed job stays queued. Job_Id must hold a Guid, since it is
                        ' converted to Purge_Delete's Guid parameter. The purge result is not
                        ' checked in any branch: a failed purge is only logged inside
                        ' Purge_Delete.
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Operator completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        ' A failed job is only logged and is not retried in this pass. Its queue
                        ' entry stays in the database for a later run.
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Operator failed")
                    End If

                Case "HOTCODE"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Hotcode created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the hotcode delete
                    If Process_Hotcode_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Hotcode completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Hotcode failed")
                    End If

                ' EXCHANGE jobs go to the currency delete routine. It is the one branch whose
                ' routine name differs from its Job_Type.
                Case "EXCHANGE"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Exchange created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the currency delete
                    If Process_Currency_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Exchange completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Exchange failed")
                    End If

                Case "COMMNAME"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Commname created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the commname delete
                    If Process_CommName_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Commname completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Commname failed")
                    End If

                Case "LOYALTY"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Loyalty created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the loyalty delete
                    If Process_Loyalty_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Loyalty completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Loyalty failed")
                    End If

                Case "LOCATION"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Location created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the location delete
                    If Process_Location_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Location completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Location failed")
                    End If

                Case "MIXMATCH"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " MixMatch created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the MixMatch delete
                    If Process_MixMatch_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete MixMatch completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete MixMatch failed")
                    End If

                ' CUSTOMER and CUSTOMERGROUP are separate cases. Select Case compares whole
                ' strings, so neither value matches the other's branch.
                Case "CUSTOMER"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Customer created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the customer delete
                    If Process_Customer_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Customer completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Customer failed")
                    End If

                Case "CUSTOMERGROUP"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Customer Group created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the customer group delete
                    If Process_CustomerGroup_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Customer Group completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Customer Group failed")
                    End If

                Case "CONDIMENT"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Condiment created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the condiment delete
                    If Process_Condiment_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Condiment completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Condiment failed")
                    End If

                ' SHIFT and VATSHIFT are likewise distinct values, routed to different delete
                ' routines.
                Case "SHIFT"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Shift created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the shift delete
                    If Process_Shift_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Shift completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Shift failed")
                    End If

                Case "QUESTION"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Question created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the question delete
                    If Process_Question_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Question completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Question failed")
                    End If

                Case "OPENPRICE"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " OpenPrice created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the openprice delete
                    If Process_OpenPrice_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete OpenPrice completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete OpenPrice failed")
                    End If

                Case "SUPPLIER"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Supplier created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the supplier delete
                    If Process_Supplier_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Supplier completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Supplier failed")
                    End If

                Case "TAX"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Tax created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the tax delete
                    If Process_Tax_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Tax completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Tax failed")
                    End If

                Case "UNIT"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Unit created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the unit delete
                    If Process_Unit_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Unit completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Unit failed")
                    End If

                Case "DEPARTMENT"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Department created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the department delete
                    If Process_Department_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Department completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Department failed")
                    End If

                Case "GROUP"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " Group created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the group delete
                    If Process_Group_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Group completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete Group failed")
                    End If

                Case "PLU"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " PLU created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the PLU delete
                    If Process_PLU_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete PLU completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete PLU failed")
                    End If

                Case "VATSHIFT"
                    Log.Write_Log("Processing Delete " + Job_Index.ToString + " VAT Shift created on " + Format(Job("Job_Date"), "yyyy-MM-dd") + " at " + Format(Job("Job_Date"), "HH:mm"))

                    ' process the vs delete
                    If Process_VATShift_Delete(Job) = True Then
                        Log.Write_Log("Job " + Job_Index.ToString + " delete VAT Shift completed successfully")

                        ' Purge the record
                        Purge_Delete(Job("Job_Id"))

                    Else
                        Log.Write_Log("Job " + Job_Index.ToString + " delete VAT Shift failed")
                    End If

            End Select

            ' Incremented after the Select, so it counts every row, including rows with an
            ' unrecognised Job_Type.
            Job_Index = Job_Index + 1
        Next

    End Sub

    ' purge delete record
    Private Function Purge_Delete(ByVal JobIdx As Guid) As Boolean

        ' Same pattern as Purge_Job, but against cmdDeletePurge. Here @Idx receives the Job_Id of
        ' the CES_DELETE row that was just deleted successfully.
        cmdDeletePurge.Parameters("@Idx").Value = JobIdx

        Try
            ' If the open fails, this logs the job id and returns False. Process_Deletes does not
            ' read the return value.
            m_Conn.Open()

        Catch ex As Exception
            ' failed to open the SQL database
            Log.Write_Log("Failed to purge Delete (Job Id = " + JobIdx.ToString)
            Log.Write_Log("Message: " + ex.Message)
            Return False
        End Try

        Try

            cmdDeletePurge.ExecuteScalar()

        Catch ex As Exception
            ' As in Purge_Job, the execute-failure log names the job id but not the exception
            ' message.
            Log.Write_Log("Failed to purge Delete (Job Id = " + JobIdx.ToString)
            ' Closed on this path because the open above succeeded.
            m_Conn.Close()

            Return False
        End Try
        m_Conn.Close()

        ' Process_Deletes ignores this value, so a failed purge surfaces only through the log
        ' lines above.
        Return True

    End Function

End Module
