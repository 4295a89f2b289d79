' Upserts customer card, customer data and customer group rows from a DataRow into an OleDb
' database, one row per call. Each function first runs a count query keyed on the row's unique id,
' then updates when the count is above zero and inserts otherwise, binding values into reused
' commands that are shared across calls. Failed writes are retried in place up to 20 attempts,
' with Application.DoEvents between attempts, while a failed count query ends the call at once. A
' failure is logged with the caller's row number and the function returns False; after a
' successful write it returns True.
Imports System.Data.OleDb

Partial Module Touch

    ''' <summary>
    ''' These commands are reused by every call. They must already exist with their parameters added
    ''' before any Process_ function runs, because the functions only set values and execute. Values
    ''' stay in them between calls, so each call assigns every parameter it relies on.
    ''' </summary>
    Private cmdCustomerPopulatedFind As OleDbCommand
    Private cmdCustomerPopulatedInsert As OleDbCommand
    Private cmdCustomerPopulatedUpdate As OleDbCommand
    Private cmdCustomerCardFind As OleDbCommand
    Private cmdCustomerCardInsert As OleDbCommand
    Private cmdCustomerCardUpdate As OleDbCommand

    ''' <summary>
    ''' Finds a card by its own unique id together with the owning customer's unique id, then
    ''' updates or inserts it. rownum is used only in log text.
    ''' </summary>
    Public Function Process_CustomerCard_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        Dim count As Integer
        Dim retry As Integer

        ' These lines sit outside any Try, so a missing column or parameter here throws to the
        ' caller instead of returning False. Both keys are uppercased for the lookup only.
        cmdCustomerCardFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))

        cmdCustomerCardFind.Parameters("ccustid").Value = UCase(dr("CUSTOMERCUNIQUEID"))

        ' retry counts attempts, not extra tries: starting at 20, the write runs at most 20 times,
        ' and the 20th failure brings it to 0 and logs.
        retry = 20
        Try
            ' ExecuteScalar returns Object, which is converted implicitly to Integer. A result
            ' that cannot convert raises here and is reported as a find failure.
            count = cmdCustomerCardFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try

        ' The loop exists only so Continue Do can repeat a failed write. count is not queried
        ' again, so a failed insert is retried as an insert even if the row appears meanwhile.
        ' Exit Do ends the loop after the first success.
        Do While True
            If count > 0 Then
                'perform update command
                Try
                    ' With OleDb, values bind by their position in the Parameters collection as
                    ' built for the command, not by these names. The order of these assignments
                    ' therefore does not matter, but the collection order does.
                    cmdCustomerCardUpdate.Parameters("CNUMBER").Value = Auxfunctions.Encode_String(dr("cnumber"), 30)
                    cmdCustomerCardUpdate.Parameters("CNAME").Value = Auxfunctions.Encode_String(dr("cname"), 30)
                    ' The photo column is always written as an empty string, on update and insert
                    ' alike.
                    cmdCustomerCardUpdate.Parameters("CPHOTO").Value = ""
                    cmdCustomerCardUpdate.Parameters("CUNIQUEID").Value = Auxfunctions.Encode_String(dr("cuniqueid"), 10)
                    cmdCustomerCardUpdate.Parameters("ccustid").Value = UCase(dr("CUSTOMERCUNIQUEID"))
                    cmdCustomerCardUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' DoEvents lets pending window messages run between attempts. There is no
                    ' wait, so all 20 attempts can pass quickly.
                    Application.DoEvents()
                    retry -= 1
                    If retry > 0 Then
                        Continue Do
                    End If
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try

            Else
                Try
                    cmdCustomerCardInsert.Parameters("CUNIQUEID").Value = Auxfunctions.Encode_String(dr("cuniqueid"), 10)
                    cmdCustomerCardInsert.Parameters("ccustid").Value = UCase(dr("CUSTOMERCUNIQUEID"))
                    cmdCustomerCardInsert.Parameters("CNUMBER").Value = Auxfunctions.Encode_String(dr("cnumber"), 30)
                    cmdCustomerCardInsert.Parameters("CNAME").Value = Auxfunctions.Encode_String(dr("cname"), 30)
                    cmdCustomerCardInsert.Parameters("CPHOTO").Value = ""
                    cmdCustomerCardInsert.ExecuteScalar()

                Catch ex As Exception
                    Application.DoEvents()
                    retry -= 1
                    If retry > 0 Then
                        Continue Do
                    End If
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            End If
            Exit Do
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Follows the same find-then-update-or-insert flow as the card function, but keyed only on the
    ''' unique id.
    ''' </summary>
    Public Function Process_CustomerPopulated_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        Dim count As Integer
        Dim retry As Integer

        cmdCustomerPopulatedFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        retry = 20
        Try
            count = cmdCustomerPopulatedFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try

        Do While True
            If count > 0 Then
                'perform update command
                Try
                    ' ccode and cDATA pass through Encode_String with the numbers 2 and 30, the
                    ' same helper the card fields use.
                    cmdCustomerPopulatedUpdate.Parameters("CCODE").Value = Auxfunctions.Encode_String(dr("ccode"), 2)
                    cmdCustomerPopulatedUpdate.Parameters("CDATA").Value = Auxfunctions.Encode_String(dr("cDATA"), 30)
                    ' dtlastedit takes the current time at each attempt, because the assignments
                    ' sit inside the retried block.
                    cmdCustomerPopulatedUpdate.Parameters("dtlastedit").Value = DateTime.Now
                    cmdCustomerPopulatedUpdate.Parameters("CUNIQUEID").Value = Auxfunctions.Encode_String(dr("cuniqueid"), 10)
                    cmdCustomerPopulatedUpdate.ExecuteScalar()
                Catch ex As Exception
                    Application.DoEvents()
                    retry -= 1
                    If retry > 0 Then
                        Continue Do
                    End If
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try

            Else
                Try
                    cmdCustomerPopulatedInsert.Parameters("CUNIQUEID").Value = Auxfunctions.Encode_String(dr("cuniqueid"), 10)
                    cmdCustomerPopulatedInsert.Parameters("CCODE").Value = Auxfunctions.Encode_String(dr("ccode"), 2)
                    cmdCustomerPopulatedInsert.Parameters("CDATA").Value = Auxfunctions.Encode_String(dr("cDATA"), 30)
                    cmdCustomerPopulatedInsert.Parameters("dtlastedit").Value = DateTime.Now
                    cmdCustomerPopulatedInsert.ExecuteScalar()

                Catch ex As Exception
                    Application.DoEvents()
                    retry -= 1
                    If retry > 0 Then
                        Continue Do
                    End If
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            End If
            Exit Do
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Matches a group first by unique id and, when none is found, by group id. An incoming group
    ''' can therefore land on an existing record that has the same group id but a different unique
    ''' id. Only when both counts are zero is a new row inserted.
    ''' </summary>
    Public Function Process_CustomerGroup_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        Dim count As Integer
        Dim countID As Integer
        Dim retry As Integer

        cmdCustomerGroupFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        retry = 20
        Try
            ' A failure of this first lookup returns False without any retry.
            count = cmdCustomerGroupFind.ExecuteScalar
        Catch ex As Exception
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try

        Do While True
            If count > 0 Then
                'perform update command
                Try

                    ' Several parameter names differ from their source columns: npatcred takes
                    ' npaycred, nnoverride takes noverride, mpllist takes nplist and mcpllist
                    ' takes ncplist. The numeric and flag columns are passed through unconverted.
                    cmdCustomerGroupUpdate.Parameters("cgroupid").Value = Encode_String(dr("cgroupid"), 20)
                    cmdCustomerGroupUpdate.Parameters("cdesc").Value = Encode_String(dr("cdesc"), 30)
                    cmdCustomerGroupUpdate.Parameters("laccount").Value = dr("laccount")
                    cmdCustomerGroupUpdate.Parameters("ncreditlmt").Value = dr("ncreditlmt")
                    cmdCustomerGroupUpdate.Parameters("ndiscount").Value = dr("ndiscount")
                    cmdCustomerGroupUpdate.Parameters("npatcred").Value = dr("npaycred")
                    cmdCustomerGroupUpdate.Parameters("nminpay").Value = dr("nminpay")
                    cmdCustomerGroupUpdate.Parameters("noffset").Value = dr("noffset")
                    cmdCustomerGroupUpdate.Parameters("nnoverride").Value = dr("noverride")
                    cmdCustomerGroupUpdate.Parameters("mpllist").Value = dr("nplist")
                    cmdCustomerGroupUpdate.Parameters("mcpllist").Value = dr("ncplist")
                    cmdCustomerGroupUpdate.Parameters("dtlastedit").Value = DateTime.Now
                    cmdCustomerGroupUpdate.Parameters("lclub").Value = dr("lclub")
                    cmdCustomerGroupUpdate.Parameters("lautodisc").Value = dr("lautodisc")
                    ' The unique id goes in unchanged here, while the lookup used the uppercased
                    ' value.
                    cmdCustomerGroupUpdate.Parameters("cuniqueid").Value = dr("cuniqueid")
                    cmdCustomerGroupUpdate.ExecuteScalar()

                Catch ex As Exception
                    Application.DoEvents()
                    retry -= 1
                    If retry > 0 Then
                        ' Continue Do restarts the loop at the top. count is unchanged, so this
                        ' repeats the update by unique id.
                        Continue Do
                    End If
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try

            Else

                '------------------------------------------------------------------------------------
                'check by ID and update
                '-------------------------------------------------------------------------------------

                cmdCustomerGroupFindID.Parameters("cgroupid").Value = UCase(dr("cgroupid"))
                ' This ID lookup sits inside the loop, so a retry from either branch below runs it
                ' again. It may then switch from insert to update if the group id now exists. A
                ' failure of this lookup ends the call at once, even during a retry.
                Try
                    countID = cmdCustomerGroupFindID.ExecuteScalar
                Catch ex As Exception
                    Log.Write_Log("Failed to execute find ID command for row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try

                If countID > 0 Then
                    Try

                        ' Here the unique id is a value to write, and the group id, assigned last,
                        ' is the value the ID lookup matched on.
                        cmdCustomerGroupUpdateID.Parameters("cuniqueid").Value = dr("cuniqueid")
                        cmdCustomerGroupUpdateID.Parameters("cdesc").Value = Encode_String(dr("cdesc"), 30)
                        cmdCustomerGroupUpdateID.Parameters("laccount").Value = dr("laccount")
                        cmdCustomerGroupUpdateID.Parameters("ncreditlmt").Value = dr("ncreditlmt")
                        cmdCustomerGroupUpdateID.Parameters("ndiscount").Value = dr("ndiscount")
                        cmdCustomerGroupUpdateID.Parameters("npatcred").Value = dr("npaycred")
                        cmdCustomerGroupUpdateID.Parameters("nminpay").Value = dr("nminpay")
                        cmdCustomerGroupUpdateID.Parameters("noffset").Value = dr("noffset")
                        cmdCustomerGroupUpdateID.Parameters("nnoverride").Value = dr("noverride")
                        cmdCustomerGroupUpdateID.Parameters("mpllist").Value = dr("nplist")
                        cmdCustomerGroupUpdateID.Parameters("mcpllist").Value = dr("ncplist")
                        cmdCustomerGroupUpdateID.Parameters("dtlastedit").Value = DateTime.Now
                        cmdCustomerGroupUpdateID.Parameters("lclub").Value = dr("lclub")
                        cmdCustomerGroupUpdateID.Parameters("lautodisc").Value = dr("lautodisc")
                        cmdCustomerGroupUpdateID.Parameters("cgroupid").Value = Encode_String(dr("cgroupid"), 20)
                        cmdCustomerGroupUpdateID.ExecuteScalar()

                    Catch ex As Exception
                        Application.DoEvents()
                        ' retry is shared by all three write paths in this function, so 20
                        ' failures in total across them end the call.
                        retry -= 1
                        If retry > 0 Then
                            Continue Do
                        End If
                        Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                        Return False
                    End Try
                Else
                    Try
                        ' The insert carries both keys: the unique id unchanged and the group id
                        ' through Encode_String with 20.
                        cmdCustomerGroupInsert.Parameters("cuniqueid").Value = dr("cuniqueid")
                        cmdCustomerGroupInsert.Parameters("cgroupid").Value = Encode_String(dr("cgroupid"), 20)
                        cmdCustomerGroupInsert.Parameters("cdesc").Value = Encode_String(dr("cdesc"), 30)
                        cmdCustomerGroupInsert.Parameters("laccount").Value = dr("laccount")
                        cmdCustomerGroupInsert.Parameters("ncreditlmt").Value = dr("ncreditlmt")
                        cmdCustomerGroupInsert.Parameters("ndiscount").Value = dr("ndiscount")
                        cmdCustomerGroupInsert.Parameters("npatcred").Value = dr("npaycred")
                        cmdCustomerGroupInsert.Parameters("nminpay").Value = dr("nminpay")
                        cmdCustomerGroupInsert.Parameters("noffset").Value = dr("noffset")
                        cmdCustomerGroupInsert.Parameters("nnoverride").Value = dr("noverride")
                        cmdCustomerGroupInsert.Parameters("mpllist").Value = dr("nplist")
                        cmdCustomerGroupInsert.Parameters("mcpllist").Value = dr("ncplist")
                        cmdCustomerGroupInsert.Parameters("dtlastedit").Value = DateTime.Now
                        cmdCustomerGroupInsert.Parameters("lclub").Value = dr("lclub")
                        cmdCustomerGroupInsert.Parameters("lautodisc").Value = dr("lautodisc")
                        cmdCustomerGroupInsert.ExecuteScalar()

                    Catch ex As Exception
                        Application.DoEvents()
                        retry -= 1
                        If retry > 0 Then
                            Continue Do
                        End If
                        Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                        Return False
                    End Try
                End If

            End If
            Exit Do
        Loop
        ' True means one write completed. The values returned by the writes' ExecuteScalar calls
        ' are not checked.
        Return True
    End Function


End Module
