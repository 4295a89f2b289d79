' Works through the sync jobs queued as rows of the CES_SYNC table in m_ds and sends each kind of
' data to the POS by job type. Process_Jobs walks the rows in table order and matches the
' upper-cased Job_Type against a fixed list of names. It hands the work to the matching
' Process_*_Job function, passing the row's Till_Id for the till-specific types. A True result
' logs success and calls Purge_Job with the row's Job_Id; a False result only logs the failure.
' The table must already be filled in m_ds before the call, and the keep-alive started at the top
' is pinged once per row.
Partial Module Beltarix
#Region "Jobs Processing"
    ''' <summary>
    ''' Reads only Job_Type, Job_Date, Job_Id and Till_Id from each row. Nothing here catches
    ''' exceptions, so an error thrown by a Process_*_Job call, Purge_Job, Format or a missing
    ''' column leaves the routine at once and skips every row after the one being handled.
    ''' </summary>
    Sub Process_Jobs()
        Log.Start_KeepAlive()
        ' A 1-based position used only in log text. It is raised for every row, including rows
        ' whose type matches no case, so the numbers follow row position rather than the count of
        ' handled jobs: with three rows where the second has an unknown type, the log shows Job 1
        ' and Job 3 only.
        Dim iJobNo As Integer = 1

        ' The count is taken once, before the loop. An empty table logs "Processing (0) waiting
        ' jobs" and then does nothing more.
        Log.Write_Log("Processing (" & m_ds.Tables("CES_SYNC").Rows.Count.ToString() & ") waiting jobs")
        For Each dr As DataRow In m_ds.Tables("CES_SYNC").Rows
            ' Pinged before the dispatch, so it runs for every row, including rows that match no
            ' case and rows whose export later fails.
            Log.KeepAlive()
            ' ToUpper makes the match case-insensitive, so "tax", "Tax" and "TAX" all reach the
            ' TAX case. There is no Case Else, so a type not listed below is passed over silently:
            ' no log line, no Purge_Job call, and only the job number moves on.
            Select Case dr.Item("Job_Type").ToString.ToUpper
                ' Every case follows the same shape. It logs the job number with Job_Date split
                ' into a "yyyy-MM-dd" date and a 24-hour "HH:mm" time, so a job created at 2:30 PM
                ' reads "at 14:30". It then calls the handler and purges the job only when the
                ' handler returns True.
                Case "TAX"
                    'Export Tax Codes to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Tax created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Tax_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Tax completed successfully")
                        ' Purge_Job gets the raw Job_Id value from the row, and only after the
                        ' handler reports success.
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        ' On failure Purge_Job is not called for this job, and the loop carries on
                        ' with the next row rather than stopping.
                        Log.Write_Log("Job " & iJobNo.ToString & " send Tax failed")
                    End If

                Case "SUPPLIER"
                    'Export Suppliers to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Supplier created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Supplier_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Supplier completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Supplier failed")
                    End If

                Case "DEPARTMENT"
                    'Export Dept to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Department created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Department_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Department completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Department failed")
                    End If

                Case "GROUP"
                    'Export Groups to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Group created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Group_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Group completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Group failed")
                    End If

                Case "PLU"
                    'Export PLU Codes to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send PLU created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' PLU is one of the types whose handler receives the row's Till_Id. The others
                    ' are UPDATE, SCREEN, OPERATOR, MIXMATCH, LOCATION, RECEIPT, CHALKBOARD and
                    ' CHARGESHEET. The remaining handlers take no argument from the row.
                    If Process_Plu_Job(dr.Item("Till_Id")) Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send PLU completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send PLU failed")
                    End If

                Case "UPDATE"
                    'Export updates to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Updates created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' Uses the same Till_Id pass-through as PLU; the value goes on exactly as read
                    ' from the row.
                    If Process_Update_Job(dr.Item("Till_Id")) Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Updates completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Updates failed")
                    End If

                Case "QUESTION"
                    'Export questions to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Questions created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Question_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Questions completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Questions failed")
                    End If

                Case "CONDIMENT"
                    'Export Condiments to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Condiments created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Condiment_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Condiments completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Condiments failed")
                    End If

                Case "SALESUNIT"
                    'Export Sales Units to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Sales Units created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Unit_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Sales Units completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Sales Units failed")
                    End If

                Case "PRICESHIFT"
                    'Export Shifts to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Price Shifts created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Shift_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Price Shifts completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Price Shifts failed")
                    End If

                Case "SCREEN"
                    'Export Screens to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Screens created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' Screens are sent per till, so Till_Id from the row is handed to the handler
                    ' unchanged.
                    If Process_Screen_Job(dr.Item("Till_Id")) Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Screens completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Screens failed")
                    End If

                Case "OPENPRICE"
                    'Export Open Price Barcodes to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Open Price Barcodes created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_OpenPrice_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Open Price Barcode completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Open Price Barcode failed")
                    End If

                ' Operators are sent with the row's Till_Id and follow the usual success-purges,
                ' failure-keeps pattern.
                Case "OPERATOR"
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Operators created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Operator_Job(dr.Item("Till_Id")) Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Operators completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Operators failed")
                    End If

                ' Mix and Match jobs are also till-specific and receive the row's Till_Id.
                Case "MIXMATCH"
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Mix and Match created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_MixMatch_Job(dr.Item("Till_Id")) Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Mix and Match completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Mix and Match failed")
                    End If

                Case "CUSTOMER"
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Customer created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' The setting is read again for every customer row. Only a value equal to 1
                    ' runs the export. Any other value takes the "not actioned" branch below,
                    ' which still purges the job.
                    If GlobalData.cfgSettings.Read_Config_Value("Customers/Enabled", 0) = 1 Then
                        If Process_Customer_Job() Then
                            Log.Write_Log("Job " & iJobNo.ToString & " send Customer completed successfully")
                            Purge_Job(dr.Item("Job_Id"))
                        Else
                            Log.Write_Log("Job " & iJobNo.ToString & " send Customer failed")
                        End If
                    Else
                        ' With customers turned off, the job is logged as not actioned instead of
                        ' failed.
                        Log.Write_Log("Job " & iJobNo.ToString & " send Customer not actioned")
                        ' Purging here means a customer job queued while the setting is off is
                        ' removed without being sent. It will not be picked up if the setting is
                        ' turned on later.
                        Purge_Job(dr.Item("Job_Id"))
                    End If


                ' Both spellings of the type reach the same handler. After ToUpper, "CustomerGrp"
                ' and "customergroup" both land here.
                Case "CUSTOMERGRP", "CUSTOMERGROUP"
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Customer Group created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' Uses the same "Customers/Enabled" gate as CUSTOMER. Groups are exported only
                    ' when the value equals 1, and are purged unsent otherwise.
                    If GlobalData.cfgSettings.Read_Config_Value("Customers/Enabled", 0) = 1 Then
                        If Process_CustomerGroup_Job() Then
                            Log.Write_Log("Job " & iJobNo.ToString & " send Customer Group completed successfully")
                            Purge_Job(dr.Item("Job_Id"))
                        Else
                            Log.Write_Log("Job " & iJobNo.ToString & " send Customer Group failed")
                        End If
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Customer Group not actioned")
                        Purge_Job(dr.Item("Job_Id"))
                    End If


                Case "LOCATION"
                    'Export Location to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Location created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' Location data is till-specific and receives the row's Till_Id.
                    If Process_Location_Job(dr.Item("Till_Id")) Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Location completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Location failed")
                    End If

                Case "REASON"
                    'Export reason code to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Reason created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Reason_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Reason completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Reason failed")
                    End If

                Case "CURRENCY"
                    'Export Exchange Rate
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Exchange Rate created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' The job type is CURRENCY, but the log text calls it Exchange Rate. Search
                    ' for both names when tracing this job.
                    If Process_Currency_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Exchange Rate completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Exchange Rate failed")
                    End If

                Case "COMMISSION"
                    'Export Commission to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Commission created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Commission_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Commission completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Commission failed")
                    End If

                Case "LOYALTY"
                    'Export Loyalty to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Loyalty created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Loyalty_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Loyalty completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Loyalty failed")
                    End If

                Case "DISPLAY"
                    'Export Messages to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Customer Display created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Display_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Customer Display completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Customer Display failed")
                    End If

                Case "RECEIPT"
                    'Export Receipt Control to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Receipt Settings created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' Receipt settings are passed the row's Till_Id like the other till-specific
                    ' types.
                    If Process_Receipt_Job(dr.Item("Till_Id")) Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Receipt Settings completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Receipt Settings failed")
                    End If


                Case "TENDER"
                    'Export Tenders to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Tenders created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Tender_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Tenders completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Tenders failed")
                    End If

                Case "HOTCODE"
                    'Export Hotcodes to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Hotcodes created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Hotcode_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Hotcodes completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Hotcodes failed")
                    End If

                Case "CHALKBOARD"
                    'Export Chalkboard to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Chalkboard created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' Chalkboard jobs receive the row's Till_Id and purge only on a True result.
                    If Process_Chalkboard_Job(dr.Item("Till_Id")) Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Chalkboard completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Chalkboard failed")
                    End If

                Case "POSTSALE"
                    'Export Post Sale Options to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Post Sale created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_Postsale_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Post Sale completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Post Sale failed")
                    End If

                Case "CHARGESHEET"
                    'Export Charge Sheet Options to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Charge Sheets created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' Charge Sheet jobs receive the row's Till_Id; a False result keeps the job
                    ' out of Purge_Job.
                    If Process_ChargeSheet_Job(dr.Item("Till_Id")) Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Charge Sheets completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Charge Sheets failed")
                    End If


                Case "ENQUIRYDISPLAY"
                    'Export Enquiry Display to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Enquiry Display created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    If Process_EnquiryDisplay_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Enquiry Display completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Enquiry Display failed")
                    End If

                Case "STOCKLEVELS"
                    'Update Stocks for all stores
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " update stock levels created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' This is the only case with a follow-up step after the handler succeeds. A
                    ' failed stock export skips the reindex and leaves the job unpurged.
                    If Process_All_Stocks_Job() Then
                        ' The colon joins StockLevelReindex and Remove_Lockdown into the
                        ' single-line If, so both run only when Set_Lockdown returns True. If the
                        ' lockdown is not granted, neither the reindex nor the release happens,
                        ' yet the success log and the purge below still follow.
                        If Touch.Set_Lockdown() Then Touch.StockLevelReindex() : Touch.Remove_Lockdown()
                        Log.Write_Log("Job " & iJobNo.ToString & " update Stock Levels completed successfully")
                        ' The stock job is purged whenever Process_All_Stocks_Job returned True,
                        ' whether or not the reindex ran.
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " update Stock Levels failed")
                    End If

                Case "MENU"
                    'Export Menus to POS
                    Log.Write_Log("Processing Job " & iJobNo.ToString & " send Menus created on " & Format(dr.Item("Job_Date"), "yyyy-MM-dd") & " at " & Format(dr.Item("Job_Date"), "HH:mm"))
                    ' Menus take no Till_Id and follow the common pattern; it is the last
                    ' recognised type before the select ends.
                    If Process_Menu_Job() Then
                        Log.Write_Log("Job " & iJobNo.ToString & " send Menus completed successfully")
                        Purge_Job(dr.Item("Job_Id"))
                    Else
                        Log.Write_Log("Job " & iJobNo.ToString & " send Menus failed")
                    End If

            End Select

            ' Raised after the Select, so it counts every row, matched or not, and keeps log
            ' numbers in step with row order.
            iJobNo += 1
        Next

    End Sub
#End Region
End Module
