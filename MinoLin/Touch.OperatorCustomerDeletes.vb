' Removes local rows named by incoming DataRows, with one function per kind of record, and each
' returns True when the row is gone or was never there. Most functions first run a find command
' whose scalar result is read as a count for the row's id, and run the delete only when that count
' is above zero. A failing command is logged and makes the function return False at once, so later
' steps do not run; only the unit delete retries. The OleDbCommand objects are module-level and
' shared by every call: each function only sets parameter values and executes, so each command
' must already exist with the named parameters. Deleting a customer also clears its cards,
' addresses and two search tables.
Partial Module Touch

    '==========================================
    'find queries, used to check the existence
    'of a row before deleting it
    '==========================================
    ''' <summary>
    ''' A question that is not found counts as already deleted and returns True. Its choices are
    ''' removed only when the question existed and its own delete succeeded.
    ''' </summary>
    Function Process_Question_Delete(ByVal dr As DataRow) As Boolean

        ' The parameter is set before the Try, so if the command or the column is missing, the
        ' exception goes to the caller instead of being logged here.
        cmdQuestionFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        Dim cnt As Integer
        Try

            ' The scalar is implicitly converted to Integer, and a conversion failure is caught
            ' here like any other error. A Nothing result becomes 0 and is treated as not found.
            cnt = cmdQuestionFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for question error=" & ex.Message)
            Return False
        End Try

        If cnt > 0 Then
            'row do exist, try to delete it
            Try

                cmdQuestionDelete.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdQuestionDelete.ExecuteScalar()
            Catch ex As Exception
                ' DoEvents lets pending window messages run before the error is logged. It does
                ' not change the result.
                Application.DoEvents()
                Log.Write_Log("Failed to question error=" & ex.Message)
                Return False
            End Try


            Try

                ' Choices are keyed by the question's id, passed here without the UCase used on
                ' the two commands above. The question row is already deleted at this point, so a
                ' failure here returns False with the question gone and its choices still present.
                cmdQuestionChoiceDelete.Parameters("CQUESTID").Value = dr("CUNIQUEID")
                cmdQuestionChoiceDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete Question Choice error=" & ex.Message)
                Return False
            End Try
        End If


        Return True
    End Function

    ''' <summary>
    ''' Same find-then-delete pattern, except that a failing delete is retried instead of failing at
    ''' once.
    ''' </summary>
    Function Process_Unit_Delete(ByVal dr As DataRow) As Boolean

        cmdUnitFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        Dim cnt As Integer

        ' Counts down the delete attempts. 20 here allows at most 20 tries before giving up.
        Dim retry As Integer = 20
        Try

            cnt = cmdUnitFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for unit error=" & ex.Message)
            Return False
        End Try

        ' cnt never changes inside the loop, so it only ends through Exit While after a successful
        ' delete or through Return False.
        While cnt > 0

            Try

                cmdUnitDelete.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdUnitDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                ' Trace: failures 1 to 19 leave retry at 19 down to 1 and loop again. Failure 20
                ' brings it to 0, which logs and returns False.
                retry = retry - 1
                If retry > 0 Then
                    ' Re-runs the same delete with no pause other than the DoEvents above.
                    Continue While
                End If

                Log.Write_Log("Failed to unit error=" & ex.Message)
                Return False
            End Try

            'everything ok, get out of the loop
            Exit While

        End While


        Return True
    End Function

    Function Process_Shift_Delete(ByVal dr As DataRow) As Boolean

        cmdShiftFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        Dim cnt As Integer
        Try

            cnt = cmdShiftFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for price shift error=" & ex.Message)
            Return False
        End Try

        ' A zero count means the shift is already absent, which still counts as success.
        If cnt > 0 Then
            'row do exist, try to delete it
            Try

                cmdShiftDelete.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdShiftDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete price shift  error=" & ex.Message)
                Return False
            End Try
        End If


        Return True
    End Function


    Function Process_OpenPrice_Delete(ByVal dr As DataRow) As Boolean

        cmdOpenPriceFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        Dim cnt As Integer
        Try

            cnt = cmdOpenPriceFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for open price error=" & ex.Message)
            Return False
        End Try

        ' Same rule as the other lookups: the delete only runs when the open price was found.
        If cnt > 0 Then
            'row do exist, try to delete it
            Try

                cmdOpenPriceDelete.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdOpenPriceDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete open price error=" & ex.Message)
                Return False
            End Try
        End If


        Return True
    End Function

    Function Process_Operator_Delete(ByVal dr As DataRow) As Boolean

        ' Operators are keyed by id_code under the "operator" parameter, not by a unique id.
        cmdOperatorFind.Parameters("operator").Value = UCase(dr("id_code"))
        Dim cnt As Integer
        Try

            cnt = cmdOperatorFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for operator error=" & ex.Message)
            Return False
        End Try

        If cnt > 0 Then
            'row do exist, try to delete it
            Try

                ' The delete receives the raw id_code, while the find above used the upper-cased
                ' value.
                cmdOperatorDelete.Parameters("operator").Value = dr("id_code")
                cmdOperatorDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to operator error=" & ex.Message)
                Return False
            End Try
        End If


        Return True
    End Function

    Function Process_MixMatch_Delete(ByVal dr As DataRow) As Boolean
        Dim cnt As Integer

        cmdMixMatchFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))

        Try

            cnt = cmdMixMatchFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command mix match error=" & ex.Message)
            Return False
        End Try

        If cnt > 0 Then
            'row do exist, try to delete it
            Try

                ' The raw cuniqueid is passed here, while the find used the upper-cased value.
                cmdMixMatchDelete.Parameters("cuniqueid").Value = dr("cuniqueid")
                cmdMixMatchDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete mix match error=" & ex.Message)
                Return False
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' There is no find step here. The delete always runs, and a delete that matches no rows still
    ''' returns True.
    ''' </summary>
    Function Process_CustomerAddress_Delete(ByVal dr As DataRow) As Boolean

        'customer addresses, deleted my id
        Try

            ' The id goes through Encode_String with 20. Process_Customer_Delete sets this same
            ' command's parameter from the raw ID_Code instead.
            cmdCustomerAddressDelete.Parameters("CCUSTID").Value = Encode_String(dr("id_code"), 20)
            cmdCustomerAddressDelete.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to delete customer address error=" & ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Shared with Process_Customer_Delete, which reuses it for the cascade.
    ''' </summary>
    Dim cmdCustomerAddressDelete As OleDb.OleDbCommand


    Function Process_CustomerCard_Delete(ByVal dr As DataRow) As Boolean

        'Customer cards, deleted by ID
        Try

            ' Unlike the address delete, the id is only upper-cased here.
            cmdCustomerCardDelete.Parameters("ccustid").Value = UCase(dr("ID_code"))
            cmdCustomerCardDelete.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to delete customer code error=" & ex.Message)
            Return False
        End Try
        Return True

    End Function
    ''' <summary>
    ''' Also reused by Process_Customer_Delete.
    ''' </summary>
    Dim cmdCustomerCardDelete As OleDb.OleDbCommand
    ''' <summary>
    ''' Runs no commands. It always reports success, so the caller treats such rows as handled.
    ''' </summary>
    Function Process_CustomerPopulated_Delete(ByVal dr As DataRow) As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Tries two keys. The unique id is used first; if it is not found, the group id from id_code
    ''' is tried. For example, a row whose cuniqueid is not stored but whose id_code matches an
    ''' existing group is deleted through the second branch. If neither is found, the function
    ''' returns True.
    ''' </summary>
    Function Process_CustomerGroup_Delete(ByVal dr As DataRow) As Boolean

        cmdCustomerGroupFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        Dim cnt As Integer
        Try

            cnt = cmdCustomerGroupFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for cust group error=" & ex.Message)
            Return False
        End Try

        If cnt > 0 Then
            'row do exist, try to delete it
            Try

                ' The raw cuniqueid is passed here, while the find used the upper-cased value.
                cmdCustomerGroupDelete.Parameters("cuniqueid").Value = dr("cuniqueid")
                cmdCustomerGroupDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete cust group error=" & ex.Message)
                Return False
            End Try

        Else

            'probably an ID update
            'first check if the record exists
            cmdCustomerGroupFindID.Parameters("cgroupid").Value = UCase(dr("id_code"))
            Try
                cnt = cmdCustomerGroupFindID.ExecuteScalar
            Catch ex As Exception
                Log.Write_Log("Failed to execute find ID command for cust group error=" & ex.Message)
                Return False
            End Try

            If cnt > 0 Then
                'yes we do , delete it
                Try

                    ' The find used the upper-cased id_code, but the delete uses Encode_String
                    ' with 20, so the two key forms differ.
                    cmdCustomerGroupDeleteID.Parameters("cgroupid").Value = Encode_String(dr("id_code"), 20)
                    cmdCustomerGroupDeleteID.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    Log.Write_Log("Failed to delete row cust group error=" & ex.Message)
                    Return False
                End Try
            End If
        End If

        Return True

    End Function
    Dim cmdCustomerFind As OleDb.OleDbCommand

    ''' <summary>
    ''' Uses the same two-key lookup as the customer group, by unique id first and then by id_code.
    ''' After that it always clears the related tables.
    ''' </summary>
    Function Process_Customer_Delete(ByVal dr As DataRow) As Boolean

        cmdCustomerFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        Dim cnt As Integer
        Try

            cnt = cmdCustomerFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for customer error=" & ex.Message)
            Return False
        End Try

        If cnt > 0 Then
            'row do exist, try to delete it
            Try

                cmdCustomerDelete.Parameters("cuniqueid").Value = dr("cuniqueid")
                cmdCustomerDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Log.Write_Log("Failed to delete customer error=" & ex.Message)
                Return False
            End Try

        Else

            'probably an ID update
            'first check if the record exists
            cmdCustomerFindID.Parameters("id").Value = UCase(dr("id_code"))
            Try
                cnt = cmdCustomerFindID.ExecuteScalar
            Catch ex As Exception
                Log.Write_Log("Failed to execute find ID command for customer error=" & ex.Message)
                Return False
            End Try

            If cnt > 0 Then
                'yes we do , delete it
                Try

                    ' The raw id_code is passed here, while the ID find used the upper-cased
                    ' value.
                    cmdCustomerDeleteID.Parameters("id").Value = dr("id_code")
                    cmdCustomerDeleteID.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    Log.Write_Log("Failed to delete customer error=" & ex.Message)
                    Return False
                End Try
            End If

        End If


        '==========================================
        'customer record deleted
        '==========================================
        'delete related tables
        'cards table
        Try

            ' The related deletes run whether or not a customer row was found, keyed by the raw
            ' ID_Code. Each one that fails returns False at once, and nothing here undoes the
            ' deletes that already ran.
            cmdCustomerCardDelete.Parameters("ccustid").Value = dr("ID_Code")
            cmdCustomerCardDelete.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to delete customer card error=" & ex.Message)
            Return False
        End Try
        Try

            ' This is the same command as in Process_CustomerAddress_Delete, but here it gets the
            ' unencoded ID_Code.
            cmdCustomerAddressDelete.Parameters("ccustid").Value = dr("ID_Code")
            cmdCustomerAddressDelete.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to delete customer address error=" & ex.Message)
            Return False
        End Try

        Try

            ' Both search tables are cleared by the customer id, one after the other. A failure in
            ' the first leaves the second untouched.
            cmdCustomerSearchDelete.Parameters("id").Value = dr("ID_Code")
            cmdCustomerSearchDelete.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to delete customer search error=" & ex.Message)
            Return False
        End Try

        Try

            cmdCustomerSearchFullDelete.Parameters("id").Value = dr("ID_Code")
            cmdCustomerSearchFullDelete.ExecuteScalar()
        Catch ex As Exception
            Application.DoEvents()
            Log.Write_Log("Failed to delete customer full search error=" & ex.Message)
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' These five commands are used only by Process_Customer_Delete. Each must hold a prepared
    ''' command with the parameter names that function sets before it runs.
    ''' </summary>
    Dim cmdCustomerDelete As OleDb.OleDbCommand
    Dim cmdCustomerDeleteID As OleDb.OleDbCommand
    Dim cmdCustomerFindID As OleDb.OleDbCommand
    Dim cmdCustomerSearchDelete As OleDb.OleDbCommand
    Dim cmdCustomerSearchFullDelete As OleDb.OleDbCommand

End Module
