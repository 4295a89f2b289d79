' Writes rows received from the web service into local tables, one DataRow per call, for
' department buttons, charge buttons, screen titles and open-price prefixes. Most routines share
' one shape: a find command returns a match count, then a prebuilt update or insert command is
' filled by parameter name from the row and executed. Only the write is retried, up to 20 attempts
' with Application.DoEvents between them. The find, update and insert commands are module-level
' objects whose parameters are overwritten per row, so calls that use the same commands must not
' overlap. Each routine returns True on success and False after logging a failure with the
' caller's row number.
Imports System.Data.OleDb

Partial Module Touch

    '*******************************************************************************************************
    '* routine to process a DepartmentButton record handed to us by the web service
    '*******************************************************************************************************

    Public Function Process_DepartmentButton_Record(ByVal dr As DataRow, rownum As Integer) As Boolean
        ' The find is keyed on nbuttonno alone. Its scalar result is treated as a match count: any
        ' positive value routes to the update branch, and zero routes to the insert.
        cmdDeptButtonFind.Parameters("nbuttonno").Value = dr("nbuttonno")
        Dim cnt As Integer
        Dim retries As Integer = 20
        Try
            ' The scalar is converted implicitly to Integer, so a non-numeric result throws and is
            ' handled here like a query failure. Unlike the writes below, the find is not retried,
            ' so one failure rejects the row at once.
            cnt = cmdDeptButtonFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Process_DepartmentButton_Record = False
            Exit Function
        End Try
        ' cnt is fixed before the loop, so every retry repeats the same branch. A failed insert is
        ' attempted again as an insert, not re-checked against the table.
        Do
            If cnt > 0 Then
                Try
                    ' Only cuniqueid is case-normalised; every other column is copied unchanged.
                    ' dr must carry all sixteen columns, because a missing column makes the
                    ' indexer throw inside the Try and counts as a failed write, burning through
                    ' all 20 attempts before returning False.
                    cmdDeptButtonUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdDeptButtonUpdate.Parameters("caction").Value = dr("caction")
                    cmdDeptButtonUpdate.Parameters("forecolour").Value = dr("forecolour")
                    cmdDeptButtonUpdate.Parameters("backcolour").Value = dr("backcolour")
                    cmdDeptButtonUpdate.Parameters("ccaption").Value = dr("ccaption")
                    cmdDeptButtonUpdate.Parameters("cfont").Value = dr("cfont")
                    cmdDeptButtonUpdate.Parameters("nfontsize").Value = dr("nfontsize")
                    cmdDeptButtonUpdate.Parameters("lbold").Value = dr("lbold")
                    cmdDeptButtonUpdate.Parameters("litalic").Value = dr("litalic")
                    cmdDeptButtonUpdate.Parameters("lvisible").Value = dr("lvisible")
                    cmdDeptButtonUpdate.Parameters("cphoto").Value = dr("cphoto")
                    cmdDeptButtonUpdate.Parameters("cpassword").Value = dr("cpassword")
                    cmdDeptButtonUpdate.Parameters("dupdated").Value = dr("dupdated")
                    cmdDeptButtonUpdate.Parameters("nwidth").Value = dr("nwidth")
                    cmdDeptButtonUpdate.Parameters("ctheme").Value = dr("ctheme")
                    cmdDeptButtonUpdate.Parameters("nbuttonno").Value = dr("nbuttonno")
                    ' ExecuteScalar is used for a statement with no result set. Its return value
                    ' is discarded, and no affected-row count is checked.
                    cmdDeptButtonUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' DoEvents lets the UI process pending messages between attempts. There is no
                    ' delay, so the attempts run back to back.
                    Application.DoEvents()
                    retries -= 1
                    ' retries starts at 20 and is decremented before the test, so the first
                    ' failure leaves 19 and loops again. The 20th consecutive failure reaches 0
                    ' and falls through to logging, giving 20 attempts in total.
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Process_DepartmentButton_Record = False
                    Exit Function
                End Try
            Else
                Try
                    ' The insert fills the same sixteen columns as the update, including nbuttonno
                    ' from the row, so the key comes from the sender rather than being generated
                    ' here.
                    cmdDeptButtonInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdDeptButtonInsert.Parameters("caction").Value = dr("caction")
                    cmdDeptButtonInsert.Parameters("forecolour").Value = dr("forecolour")
                    cmdDeptButtonInsert.Parameters("backcolour").Value = dr("backcolour")
                    cmdDeptButtonInsert.Parameters("ccaption").Value = dr("ccaption")
                    cmdDeptButtonInsert.Parameters("cfont").Value = dr("cfont")
                    cmdDeptButtonInsert.Parameters("nfontsize").Value = dr("nfontsize")
                    cmdDeptButtonInsert.Parameters("lbold").Value = dr("lbold")
                    cmdDeptButtonInsert.Parameters("litalic").Value = dr("litalic")
                    cmdDeptButtonInsert.Parameters("lvisible").Value = dr("lvisible")
                    cmdDeptButtonInsert.Parameters("cphoto").Value = dr("cphoto")
                    cmdDeptButtonInsert.Parameters("cpassword").Value = dr("cpassword")
                    cmdDeptButtonInsert.Parameters("dupdated").Value = dr("dupdated")
                    cmdDeptButtonInsert.Parameters("nwidth").Value = dr("nwidth")
                    cmdDeptButtonInsert.Parameters("ctheme").Value = dr("ctheme")
                    cmdDeptButtonInsert.Parameters("nbuttonno").Value = dr("nbuttonno")
                    cmdDeptButtonInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Process_DepartmentButton_Record = False
                    Exit Function
                End Try
            End If
            ' Reached only after a write succeeds; leaves the retry loop.
            Exit Do
        Loop
        Return True
    End Function


    '*******************************************************************************************************
    '* routine to process a Charge record handed to us by the web service
    '*******************************************************************************************************
    ''' <summary>
    ''' Same upsert and retry rules as the department buttons, keyed on nbuttonno, with the same
    ''' columns expected in dr.
    ''' </summary>
    Public Function Process_Sheet_Record(ByVal dr As DataRow, rownum As Integer) As Boolean
        ' The charge commands reuse the department-button parameter names, so their SQL must
        ' declare the same sixteen parameters plus the nbuttonno key.
        cmdChargeFind.Parameters("nbuttonno").Value = dr("nbuttonno")
        Dim cnt As Integer
        Dim retries As Integer = 20
        Try
            ' A find failure returns False immediately without retrying, just as for department
            ' buttons.
            cnt = cmdChargeFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Process_Sheet_Record = False
            Exit Function
        End Try
        Do
            If cnt > 0 Then
                Try
                    cmdChargeUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdChargeUpdate.Parameters("caction").Value = dr("caction")
                    cmdChargeUpdate.Parameters("forecolour").Value = dr("forecolour")
                    cmdChargeUpdate.Parameters("backcolour").Value = dr("backcolour")
                    cmdChargeUpdate.Parameters("ccaption").Value = dr("ccaption")
                    cmdChargeUpdate.Parameters("cfont").Value = dr("cfont")
                    cmdChargeUpdate.Parameters("nfontsize").Value = dr("nfontsize")
                    cmdChargeUpdate.Parameters("lbold").Value = dr("lbold")
                    cmdChargeUpdate.Parameters("litalic").Value = dr("litalic")
                    cmdChargeUpdate.Parameters("lvisible").Value = dr("lvisible")
                    cmdChargeUpdate.Parameters("cphoto").Value = dr("cphoto")
                    cmdChargeUpdate.Parameters("cpassword").Value = dr("cpassword")
                    cmdChargeUpdate.Parameters("dupdated").Value = dr("dupdated")
                    cmdChargeUpdate.Parameters("nwidth").Value = dr("nwidth")
                    cmdChargeUpdate.Parameters("ctheme").Value = dr("ctheme")
                    cmdChargeUpdate.Parameters("nbuttonno").Value = dr("nbuttonno")
                    cmdChargeUpdate.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    ' The attempt budget is shared by the whole loop, but since cnt never changes,
                    ' all 20 attempts go to this update.
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Process_Sheet_Record = False
                    Exit Function
                End Try
            Else
                Try
                    cmdChargeInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdChargeInsert.Parameters("caction").Value = dr("caction")
                    cmdChargeInsert.Parameters("forecolour").Value = dr("forecolour")
                    cmdChargeInsert.Parameters("backcolour").Value = dr("backcolour")
                    cmdChargeInsert.Parameters("ccaption").Value = dr("ccaption")
                    cmdChargeInsert.Parameters("cfont").Value = dr("cfont")
                    cmdChargeInsert.Parameters("nfontsize").Value = dr("nfontsize")
                    cmdChargeInsert.Parameters("lbold").Value = dr("lbold")
                    cmdChargeInsert.Parameters("litalic").Value = dr("litalic")
                    cmdChargeInsert.Parameters("lvisible").Value = dr("lvisible")
                    cmdChargeInsert.Parameters("cphoto").Value = dr("cphoto")
                    cmdChargeInsert.Parameters("cpassword").Value = dr("cpassword")
                    cmdChargeInsert.Parameters("dupdated").Value = dr("dupdated")
                    cmdChargeInsert.Parameters("nwidth").Value = dr("nwidth")
                    cmdChargeInsert.Parameters("ctheme").Value = dr("ctheme")
                    cmdChargeInsert.Parameters("nbuttonno").Value = dr("nbuttonno")
                    ' The return value is ignored. Success means only that no exception was
                    ' raised.
                    cmdChargeInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Process_Sheet_Record = False
                    Exit Function
                End Try
            End If
            Exit Do
        Loop
        Return True
    End Function


    '*******************************************************************************************************
    '* routine to process a screen title record handed to us by the web service
    '*******************************************************************************************************
    Private cmdTitleUpdate As OleDbCommand
    Public Function Process_Title_Records(ByVal dr As DataRow, rownum As Integer) As Boolean
        ' Unlike the other routines there is no find step; the row is always written as an update.
        Dim retries As Integer = 20
        Do
            Try
                ' A new command is built on every attempt and stored in the module field,
                ' replacing the previous one. LACTIVE is spliced into the SQL text as the literal
                ' 1 or 0 rather than passed as a parameter, so only the other three values are
                ' bound.
                cmdTitleUpdate = New OleDbCommand("UPDATE `Screen_Titles` SET `TITLE`=?, " &
                                                    "`NNOBUTTONS`=?, " &
                                                    "`LACTIVE`=" & IIf(dr("LACTIVE") = True, "1", "0") & " " &
                                                    " WHERE RECNO()=?", m_conn)
                ' OleDb binds ? placeholders by position, not by name. These three AddWithValue
                ' calls must stay in the order title, nnobuttons, recno to match the SQL.
                cmdTitleUpdate.Parameters.AddWithValue("title", dr("TITLE").ToString)
                cmdTitleUpdate.Parameters.AddWithValue("nnobuttons", dr("NNOBUTTONS"))
                ' Pages are zero-based in the row, but RECNO() counts records from one. PAGENO 0
                ' targets record 1, and PAGENO 3 targets record 4. The match is by physical record
                ' position, so the table's record order must line up with page numbers.
                cmdTitleUpdate.Parameters.AddWithValue("recno", dr("PAGENO") + 1)
                ' No affected-row count is checked. An update that matches no record still returns
                ' True, and there is no insert path to create the missing title.
                cmdTitleUpdate.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                retries -= 1
                If retries > 0 Then Continue Do
                Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                Process_Title_Records = False
                Exit Function
            End Try
            Exit Do
        Loop
        Return True
    End Function
    Public Function Process_Title_Records_Old(ByVal dr As DataRow, rownum As Integer) As Boolean
        ' The screen number is derived as PageNo plus one, so PageNo 2 looks up Nscreenno 3. The
        ' same derived value keys both the update and the insert below.
        cmdTitleFindNew.Parameters("Nscreenno").Value = dr("PageNo") + 1
        Dim cnt As Integer
        Dim retries As Integer = 20
        Try
            ' The find runs once, outside the retry loop, and a failure rejects the row without a
            ' retry.
            cnt = cmdTitleFindNew.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Process_Title_Records_Old = False
            Exit Function
        End Try
        Do
            If cnt > 0 Then
                Try
                    cmdTitleUpdateNew.Parameters("title").Value = dr("title")
                    cmdTitleUpdateNew.Parameters("nnobuttons").Value = dr("nnobuttons")
                    ' lactive is bound as a parameter value here, unlike the literal spliced into
                    ' the SQL by Process_Title_Records.
                    cmdTitleUpdateNew.Parameters("lactive").Value = dr("lactive")
                    cmdTitleUpdateNew.Parameters("Nscreenno").Value = dr("PageNo") + 1
                    cmdTitleUpdateNew.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Process_Title_Records_Old = False
                    Exit Function
                End Try
            Else
                Try
                    cmdTitleInsertNew.Parameters("title").Value = dr("title")
                    cmdTitleInsertNew.Parameters("nnobuttons").Value = dr("nnobuttons")
                    cmdTitleInsertNew.Parameters("lactive").Value = dr("lactive")
                    cmdTitleInsertNew.Parameters("Nscreenno").Value = dr("PageNo") + 1
                    ' A new unique id is generated inside the Try on each insert attempt. A
                    ' retried insert therefore carries a different id from the attempt that
                    ' failed.
                    cmdTitleInsertNew.Parameters("Cuniqueid").Value = Create_Foxpro_Guid()
                    cmdTitleInsertNew.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Process_Title_Records_Old = False
                    Exit Function
                End Try
            End If
            Exit Do
        Loop
        Return True
    End Function

    '*******************************************************************************************************
    '* routine to process an openprice record handed to us by the web service
    '*******************************************************************************************************
    ''' <summary>
    ''' Open-price rows are matched on cuniqueid rather than a button number.
    ''' </summary>
    Public Function Process_OpenPrice_Record(ByVal dr As DataRow, rownum As Integer) As Boolean
        ' The lookup key is upper-cased, and the same upper-cased value is written on update and
        ' insert. Incoming ids that differ only in letter case therefore resolve to the same
        ' record.
        cmdOpenPriceFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        Dim cnt As Integer
        Dim retries As Integer = 20
        Try
            cnt = cmdOpenPriceFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Process_OpenPrice_Record = False
            Exit Function
        End Try
        Do
            If cnt > 0 Then
                Try
                    ' prefix is passed through Encode_String with the argument 6 before storage,
                    ' while pri_len is copied unchanged from the row.
                    cmdOpenPriceUpdate.Parameters("prefix").Value = Encode_String(dr("prefix"), 6)
                    cmdOpenPriceUpdate.Parameters("pri_len").Value = dr("pri_len")
                    cmdOpenPriceUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    ' dlastedit is stamped with the local clock at write time rather than taken
                    ' from the row. Because it is assigned inside the Try, each retry takes a
                    ' fresh timestamp.
                    cmdOpenPriceUpdate.Parameters("dlastedit").Value = Date.Now
                    cmdOpenPriceUpdate.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Process_OpenPrice_Record = False
                    Exit Function
                End Try
            Else
                Try
                    ' The insert applies the same prefix encoding and timestamping as the update,
                    ' so both paths store the same column values for a given row.
                    cmdOpenPriceInsert.Parameters("prefix").Value = Encode_String(dr("prefix"), 6)
                    cmdOpenPriceInsert.Parameters("pri_len").Value = dr("pri_len")
                    cmdOpenPriceInsert.Parameters("dlastedit").Value = Date.Now
                    cmdOpenPriceInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdOpenPriceInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retries -= 1
                    ' After 20 failed inserts the row is logged and rejected. Earlier rows already
                    ' written by the caller stay in place, since nothing here rolls them back.
                    If retries > 0 Then Continue Do
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Process_OpenPrice_Record = False
                    Exit Function
                End Try
            End If
            Exit Do
        Loop
        Return True
    End Function

End Module
