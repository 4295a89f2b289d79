' Writes one supplier DataRow to the database through shared, pre-built OleDb commands, choosing
' between update and insert. The row is first looked up by its upper-cased Cuniqueid. If that
' gives no positive result, it is looked up by ID, and it is inserted only when both lookups fail.
' Each write that throws uses up one of twenty shared retries, and the loop re-enters at the step
' that fits the failure. Failed lookups and used-up retries are logged with the caller's row
' number and return False.
Imports System.Data.OleDb

Partial Module Touch

    ''' <summary>
    ''' Returns True once one update or insert has run without throwing. The cmdSupplier* commands
    ''' must already hold parameters with these exact names, because each parameter is addressed by
    ''' name.
    ''' </summary>
    Public Function Process_Supplier_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean

        Dim supplier As Integer, cnt As Integer
        ' The same upper-casing is applied wherever Cuniqueid is written, so lookups and stored
        ' values stay consistent.
        cmdSupplierFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
        ' cnt is one budget shared by all three write branches, not a separate count per branch.
        ' Starting at 20, the twentieth failed write brings it to 0 and the function gives up.
        cnt = 20
        Try
            ' Only a positive result counts as a match. A failure of this lookup is not retried.
            supplier = cmdSupplierFind.ExecuteScalar()
        Catch ex As Exception
            Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Process_Supplier_Record = False
            Exit Function
        End Try
        ' The loop body runs once on success. It repeats only through Continue Do after a failed
        ' write, and every path leaves by Exit Do or Exit Function.
        Do While True
            ' Matched on unique id, so the row's ID is written along with the other fields.
            If supplier > 0 Then
                Try
                    cmdSupplierUpdate.Parameters("id").Value = dr("ID")
                    ' Concatenating with "" turns a null cell into an empty string. Several text
                    ' fields go through Encode_String with a per-field number, while contact, tel,
                    ' fax, comments, mailbox and postcode are sent as they are.
                    cmdSupplierUpdate.Parameters("company").Value = Encode_String("" & dr("Description"), 20)
                    cmdSupplierUpdate.Parameters("address1").Value = Encode_String("" & dr("Address1"), 30)
                    cmdSupplierUpdate.Parameters("address2").Value = Encode_String("" & dr("Address2"), 30)
                    cmdSupplierUpdate.Parameters("address3").Value = Encode_String("" & dr("Town"), 30)
                    cmdSupplierUpdate.Parameters("address4").Value = Encode_String("" & dr("County"), 30)
                    cmdSupplierUpdate.Parameters("contact").Value = "" & dr("Contact")
                    cmdSupplierUpdate.Parameters("tel").Value = "" & dr("Telephone")
                    cmdSupplierUpdate.Parameters("fax").Value = "" & dr("Fax")
                    cmdSupplierUpdate.Parameters("email").Value = Encode_String("" & dr("Email"), 56)
                    cmdSupplierUpdate.Parameters("comments").Value = "" & dr("Comment")
                    cmdSupplierUpdate.Parameters("ccountry").Value = Encode_String("" & dr("Country"), 20)
                    cmdSupplierUpdate.Parameters("cmailbox").Value = "" & dr("Cmailbox")
                    cmdSupplierUpdate.Parameters("cwebsite").Value = Encode_String("" & dr("URL"), 40)
                    cmdSupplierUpdate.Parameters("cpostcode").Value = "" & dr("PostCode")
                    ' Ldefault is passed as the raw cell value, so a null here reaches the command
                    ' as DBNull rather than as an empty string.
                    cmdSupplierUpdate.Parameters("ldefault").Value = dr("Ldefault")
                    cmdSupplierUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdSupplierUpdate.Parameters("dtlastedit").Value = Date.Now
                    cmdSupplierUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' supplier stays positive, so the retry repeats this same update without
                    ' redoing the lookup. DoEvents lets queued UI messages run but adds no delay
                    ' between attempts.
                    System.Windows.Forms.Application.DoEvents()
                    cnt -= 1
                    If cnt > 0 Then
                        Continue Do
                    End If
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Process_Supplier_Record = False
                    Exit Function
                End Try
                Exit Do
            End If
            ' Reached when no unique-id match was found, or on a retry after a failed ID update or
            ' insert, so this lookup is redone on each such pass. Its own failure is not retried.
            cmdSupplierFindID.Parameters("id").Value = UCase(dr("id"))
            Try
                supplier = cmdSupplierFindID.ExecuteScalar()
            Catch ex As Exception
                Write_Log("Failed to execute find ID command for row " & rownum.ToString & " error=" & ex.Message)
                Process_Supplier_Record = False
                Exit Function
            End Try
            ' Matched on ID, so this update also overwrites the stored unique id with the row's
            ' upper-cased Cuniqueid.
            If supplier > 0 Then
                Try
                    cmdSupplierUpdateID.Parameters("company").Value = Encode_String("" & dr("Description"), 20)
                    cmdSupplierUpdateID.Parameters("address1").Value = Encode_String("" & dr("Address1"), 30)
                    cmdSupplierUpdateID.Parameters("address2").Value = Encode_String("" & dr("Address2"), 30)
                    cmdSupplierUpdateID.Parameters("address3").Value = Encode_String("" & dr("Town"), 30)
                    cmdSupplierUpdateID.Parameters("address4").Value = Encode_String("" & dr("County"), 30)
                    cmdSupplierUpdateID.Parameters("contact").Value = "" & dr("Contact")
                    cmdSupplierUpdateID.Parameters("tel").Value = "" & dr("Telephone")
                    cmdSupplierUpdateID.Parameters("fax").Value = "" & dr("Fax")
                    cmdSupplierUpdateID.Parameters("email").Value = Encode_String("" & dr("Email"), 56)
                    cmdSupplierUpdateID.Parameters("comments").Value = "" & dr("Comment")
                    cmdSupplierUpdateID.Parameters("ccountry").Value = Encode_String("" & dr("Country"), 20)
                    cmdSupplierUpdateID.Parameters("cmailbox").Value = "" & dr("Cmailbox")
                    cmdSupplierUpdateID.Parameters("cwebsite").Value = Encode_String("" & dr("URL"), 40)
                    cmdSupplierUpdateID.Parameters("cpostcode").Value = "" & dr("PostCode")
                    cmdSupplierUpdateID.Parameters("ldefault").Value = dr("Ldefault")
                    cmdSupplierUpdateID.Parameters("dtlastedit").Value = Date.Now
                    cmdSupplierUpdateID.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                    cmdSupplierUpdateID.Parameters("id").Value = dr("ID")
                    cmdSupplierUpdateID.ExecuteScalar()
                Catch ex As Exception
                    System.Windows.Forms.Application.DoEvents()
                    cnt -= 1
                    ' Clearing supplier sends the retry back through the ID lookup. If the record
                    ' is gone by then, the next attempt becomes an insert.
                    supplier = 0
                    If cnt > 0 Then
                        Continue Do
                    End If
                    Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Process_Supplier_Record = False
                    Exit Function
                End Try
                Exit Do
            End If
            ' Neither lookup matched, so the row is inserted.
            Try
                cmdSupplierInsert.Parameters("id").Value = dr("ID")
                cmdSupplierInsert.Parameters("company").Value = Encode_String("" & dr("Description"), 20)
                cmdSupplierInsert.Parameters("address1").Value = Encode_String("" & dr("Address1"), 30)
                cmdSupplierInsert.Parameters("address2").Value = Encode_String("" & dr("Address2"), 30)
                cmdSupplierInsert.Parameters("address3").Value = Encode_String("" & dr("Town"), 30)
                cmdSupplierInsert.Parameters("address4").Value = Encode_String("" & dr("County"), 30)
                cmdSupplierInsert.Parameters("contact").Value = "" & dr("Contact")
                cmdSupplierInsert.Parameters("tel").Value = "" & dr("Telephone")
                cmdSupplierInsert.Parameters("fax").Value = "" & dr("Fax")
                cmdSupplierInsert.Parameters("email").Value = Encode_String("" & dr("Email"), 56)
                cmdSupplierInsert.Parameters("comments").Value = "" & dr("Comment")
                cmdSupplierInsert.Parameters("ccountry").Value = Encode_String("" & dr("Country"), 20)
                cmdSupplierInsert.Parameters("cmailbox").Value = "" & dr("Cmailbox")
                cmdSupplierInsert.Parameters("cwebsite").Value = Encode_String("" & dr("URL"), 40)
                cmdSupplierInsert.Parameters("cpostcode").Value = "" & dr("PostCode")
                cmdSupplierInsert.Parameters("ldefault").Value = dr("Ldefault")
                cmdSupplierInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
                cmdSupplierInsert.Parameters("dtlastedit").Value = Date.Now
                cmdSupplierInsert.ExecuteScalar()
            Catch ex As Exception
                System.Windows.Forms.Application.DoEvents()
                ' The retry runs the ID lookup again before writing. If the record now exists, the
                ' next attempt becomes an update rather than a second insert.
                cnt -= 1
                If cnt > 0 Then
                    Continue Do
                End If
                Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                Process_Supplier_Record = False
                Exit Function
            End Try
            Exit Do
        Loop
        ' Reached only through Exit Do, after a write returned without throwing.
        Process_Supplier_Record = True
    End Function

End Module
