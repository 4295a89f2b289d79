' Writes incoming DataRows into local tables over OleDb. Loyalty rows are inserted or updated by
' their unique id, while customer display lines, receipt lines and tenders overwrite an existing
' row chosen by its record number. Each Process_ function takes one row plus a row number used
' only in log text, and returns True on success or False after logging the last error. Every write
' is retried up to 20 times, with UI messages pumped between attempts. The loyalty path reuses
' module commands whose parameters already exist; the other three build a fresh command against
' m_conn on each attempt.
Imports System.Data.OleDb

Partial Module Touch

    ''' <summary>
    ''' Each of these three fields holds the last command built by its matching Process_ function.
    ''' Every attempt disposes the previous command before creating a new one, so at most one of
    ''' each stays alive between calls.
    ''' </summary>
    Dim cmdDisplayUpdate As OleDbCommand
    Dim cmdReceiptUpdate As OleDbCommand
    Dim cmdTenderUpdate As OleDbCommand

    ''' <summary>
    ''' Looks up the row's CUNIQUEID and then runs either the update or the insert command with the
    ''' row's values. It returns False if the lookup fails once or the chosen write fails 20 times.
    ''' </summary>
    Function Process_Loyalty_Record(ByVal dr As Data.DataRow, ByVal rownum As Integer) As Boolean
        ' The lookup parameter is set once here, because the retry loops below repeat only the
        ' write and never the lookup.
        cmdLoyaltyFind.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")
        Dim myResult As Integer
        ' This is the retry budget. Only one branch runs, so the update and insert loops never
        ' share it.
        Dim count As Integer = 20
        Try
            ' The scalar is converted to Integer implicitly. A Nothing result becomes 0 and
            ' selects the insert branch. A failure here is not retried and returns False at once.
            myResult = cmdLoyaltyFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try
        If myResult > 0 Then
            While (True)
                Try
                    ' Values are assigned by name into the command's existing parameter
                    ' collection, so the order of these assignments does not matter. OleDb binds
                    ' by position in that collection, not by the order the values are set.
                    ' CUNIQUEID is set last here and first in the insert, and both work.
                    cmdLoyaltyUpdate.Parameters("CNAME").Value = dr("CName")
                    cmdLoyaltyUpdate.Parameters("LMonday").Value = dr("LMonday")
                    cmdLoyaltyUpdate.Parameters("LTuesday").Value = dr("LTuesday")
                    cmdLoyaltyUpdate.Parameters("LWednesday").Value = dr("LWednesday")
                    cmdLoyaltyUpdate.Parameters("LThursday").Value = dr("LThursday")
                    cmdLoyaltyUpdate.Parameters("LFriday").Value = dr("LFriday")
                    cmdLoyaltyUpdate.Parameters("LSaturday").Value = dr("LSaturday")
                    cmdLoyaltyUpdate.Parameters("LSunday").Value = dr("LSunday")
                    cmdLoyaltyUpdate.Parameters("CMostime").Value = dr("CMostime")
                    cmdLoyaltyUpdate.Parameters("CMoendtime").Value = dr("CMoendtime")
                    cmdLoyaltyUpdate.Parameters("CTustime").Value = dr("CTustime")
                    cmdLoyaltyUpdate.Parameters("CTuendtime").Value = dr("CTuendtime")
                    cmdLoyaltyUpdate.Parameters("CWestime").Value = dr("CWestime")
                    cmdLoyaltyUpdate.Parameters("CWeendtime").Value = dr("CWeendtime")
                    cmdLoyaltyUpdate.Parameters("CThstime").Value = dr("CThstime")
                    cmdLoyaltyUpdate.Parameters("CThendtime").Value = dr("CThendtime")
                    cmdLoyaltyUpdate.Parameters("CFrstime").Value = dr("CFrstime")
                    cmdLoyaltyUpdate.Parameters("CFrendtime").Value = dr("CFrendtime")
                    cmdLoyaltyUpdate.Parameters("CSastime").Value = dr("CSastime")
                    cmdLoyaltyUpdate.Parameters("CSaendtime").Value = dr("CSaendtime")
                    cmdLoyaltyUpdate.Parameters("CSustime").Value = dr("CSustime")
                    cmdLoyaltyUpdate.Parameters("CSuendtime").Value = dr("CSuendtime")
                    cmdLoyaltyUpdate.Parameters("MGroups").Value = dr("MGroups")
                    cmdLoyaltyUpdate.Parameters("NMultiply").Value = dr("NMultiply")
                    cmdLoyaltyUpdate.Parameters("LOnstop").Value = dr("LOnstop")
                    cmdLoyaltyUpdate.Parameters("NPriority").Value = dr("NPriority")
                    cmdLoyaltyUpdate.Parameters("NMinsalet").Value = dr("NMinsalet")
                    cmdLoyaltyUpdate.Parameters("MGrpDept").Value = dr("MGrpdept")
                    cmdLoyaltyUpdate.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")
                    ' ExecuteScalar runs the statement and its result is ignored, so success means
                    ' only that no exception was thrown.
                    cmdLoyaltyUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' DoEvents keeps the UI responsive, but there is no delay between attempts.
                    ' Trace: count is 19 after the first failure and 1 after the 19th, both of
                    ' which retry. The 20th failure brings it to 0, which logs and returns False,
                    ' so there are at most 20 attempts.
                    Application.DoEvents()
                    count -= 1
                    If count > 0 Then
                        Continue While
                    End If
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                ' This line is reached only when the Try block finishes without an exception,
                ' which ends the retry loop.
                Exit While
            End While
        Else
            While (True)
                Try
                    ' The insert carries the same columns as the update, plus CUNIQUEID as an
                    ' ordinary value, so the new row can be found by the next lookup.
                    cmdLoyaltyInsert.Parameters("CUNIQUEID").Value = dr("CUNIQUEID")
                    cmdLoyaltyInsert.Parameters("CNAME").Value = dr("CName")
                    cmdLoyaltyInsert.Parameters("LMonday").Value = dr("LMonday")
                    cmdLoyaltyInsert.Parameters("LTuesday").Value = dr("LTuesday")
                    cmdLoyaltyInsert.Parameters("LWednesday").Value = dr("LWednesday")
                    cmdLoyaltyInsert.Parameters("LThursday").Value = dr("LThursday")
                    cmdLoyaltyInsert.Parameters("LFriday").Value = dr("LFriday")
                    cmdLoyaltyInsert.Parameters("LSaturday").Value = dr("LSaturday")
                    cmdLoyaltyInsert.Parameters("LSunday").Value = dr("LSunday")
                    cmdLoyaltyInsert.Parameters("CMostime").Value = dr("CMostime")
                    cmdLoyaltyInsert.Parameters("CMoendtime").Value = dr("CMoendtime")
                    cmdLoyaltyInsert.Parameters("CTustime").Value = dr("CTustime")
                    cmdLoyaltyInsert.Parameters("CTuendtime").Value = dr("CTuendtime")
                    cmdLoyaltyInsert.Parameters("CWestime").Value = dr("CWestime")
                    cmdLoyaltyInsert.Parameters("CWeendtime").Value = dr("CWeendtime")
                    cmdLoyaltyInsert.Parameters("CThstime").Value = dr("CThstime")
                    cmdLoyaltyInsert.Parameters("CThendtime").Value = dr("CThendtime")
                    cmdLoyaltyInsert.Parameters("CFrstime").Value = dr("CFrstime")
                    cmdLoyaltyInsert.Parameters("CFrendtime").Value = dr("CFrendtime")
                    cmdLoyaltyInsert.Parameters("CSastime").Value = dr("CSastime")
                    cmdLoyaltyInsert.Parameters("CSaendtime").Value = dr("CSaendtime")
                    cmdLoyaltyInsert.Parameters("CSustime").Value = dr("CSustime")
                    cmdLoyaltyInsert.Parameters("CSuendtime").Value = dr("CSuendtime")
                    cmdLoyaltyInsert.Parameters("MGroups").Value = dr("MGroups")
                    cmdLoyaltyInsert.Parameters("NMultiply").Value = dr("NMultiply")
                    cmdLoyaltyInsert.Parameters("LOnstop").Value = dr("LOnstop")
                    cmdLoyaltyInsert.Parameters("NPriority").Value = dr("NPriority")
                    cmdLoyaltyInsert.Parameters("NMinsalet").Value = dr("NMinsalet")
                    cmdLoyaltyInsert.Parameters("MGrpDept").Value = dr("MGrpdept")
                    cmdLoyaltyInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    count -= 1
                    If count > 0 Then
                        Continue While
                    End If
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
                Exit While
            End While
        End If
        Return True
    End Function

    ''' <summary>
    ''' Overwrites the Message of the CustDisp row whose record number equals the row's LineNumber.
    ''' </summary>
    Function Process_Display_Record(ByVal dr As Data.DataRow, ByVal rownum As Integer) As Boolean
        Dim count As Integer = 20
        While (True)
            Try
                If cmdDisplayUpdate IsNot Nothing Then cmdDisplayUpdate.Dispose()
                ' OleDb placeholders are positional, so the two AddWithValue calls below must stay
                ' in this order: Message first, then the record number. RECNO() selects the row by
                ' its physical record position rather than by a key column.
                cmdDisplayUpdate = New OleDbCommand("UPDATE `CustDisp` SET `Message`=? WHERE RECNO()=?", m_conn)
                ' ToString turns a DBNull message into an empty string, so a null source value
                ' clears the line instead of failing the write.
                cmdDisplayUpdate.Parameters.AddWithValue("Message", dr("Message").ToString)
                cmdDisplayUpdate.Parameters.AddWithValue("LineNumber", dr("LineNumber"))
                cmdDisplayUpdate.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                count -= 1
                If count > 0 Then
                    Continue While
                End If
                Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            Exit While
        End While
        Return True
    End Function

    ''' <summary>
    ''' Overwrites the text and size of the Receipt row at record number LineNumber, retrying like
    ''' the other writers.
    ''' </summary>
    Function Process_Receipt_Record(ByVal dr As Data.DataRow, ByVal rownum As Integer) As Boolean
        Dim count As Integer = 20
        While (True)
            Try
                If cmdReceiptUpdate IsNot Nothing Then cmdReceiptUpdate.Dispose()
                ' The three placeholders bind in order Text, NSize and LineNumber. The text comes
                ' from the ReceiptText column, not a column named Text.
                cmdReceiptUpdate = New OleDbCommand("UPDATE `Receipt` SET `Text`=?, `NSize`=? WHERE RECNO()=?", m_conn)
                cmdReceiptUpdate.Parameters.AddWithValue("Text", dr("ReceiptText").ToString)
                cmdReceiptUpdate.Parameters.AddWithValue("NSize", dr("NSize"))
                cmdReceiptUpdate.Parameters.AddWithValue("LineNumber", dr("LineNumber"))
                cmdReceiptUpdate.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                count -= 1
                If count > 0 Then
                    Continue While
                End If
                Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            Exit While
        End While
        Return True
    End Function

    ''' <summary>
    ''' Rewrites one Tenders row, at record number LineNumber, from the source row.
    ''' </summary>
    Function Process_Tender_Record(ByVal dr As Data.DataRow, ByVal rownum As Integer) As Boolean
        Dim count As Integer = 20
        While (True)
            Try
                If cmdTenderUpdate IsNot Nothing Then cmdTenderUpdate.Dispose()
                ' The boolean flags are written into the SQL as literals rather than parameters,
                ' so the statement text differs per row. That is why the command is rebuilt on
                ' every call. For example, Compulsory True and Drawer False produce
                ' "`COMPULSORY`=1, `DRAWER`=0". Fifteen ? placeholders remain.
                cmdTenderUpdate = New OleDbCommand("UPDATE `Tenders` SET `TENDER`=?, " _
                & "`LOWAMOUNT`=?, " _
                & "`HIGHAMOUNT`=?, " _
                & "`CHANGE`=?, " _
                & "`MANAGER`=?, " _
                & "`COMPULSORY`=" & IIf(dr("Compulsory") = True, "1", "0") & ", " _
                & "`DRAWER`=" & IIf(dr("Drawer") = True, "1", "0") & ", " _
                & "`REFUNDS`=" & IIf(dr("Refunds") = True, "1", "0") & ", " _
                & "`ACTIVE`=" & IIf(dr("Active") = True, "1", "0") & ", " _
                & "`DECLARE`=?, " _
                & "`TOTAL_TYPE`=?, " _
                & "`COMP_RECE`=?, " _
                & "`CBANKACC`=?, " _
                & "`CALTTEXT`=?, " _
                & "`LMONEYHELD`=" & IIf(dr("LMoneyHeld") = True, "1", "0") & ", " _
                & "`MTERMINALS`=?, " _
                & "`LCOMPCUST`=" & IIf(dr("LCompCust") = True, "1", "0") & ", " _
                & "`LCASHDRWLT`=" & IIf(dr("LCashDrwlt") = True, "1", "0") & ", " _
                & "`NCASHDRWLT`=?, " _
                & "`MCASHDRWTX`=?, " _
                & "`LISSUECRED`=" & IIf(dr("LIssueCred") = True, "1", "0") & ", " _
                & "`LACCOUNT`=" & IIf(dr("LAccount") = True, "1", "0") & ", " _
                & "`NWSID`=?, " _
                & "`LWAVESOFT`=" & IIf(dr("LWaveSoft") = True, "1", "0") & " " _
                & " WHERE RECNO()=?", m_conn)
                ' These fifteen values must follow the placeholder order exactly, because names
                ' are ignored when binding. Inserting or moving a ? in the SQL requires the same
                ' move here. DECLARE is fed from the NDeclare column.
                cmdTenderUpdate.Parameters.AddWithValue("TENDER", dr("TENDER").ToString)
                cmdTenderUpdate.Parameters.AddWithValue("LOWAMOUNT", dr("LOWAMOUNT"))
                cmdTenderUpdate.Parameters.AddWithValue("HIGHAMOUNT", dr("HIGHAMOUNT"))
                cmdTenderUpdate.Parameters.AddWithValue("CHANGE", dr("CHANGE"))
                cmdTenderUpdate.Parameters.AddWithValue("MANAGER", dr("MANAGER"))
                cmdTenderUpdate.Parameters.AddWithValue("DECLARE", dr("NDeclare"))
                cmdTenderUpdate.Parameters.AddWithValue("TOTAL_TYPE", dr("Total_Type"))
                cmdTenderUpdate.Parameters.AddWithValue("COMP_RECE", dr("Comp_Rece"))
                cmdTenderUpdate.Parameters.AddWithValue("CBANKACC", dr("CBankacc").ToString)
                cmdTenderUpdate.Parameters.AddWithValue("CALTTEXT", dr("Calttext").ToString)
                cmdTenderUpdate.Parameters.AddWithValue("MTERMINALS", dr("MTerminals").ToString)
                cmdTenderUpdate.Parameters.AddWithValue("NCASHDRWLT", dr("NCashDrwlt"))
                cmdTenderUpdate.Parameters.AddWithValue("MCASHDRWTX", dr("MCashDrwTx").ToString)
                cmdTenderUpdate.Parameters.AddWithValue("NWSID", dr("NWsid"))
                ' The last parameter fills WHERE RECNO()=?, so LineNumber picks which tender row
                ' is overwritten.
                cmdTenderUpdate.Parameters.AddWithValue("LineNumber", dr("LineNumber"))
                cmdTenderUpdate.ExecuteScalar()
            Catch ex As Exception
                ' This uses the same 20-attempt budget as the other writers. The command is
                ' disposed and rebuilt on each retry, so each attempt re-reads the row's flags.
                Application.DoEvents()
                count -= 1
                If count > 0 Then
                    Continue While
                End If
                Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            Exit While
        End While
        Return True
    End Function
End Module
