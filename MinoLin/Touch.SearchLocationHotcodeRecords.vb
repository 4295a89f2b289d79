' Writes imported DataRow values into database tables through prepared OleDb commands. Each
' Process_*_Record function runs a find command to count matching rows, then updates the existing
' row or inserts a new one. A write that throws is retried up to 20 times before the row is logged
' and reported as failed. The commands are shared module-level objects, so they must be built with
' their named parameters before any call, and calls must not overlap because each call overwrites
' the parameter values. Stock records differ from the rest: they return 0 or -1, choose between
' two update commands by job type, and finish by running cmdStockStockUpdate.
Imports System.Data.OleDb

Partial Module Touch

   ''' <summary>
   ''' Find, insert and update commands for the short customer search record.
   ''' Process_CustomerSearch_Record sets their parameters by name on every call, so each command
   ''' must already hold every parameter it names, such as id, name and dtlastedit.
   ''' </summary>
   Dim cmdCustomerSearchFind As OleDbCommand
   Dim cmdCustomerSearchInsert As OleDbCommand
   Dim cmdCustomerSearchUpdate As OleDbCommand

   ''' <summary>
   ''' The same three commands for the fuller customer record, whose parameters also include cfname,
   ''' cmname, clname and ctitle.
   ''' </summary>
   Dim cmdCustomerSearchFullFind As OleDbCommand
   Dim cmdCustomerSearchFullInsert As OleDbCommand
   Dim cmdCustomerSearchFullUpdate As OleDbCommand

   ''' <summary>
   ''' Runs once per stock record, after its level row is written, with the row's CuniqueId bound to
   ''' both CPLUID and CUNIQUEID.
   ''' </summary>
   Dim cmdStockStockUpdate As OleDbCommand

   ''' <summary>
   ''' Upserts one customer search row and returns True on success. rownum is used only in log
   ''' messages. The find result picks the update or insert branch once, so every retry repeats the
   ''' same branch.
   ''' </summary>
   Function Process_CustomerSearch_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean

      ' This assignment sits outside the Try, so an exception from reading the row goes to the
      ' caller rather than to the log.
      cmdCustomerSearchFind.Parameters("id").Value = UCase(dr.Item("id"))
      Dim found As Integer

      Dim retries As Integer = 20

      Try
         ' The scalar result is converted to Integer. A count above zero means update, and an
         ' empty result converts to 0 and leads to insert. An exception here, including a failed
         ' conversion, is logged and returns False before any write is tried.
         found = cmdCustomerSearchFind.ExecuteScalar()
      Catch ex As Exception
         Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
         Return False
      End Try

      ' retries starts at 20 and drops by one per failed write. After the 20th failure it is 0,
      ' the Continue Do is skipped, and the row is logged and rejected, so the write is tried 20
      ' times in all. Exit Do is the only way out on success.
      Do

         If found > 0 Then

            Try

               ' Update values are passed exactly as read from the row, unlike the insert branch,
               ' which sends each text value through Encode_String.
               cmdCustomerSearchUpdate.Parameters("name").Value = dr.Item("name")
               cmdCustomerSearchUpdate.Parameters("postcode").Value = dr.Item("postcode")
               cmdCustomerSearchUpdate.Parameters("tel").Value = dr.Item("telephone")
               cmdCustomerSearchUpdate.Parameters("cmobile").Value = dr.Item("cmobile")
               cmdCustomerSearchUpdate.Parameters("tel2").Value = dr.Item("tel2")
               cmdCustomerSearchUpdate.Parameters("fax").Value = dr.Item("fax")
               cmdCustomerSearchUpdate.Parameters("addressid").Value = dr.Item("caddressid")
               ' The timestamp is taken again on every attempt, so a retried write carries the
               ' time of the attempt that succeeded.
               cmdCustomerSearchUpdate.Parameters("dtlastedit").Value = Date.Now
               cmdCustomerSearchUpdate.Parameters("id").Value = dr.Item("id")
               cmdCustomerSearchUpdate.ExecuteScalar()
               Exit Do
            Catch ex As Exception
               ' DoEvents lets the Windows Forms message loop run between attempts. Nothing else
               ' delays the retry, so all 20 attempts can pass in quick succession.
               Application.DoEvents()
               retries -= 1
               If retries > 0 Then
                  Continue Do
               End If
               Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
               Return False
            End Try


         Else

            Try
               ' Each insert value goes through Auxfunctions.Encode_String with its own length
               ' argument, for example 20 for id, 30 for name and 12 for postcode.
               cmdCustomerSearchInsert.Parameters("id").Value = Auxfunctions.Encode_String(dr.Item("id"), 20)
               cmdCustomerSearchInsert.Parameters("name").Value = Auxfunctions.Encode_String(dr.Item("name"), 30)
               cmdCustomerSearchInsert.Parameters("postcode").Value = Auxfunctions.Encode_String(dr.Item("postcode"), 12)
               cmdCustomerSearchInsert.Parameters("tel").Value = Auxfunctions.Encode_String(dr.Item("telephone"), 20)
               cmdCustomerSearchInsert.Parameters("cmobile").Value = Auxfunctions.Encode_String(dr.Item("cmobile"), 20)

               cmdCustomerSearchInsert.Parameters("tel2").Value = Auxfunctions.Encode_String(dr.Item("tel2"), 20)
               cmdCustomerSearchInsert.Parameters("fax").Value = Auxfunctions.Encode_String(dr.Item("fax"), 20)
               cmdCustomerSearchInsert.Parameters("addressid").Value = Auxfunctions.Encode_String(dr.Item("caddressid"), 10)
               cmdCustomerSearchInsert.Parameters("dtlastedit").Value = Date.Now
               cmdCustomerSearchInsert.ExecuteScalar()
               Exit Do
            Catch ex As Exception
               Application.DoEvents()
               retries -= 1
               If retries > 0 Then
                  Continue Do
               End If
               Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
               Return False
            End Try

         End If
      Loop


      Return True

   End Function

   ''' <summary>
   ''' Follows the same find-then-update-or-insert flow and 20-attempt retry as
   ''' Process_CustomerSearch_Record. The difference is that every value, in both branches, is bound
   ''' as read from the row with no encoding.
   ''' </summary>
   Function Process_CustomerSearchFull_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean

      cmdCustomerSearchFullFind.Parameters("id").Value = UCase(dr.Item("id"))
      Dim found As Integer

      Dim retries As Integer = 20

      Try
         found = cmdCustomerSearchFullFind.ExecuteScalar()
      Catch ex As Exception
         Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
         Return False
      End Try

      Do

         If found > 0 Then

            Try

               cmdCustomerSearchFullUpdate.Parameters("cfname").Value = dr.Item("cfname")
               cmdCustomerSearchFullUpdate.Parameters("cmname").Value = dr.Item("cmname")
               cmdCustomerSearchFullUpdate.Parameters("clname").Value = dr.Item("clname")
               cmdCustomerSearchFullUpdate.Parameters("postcode").Value = dr.Item("postcode")
               cmdCustomerSearchFullUpdate.Parameters("ctitle").Value = dr.Item("ctitle")
               cmdCustomerSearchFullUpdate.Parameters("tel").Value = dr.Item("telephone")
               cmdCustomerSearchFullUpdate.Parameters("cmobile").Value = dr.Item("cmobile")
               cmdCustomerSearchFullUpdate.Parameters("tel2").Value = dr.Item("tel2")
               cmdCustomerSearchFullUpdate.Parameters("fax").Value = dr.Item("fax")
               cmdCustomerSearchFullUpdate.Parameters("addressid").Value = dr.Item("caddressid")
               cmdCustomerSearchFullUpdate.Parameters("dtlastedit").Value = Date.Now
               cmdCustomerSearchFullUpdate.Parameters("id").Value = dr.Item("id")
               cmdCustomerSearchFullUpdate.ExecuteScalar()
               Exit Do
            Catch ex As Exception
               Application.DoEvents()
               retries -= 1
               If retries > 0 Then
                  Continue Do
               End If
               Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
               Return False
            End Try


         Else

            Try
               ' Unlike the short insert, id here is the row's own value, neither upper-cased nor
               ' encoded.
               cmdCustomerSearchFullInsert.Parameters("id").Value = dr.Item("id")
               cmdCustomerSearchFullInsert.Parameters("cfname").Value = dr.Item("cfname")
               cmdCustomerSearchFullInsert.Parameters("cmname").Value = dr.Item("cmname")
               cmdCustomerSearchFullInsert.Parameters("clname").Value = dr.Item("clname")
               cmdCustomerSearchFullInsert.Parameters("postcode").Value = dr.Item("postcode")
               cmdCustomerSearchFullInsert.Parameters("ctitle").Value = dr.Item("ctitle")
               cmdCustomerSearchFullInsert.Parameters("tel").Value = dr.Item("telephone")
               cmdCustomerSearchFullInsert.Parameters("cmobile").Value = dr.Item("cmobile")
               cmdCustomerSearchFullInsert.Parameters("tel2").Value = dr.Item("tel2")
               cmdCustomerSearchFullInsert.Parameters("fax").Value = dr.Item("fax")
               cmdCustomerSearchFullInsert.Parameters("addressid").Value = dr.Item("caddressid")
               cmdCustomerSearchFullInsert.Parameters("dtlastedit").Value = Date.Now
               cmdCustomerSearchFullInsert.ExecuteScalar()
               Exit Do
            Catch ex As Exception
               Application.DoEvents()
               retries -= 1
               If retries > 0 Then
                  Continue Do
               End If
               Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
               Return False
            End Try

         End If
      Loop


      Return True

   End Function

   ''' <summary>
   ''' Runs cmdLocationPurge once, with no parameters and no retry. Returns False after logging if
   ''' it throws, and True otherwise.
   ''' </summary>
   Public Function Purge_Location_Records() As Boolean

      Try
         cmdLocationPurge.ExecuteScalar()
      Catch ex As Exception
         Application.DoEvents()
         Log.Write_Log("Failed to purge location records error=" & ex.Message)
         Return False
      End Try


      Return True

   End Function

   ''' <summary>
   ''' Upserts one location row keyed on the upper-cased Cuniqueid, using the same 20-attempt retry
   ''' loop. Both branches encode ctype to length 1, ccode and cbranchid to 10, and cdesc to 30.
   ''' ldefault and nbranch are passed through unchanged.
   ''' </summary>
   Public Function Process_Location_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean

      cmdLocationFind.Parameters("cuniqueid").Value = UCase(dr.Item("Cuniqueid"))
      Dim found As Integer

      Dim retries As Integer = 20

      Try
         found = cmdLocationFind.ExecuteScalar()
      Catch ex As Exception
         Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
         Return False
      End Try

      Do

         If found > 0 Then

            Try
               cmdLocationUpdate.Parameters("ctype").Value = Auxfunctions.Encode_String(dr.Item("ctype"), 1)
               cmdLocationUpdate.Parameters("ccode").Value = Auxfunctions.Encode_String(dr.Item("ccode"), 10)
               cmdLocationUpdate.Parameters("cdesc").Value = Auxfunctions.Encode_String(dr.Item("cdesc"), 30)
               cmdLocationUpdate.Parameters("cbranchid").Value = Auxfunctions.Encode_String(dr.Item("cbranchid"), 10)
               cmdLocationUpdate.Parameters("ldefault").Value = dr.Item("ldefault")
               cmdLocationUpdate.Parameters("nbranch").Value = dr.Item("nbranch")
               ' The same parameter order is used in the insert branch below, with cuniqueid bound
               ' last as read from the row.
               cmdLocationUpdate.Parameters("dtlastedit").Value = Date.Now()
               cmdLocationUpdate.Parameters("cuniqueid").Value = dr.Item("cuniqueid")
               cmdLocationUpdate.ExecuteScalar()
               Exit Do
            Catch ex As Exception
               Application.DoEvents()
               retries -= 1
               If retries > 0 Then
                  Continue Do
               End If
               Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
               Return False
            End Try


         Else

            Try
               cmdLocationInsert.Parameters("ctype").Value = Auxfunctions.Encode_String(dr.Item("ctype"), 1)
               cmdLocationInsert.Parameters("ccode").Value = Auxfunctions.Encode_String(dr.Item("ccode"), 10)
               cmdLocationInsert.Parameters("cdesc").Value = Auxfunctions.Encode_String(dr.Item("cdesc"), 30)
               cmdLocationInsert.Parameters("cbranchid").Value = Auxfunctions.Encode_String(dr.Item("cbranchid"), 10)
               cmdLocationInsert.Parameters("ldefault").Value = dr.Item("ldefault")
               cmdLocationInsert.Parameters("nbranch").Value = dr.Item("nbranch")
               cmdLocationInsert.Parameters("dtlastedit").Value = Date.Now()
               cmdLocationInsert.Parameters("cuniqueid").Value = dr.Item("cuniqueid")
               cmdLocationInsert.ExecuteScalar()
               Exit Do
            Catch ex As Exception
               Application.DoEvents()
               retries -= 1
               If retries > 0 Then
                  Continue Do
               End If
               Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
               Return False
            End Try

         End If
      Loop


      Return True

   End Function

   ''' <summary>
   ''' Returns -1 if the reindex command throws and 0 otherwise. This follows the integer convention
   ''' of Process_Stock_Record rather than True/False.
   ''' </summary>
   Public Function StockLevelReindex() As Integer

      Try
         cmdStockLevelReindex.ExecuteScalar()
      Catch ex As Exception
         Log.Write_Log("Failed to execute re-index command error=" & ex.Message)
         Return -1
      End Try

      ' Assigning to the function name sets the return value, and the function then ends normally.
      StockLevelReindex = 0

   End Function

   ''' <summary>
   ''' Writes one stock level row and then updates the stock table. Returns 0 on success or -1 after
   ''' any logged failure. The caller therefore tests for -1, not False.
   ''' </summary>
   Public Function Process_Stock_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Integer

      Dim found As Integer
      Dim retries As Integer = 20


      ' The find matches on the pair of item id and location id. Unlike the other finds here,
      ' neither key is upper-cased.
      cmdLevelFind.Parameters("CPLUID").Value = dr.Item("CUNIQUEID")
      cmdLevelFind.Parameters("CLOCID").Value = dr.Item("Location_ID")

      Try
         found = cmdLevelFind.ExecuteScalar()
      Catch ex As Exception
         Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
         Return -1
      End Try

      Do

         If found > 0 Then

            ' Job_Type is upper-cased before comparison, so "adjust" and "Adjust" both route an
            ' existing row to cmdLevelUpdate, and any other value goes to cmdLevelSet. Both
            ' commands receive the same four parameters, so the difference lies in the commands
            ' themselves.
            If UCase(dr.Item("Job_Type")) = "ADJUST" Then
               Try
                  cmdLevelUpdate.Parameters("CLOCID").Value = dr.Item("Location_id")
                  cmdLevelUpdate.Parameters("CPLUID").Value = dr.Item("CUNIQUEID")
                  cmdLevelUpdate.Parameters("NSTOCKLVL").Value = dr.Item("Value")
                  cmdLevelUpdate.Parameters("dtlastedit").Value = Date.Now()
                  cmdLevelUpdate.ExecuteScalar()
                  Exit Do
               Catch ex As Exception
                  Application.DoEvents()
                  retries -= 1
                  If retries > 0 Then
                     Continue Do
                  End If
                  Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                  Return -1
               End Try

            Else

               Try
                  cmdLevelSet.Parameters("CLOCID").Value = dr.Item("Location_id")
                  cmdLevelSet.Parameters("CPLUID").Value = dr.Item("CUNIQUEID")
                  cmdLevelSet.Parameters("NSTOCKLVL").Value = dr.Item("Value")
                  cmdLevelSet.Parameters("dtlastedit").Value = Date.Now()
                  cmdLevelSet.ExecuteScalar()
                  Exit Do

               Catch ex As Exception
                  Application.DoEvents()
                  retries -= 1
                  If retries > 0 Then
                     Continue Do
                  End If
                  Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                  Return -1
               End Try

            End If


         Else

            Try
               ' A new level row gets a fresh key from Create_Foxpro_Guid, while CPLUID ties it to
               ' the item. Both on-order fields start at 0 and the three date parameters are set
               ' to Nothing.
               cmdLevelInsert.Parameters("CUNIQUEID").Value = Create_Foxpro_Guid()
               cmdLevelInsert.Parameters("CPLUID").Value = dr.Item("CuniqueId")
               cmdLevelInsert.Parameters("NSTOCKLVL").Value = dr.Item("Value")
               cmdLevelInsert.Parameters("DLASTSOLD").Value = Nothing
               cmdLevelInsert.Parameters("DLASTRECV").Value = Nothing
               cmdLevelInsert.Parameters("NONORDER").Value = 0
               cmdLevelInsert.Parameters("DDUEDATE").Value = Nothing
               cmdLevelInsert.Parameters("CLOCID").Value = dr.Item("Location_Id")
               ' NBranch is read from the incoming row here and is used only when inserting.
               cmdLevelInsert.Parameters("NBRANCH").Value = dr.Item("NBranch")
               cmdLevelInsert.Parameters("dtlastedit").Value = Date.Now()
               cmdLevelInsert.Parameters("NONORDERU").Value = 0
               cmdLevelInsert.ExecuteScalar()
               Exit Do

            Catch ex As Exception
               ' Unlike every other write in this module, a failed insert is not retried: it is
               ' logged and returns -1 at once.
               Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
               Return -1
            End Try

         End If

      Loop

      ' Reached only after the level write succeeded. If this command fails, the function returns
      ' -1 even though the level row is already written, because no transaction wraps the two
      ' commands.
      Try
         cmdStockStockUpdate.Parameters("CPLUID").Value = dr.Item("CuniqueId")
         cmdStockStockUpdate.Parameters("CUNIQUEID").Value = dr.Item("CuniqueId")
         cmdStockStockUpdate.ExecuteScalar()

      Catch ex As Exception
         Log.Write_Log("Failed to update stock.stock " & rownum.ToString & " error=" & ex.Message)
         Return -1
      End Try


      ' Reached only when both the level write and the stock update succeeded.
      Process_Stock_Record = 0

   End Function

   ''' <summary>
   ''' Upserts one hotcode row keyed on the upper-cased HOTCODE, using the usual 20-attempt retry.
   ''' Only ACTION is encoded, to length 20, and HOTCODE is bound as read in both branches.
   ''' </summary>
   Public Function Process_Hotcode_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean

      cmdHotcodeFind.Parameters("HOTCODE").Value = UCase(dr.Item("HOTCODE"))
      Dim found As Integer

      Dim retries As Integer = 20

      Try
         found = cmdHotcodeFind.ExecuteScalar()
      Catch ex As Exception
         Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
         Return False
      End Try

      Do

         If found > 0 Then

            Try
               ' The update sets only ACTION, with HOTCODE as the second parameter in the same
               ' order as the insert below.
               cmdHotcodeUpdate.Parameters("ACTION").Value = Auxfunctions.Encode_String(dr.Item("ACTION"), 20)
               cmdHotcodeUpdate.Parameters("HOTCODE").Value = dr.Item("HOTCODE")
               cmdHotcodeUpdate.ExecuteScalar()
               Exit Do
            Catch ex As Exception
               Application.DoEvents()
               retries -= 1
               If retries > 0 Then
                  Continue Do
               End If
               Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
               Return False
            End Try


         Else

            Try
               cmdHotcodeInsert.Parameters("ACTION").Value = Auxfunctions.Encode_String(dr.Item("ACTION"), 20)
               cmdHotcodeInsert.Parameters("HOTCODE").Value = dr.Item("HOTCODE")
               cmdHotcodeInsert.ExecuteScalar()
               Exit Do
            Catch ex As Exception
               Application.DoEvents()
               retries -= 1
               If retries > 0 Then
                  Continue Do
               End If
               Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
               Return False
            End Try

         End If
      Loop


      Return True

   End Function
End Module
