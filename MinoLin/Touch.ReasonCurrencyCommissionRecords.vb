' Writes one source row at a time into four database tables through OleDb commands held at module
' level, returning True on success and False after a log entry. The reason, currency and
' commission-name paths run a find command once on the row's key, then update when it reports more
' than zero matches and insert otherwise. The commission-rate path has no find or insert step and
' rewrites the record whose position equals the caller's row number. Every write gets up to 20
' attempts with Application.DoEvents between them, while a failed find ends the call at once. The
' shared find, update and insert commands must already carry every parameter name used here.
Partial Module Touch

    ''' <summary>
    ''' Holds the command from the latest commission-rate attempt; each attempt disposes the
    ''' previous one and builds a new one, so the last command stays alive after the function
    ''' returns.
    ''' </summary>
    Dim cmdCommRateUpdate As OleDb.OleDbCommand

    ''' <summary>
    ''' Updates or inserts one reason row keyed by Title, returning False only after a find failure
    ''' or 20 failed writes.
    ''' </summary>
    Function Process_Reason_Record(ByVal dr As System.Data.DataRow, ByVal rownum As Integer) As Boolean

        ' This assignment is outside any Try, so a missing parameter name or column here raises to
        ' the caller instead of returning False.
        cmdReasonFind.Parameters("Title").Value = dr("Title")
        Dim numrows As Integer
        ' Retry budget shared by both branches: failures 1 to 19 leave it at 19 down to 1 and loop
        ' again, and the 20th drops it to 0, logs and returns False.
        Dim cycles As Integer = 20
        Try
            ' The count is read once and retries reuse it, so a failing update keeps retrying as
            ' an update and never switches to insert.
            numrows = cmdReasonFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString() & " error=" & ex.Message)
            Return False
        End Try

        While True
            If numrows > 0 Then
                Try
                    ' Each of the 24 reason columns goes through Encode_String with 30, the same
                    ' call the insert branch makes, so both paths store the same form.
                    cmdReasonUpdate.Parameters("Reason1").Value = Encode_String(dr("Reason1"), 30)
                    cmdReasonUpdate.Parameters("Reason2").Value = Encode_String(dr("Reason2"), 30)
                    cmdReasonUpdate.Parameters("Reason3").Value = Encode_String(dr("Reason3"), 30)
                    cmdReasonUpdate.Parameters("Reason4").Value = Encode_String(dr("Reason4"), 30)
                    cmdReasonUpdate.Parameters("Reason5").Value = Encode_String(dr("Reason5"), 30)
                    cmdReasonUpdate.Parameters("Reason6").Value = Encode_String(dr("Reason6"), 30)
                    cmdReasonUpdate.Parameters("Reason7").Value = Encode_String(dr("Reason7"), 30)
                    cmdReasonUpdate.Parameters("Reason8").Value = Encode_String(dr("Reason8"), 30)
                    cmdReasonUpdate.Parameters("Reason9").Value = Encode_String(dr("Reason9"), 30)
                    cmdReasonUpdate.Parameters("Reason10").Value = Encode_String(dr("Reason10"), 30)
                    cmdReasonUpdate.Parameters("Reason11").Value = Encode_String(dr("Reason11"), 30)
                    cmdReasonUpdate.Parameters("Reason12").Value = Encode_String(dr("Reason12"), 30)
                    cmdReasonUpdate.Parameters("Reason13").Value = Encode_String(dr("Reason13"), 30)
                    cmdReasonUpdate.Parameters("Reason14").Value = Encode_String(dr("Reason14"), 30)
                    cmdReasonUpdate.Parameters("Reason15").Value = Encode_String(dr("Reason15"), 30)
                    cmdReasonUpdate.Parameters("Reason16").Value = Encode_String(dr("Reason16"), 30)
                    cmdReasonUpdate.Parameters("Reason17").Value = Encode_String(dr("Reason17"), 30)
                    cmdReasonUpdate.Parameters("Reason18").Value = Encode_String(dr("Reason18"), 30)
                    cmdReasonUpdate.Parameters("Reason19").Value = Encode_String(dr("Reason19"), 30)
                    cmdReasonUpdate.Parameters("Reason20").Value = Encode_String(dr("Reason20"), 30)
                    cmdReasonUpdate.Parameters("Reason21").Value = Encode_String(dr("Reason21"), 30)
                    cmdReasonUpdate.Parameters("Reason22").Value = Encode_String(dr("Reason22"), 30)
                    cmdReasonUpdate.Parameters("Reason23").Value = Encode_String(dr("Reason23"), 30)
                    cmdReasonUpdate.Parameters("Reason24").Value = Encode_String(dr("Reason24"), 30)
                    ' Title is the key and is assigned last; values are set on parameters looked
                    ' up by name, so the order of these assignments does not change the statement.
                    cmdReasonUpdate.Parameters("Title").Value = dr("Title")
                    ' The scalar result is ignored; only an exception counts as a failed attempt.
                    cmdReasonUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' Lets the user interface process pending messages before the next attempt;
                    ' there is no other delay between attempts.
                    Application.DoEvents()
                    cycles = cycles - 1
                    ' Continue While restarts the loop and rebinds every parameter from the same
                    ' row.
                    If cycles > 0 Then Continue While
                    Log.Write_Log("Failed to update row " & rownum.ToString() & " error=" & ex.Message)
                    Return False
                End Try
            Else
                Try

                    cmdReasonInsert.Parameters("Title").Value = dr("Title")
                    cmdReasonInsert.Parameters("Reason1").Value = Encode_String(dr("Reason1"), 30)
                    cmdReasonInsert.Parameters("Reason2").Value = Encode_String(dr("Reason2"), 30)
                    cmdReasonInsert.Parameters("Reason3").Value = Encode_String(dr("Reason3"), 30)
                    cmdReasonInsert.Parameters("Reason4").Value = Encode_String(dr("Reason4"), 30)
                    cmdReasonInsert.Parameters("Reason5").Value = Encode_String(dr("Reason5"), 30)
                    cmdReasonInsert.Parameters("Reason6").Value = Encode_String(dr("Reason6"), 30)
                    cmdReasonInsert.Parameters("Reason7").Value = Encode_String(dr("Reason7"), 30)
                    cmdReasonInsert.Parameters("Reason8").Value = Encode_String(dr("Reason8"), 30)
                    cmdReasonInsert.Parameters("Reason9").Value = Encode_String(dr("Reason9"), 30)
                    cmdReasonInsert.Parameters("Reason10").Value = Encode_String(dr("Reason10"), 30)
                    cmdReasonInsert.Parameters("Reason11").Value = Encode_String(dr("Reason11"), 30)
                    cmdReasonInsert.Parameters("Reason12").Value = Encode_String(dr("Reason12"), 30)
                    cmdReasonInsert.Parameters("Reason13").Value = Encode_String(dr("Reason13"), 30)
                    cmdReasonInsert.Parameters("Reason14").Value = Encode_String(dr("Reason14"), 30)
                    cmdReasonInsert.Parameters("Reason15").Value = Encode_String(dr("Reason15"), 30)
                    cmdReasonInsert.Parameters("Reason16").Value = Encode_String(dr("Reason16"), 30)
                    cmdReasonInsert.Parameters("Reason17").Value = Encode_String(dr("Reason17"), 30)
                    cmdReasonInsert.Parameters("Reason18").Value = Encode_String(dr("Reason18"), 30)
                    cmdReasonInsert.Parameters("Reason19").Value = Encode_String(dr("Reason19"), 30)
                    cmdReasonInsert.Parameters("Reason20").Value = Encode_String(dr("Reason20"), 30)
                    cmdReasonInsert.Parameters("Reason21").Value = Encode_String(dr("Reason21"), 30)
                    cmdReasonInsert.Parameters("Reason22").Value = Encode_String(dr("Reason22"), 30)
                    cmdReasonInsert.Parameters("Reason23").Value = Encode_String(dr("Reason23"), 30)
                    cmdReasonInsert.Parameters("Reason24").Value = Encode_String(dr("Reason24"), 30)
                    cmdReasonInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    cycles = cycles - 1
                    If cycles > 0 Then Continue While
                    Log.Write_Log("Failed to insert row " & rownum.ToString() & " error=" & ex.Message)
                    Return False
                End Try

            End If

            ' Reached only after a write succeeded, ending the retry loop.
            Exit While

        End While
        Return True

    End Function

    ''' <summary>
    ''' Updates or inserts one currency row keyed by Currency with the same find-once, retry-20
    ''' pattern as the reason records.
    ''' </summary>
    Function Process_Currency_Record(ByVal dr As System.Data.DataRow, ByVal rownum As Integer) As Boolean

        cmdCurrencyFind.Parameters("Currency").Value = dr("Currency")
        Dim numrows As Integer
        Dim cycles As Integer = 20

        Try
            ' Find errors are logged and returned without any retry, unlike the writes below.
            numrows = cmdCurrencyFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString() & " error=" & ex.Message)
            Return False
        End Try
        While True

            If numrows > 0 Then

                Try
                    cmdCurrencyUpdate.Parameters("Rate").Value = dr("Rate")
                    ' The source column MinDenom feeds the parameter named Min; the other three
                    ' values keep their column names.
                    cmdCurrencyUpdate.Parameters("Min").Value = dr("MinDenom")
                    cmdCurrencyUpdate.Parameters("AllowChg").Value = dr("AllowChg")
                    cmdCurrencyUpdate.Parameters("Currency").Value = dr("Currency")
                    cmdCurrencyUpdate.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    cycles = cycles - 1
                    If cycles > 0 Then Continue While
                    Log.Write_Log("Failed to update row " & rownum.ToString() & " error=" & ex.Message)
                    Return False
                End Try

            Else
                Try
                    cmdCurrencyInsert.Parameters("Rate").Value = dr("Rate")
                    cmdCurrencyInsert.Parameters("Min").Value = dr("MinDenom")
                    cmdCurrencyInsert.Parameters("AllowChg").Value = dr("AllowChg")
                    cmdCurrencyInsert.Parameters("Currency").Value = dr("Currency")
                    cmdCurrencyInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    cycles = cycles - 1
                    If cycles > 0 Then Continue While
                    Log.Write_Log("Failed to insert row " & rownum.ToString() & " error=" & ex.Message)
                    Return False
                End Try
            End If

            ' Only a successful update or insert gets here.
            Exit While

        End While
        Return True

    End Function

    ''' <summary>
    ''' Overwrites the Comm_Rates record whose RECNO() equals rownum, so the caller's row numbers
    ''' must line up with the table's record order; there is no insert path.
    ''' </summary>
    Function Process_CommRate_Record(ByVal dr As System.Data.DataRow, ByVal rownum As Integer) As Boolean

        Dim cycles As Integer = 20
        While True
            Try
                ' Disposes the previous attempt's command, including one left from an earlier
                ' call, before replacing it.
                If cmdCommRateUpdate IsNot Nothing Then cmdCommRateUpdate.Dispose()
                ' The row number is joined into the SQL text, so the command cannot be reused
                ' across rows and is rebuilt on each attempt; a failure here, such as an unusable
                ' m_conn, is retried like a failed write.
                cmdCommRateUpdate = New OleDb.OleDbCommand("UPDATE `Comm_Rates` SET `FROM_AMT`=?, `TO_AMT`=?, `RATE`=? WHERE RECNO()=" & rownum.ToString(), m_conn)
                ' The ? markers are positional, so these three AddWithValue calls must stay in the
                ' order FROM_AMT, TO_AMT, RATE to match the SET clause.
                cmdCommRateUpdate.Parameters.AddWithValue("FROM_AMT", dr("FROM_AMT"))
                cmdCommRateUpdate.Parameters.AddWithValue("TO_AMT", dr("TO_AMT"))
                cmdCommRateUpdate.Parameters.AddWithValue("RATE", dr("RATE"))
                cmdCommRateUpdate.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                cycles = cycles - 1
                If cycles > 0 Then Continue While
                Log.Write_Log("Failed to update row " & rownum.ToString() & " error=" & ex.Message)
                Return False
            End Try
            Exit While

        End While

        Return True

    End Function

    ''' <summary>
    ''' Updates or inserts one commission-name row keyed by Comm_Name, storing only its Exp_Code
    ''' alongside the key.
    ''' </summary>
    Function Process_CommName_Record(ByVal dr As System.Data.DataRow, ByVal rownum As Integer) As Boolean

        ' Like the other finds, this runs before the loop, so a failure here returns False without
        ' retry.
        cmdCommNameFind.Parameters("Comm_Name").Value = dr("Comm_Name")
        Dim numrows As Integer
        Dim cycles As Integer = 20
        Try
            numrows = cmdCommNameFind.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString() & " error=" & ex.Message)
            Return False
        End Try
        While True
            If numrows > 0 Then
                Try
                    cmdCommNameUpdate.Parameters("Exp_Code").Value = dr("Exp_Code")
                    cmdCommNameUpdate.Parameters("Comm_Name").Value = dr("Comm_Name")
                    cmdCommNameUpdate.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    cycles = cycles - 1
                    If cycles > 0 Then Continue While
                    Log.Write_Log("Failed to update row " & rownum.ToString() & " error=" & ex.Message)
                    Return False
                End Try

            Else
                Try
                    ' The insert sets Comm_Name before Exp_Code while the update does the reverse;
                    ' since parameters are looked up by name, the assignment order has no effect.
                    cmdCommNameInsert.Parameters("Comm_Name").Value = dr("Comm_Name")
                    cmdCommNameInsert.Parameters("Exp_Code").Value = dr("Exp_Code")
                    cmdCommNameInsert.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    cycles = cycles - 1
                    If cycles > 0 Then Continue While
                    Log.Write_Log("Failed to insert row " & rownum.ToString() & " error=" & ex.Message)
                    Return False
                End Try
            End If

            Exit While

        End While

        ' True means one update or insert completed without an exception.
        Return True

    End Function

End Module
