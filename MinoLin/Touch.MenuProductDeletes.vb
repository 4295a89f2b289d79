' Applies incoming records held in DataRow objects to the database through prepared OleDb commands
' kept at module level. A menu row is written by filling the add command's named parameters and
' executing it, with repeated attempts on failure. Each delete routine first runs a find command
' that returns a match count, and only runs the matching delete when that count is positive, so
' records that are already gone count as success. Supplier, group, PLU and department deletes try
' the uppercased unique id first and fall back to the row's ID code when nothing matches. Every
' database failure is written to the log and reported as False.
Imports System.Data.OleDb
Imports MinoLin.Auxfunctions
Imports MinoLin.Log

Partial Module Touch
    
    ''' <summary>
    ''' Copies the menu number, title and the sixteen option and description pairs from the row into
    ''' the add command and executes it. Returns True once one execution succeeds; rownum is used
    ''' only in the failure log message.
    ''' </summary>
    Function Process_Menu_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        ' Counts attempts, not retries: each exception decrements it, so the command runs at most
        ' 20 times; after the 20th failure tries reaches 0, the error is logged and False is
        ' returned.
        Dim tries As Integer = 20
        While True
            Try
                cmdMenuAdd.Parameters("Menuno").Value = dr("MenuNumber")
                cmdMenuAdd.Parameters("Title").Value = dr("Title")
                cmdMenuAdd.Parameters("Option1").Value = dr("MenuOption1")
                cmdMenuAdd.Parameters("Des1").Value = dr("MenuDes1")
                cmdMenuAdd.Parameters("Option2").Value = dr("MenuOption2")
                cmdMenuAdd.Parameters("Des2").Value = dr("MenuDes2")
                cmdMenuAdd.Parameters("Option3").Value = dr("MenuOption3")
                cmdMenuAdd.Parameters("Des3").Value = dr("MenuDes3")
                cmdMenuAdd.Parameters("Option4").Value = dr("MenuOption4")
                cmdMenuAdd.Parameters("Des4").Value = dr("MenuDes4")
                cmdMenuAdd.Parameters("Option5").Value = dr("MenuOption5")
                cmdMenuAdd.Parameters("Des5").Value = dr("MenuDes5")
                cmdMenuAdd.Parameters("Option6").Value = dr("MenuOption6")
                cmdMenuAdd.Parameters("Des6").Value = dr("MenuDes6")
                cmdMenuAdd.Parameters("Option7").Value = dr("MenuOption7")
                cmdMenuAdd.Parameters("Des7").Value = dr("MenuDes7")
                cmdMenuAdd.Parameters("Option8").Value = dr("MenuOption8")
                cmdMenuAdd.Parameters("Des8").Value = dr("MenuDes8")
                cmdMenuAdd.Parameters("Option9").Value = dr("MenuOption9")
                cmdMenuAdd.Parameters("Des9").Value = dr("MenuDes9")
                cmdMenuAdd.Parameters("Option10").Value = dr("MenuOption10")
                cmdMenuAdd.Parameters("Des10").Value = dr("MenuDes10")
                cmdMenuAdd.Parameters("Option11").Value = dr("MenuOption11")
                cmdMenuAdd.Parameters("Des11").Value = dr("MenuDes11")
                cmdMenuAdd.Parameters("Option12").Value = dr("MenuOption12")
                cmdMenuAdd.Parameters("Des12").Value = dr("MenuDes12")
                cmdMenuAdd.Parameters("Option13").Value = dr("MenuOption13")
                cmdMenuAdd.Parameters("Des13").Value = dr("MenuDes13")
                cmdMenuAdd.Parameters("Option14").Value = dr("MenuOption14")
                cmdMenuAdd.Parameters("Des14").Value = dr("MenuDes14")
                cmdMenuAdd.Parameters("Option15").Value = dr("MenuOption15")
                cmdMenuAdd.Parameters("Des15").Value = dr("MenuDes15")
                cmdMenuAdd.Parameters("Option16").Value = dr("MenuOption16")
                cmdMenuAdd.Parameters("Des16").Value = dr("MenuDes16")
                ' Parameters are reassigned on every pass through the loop, so each retry sends
                ' the same row values.
                cmdMenuAdd.ExecuteScalar()
            Catch ex As Exception
                ' Lets pending window messages be processed before the next attempt; there is no
                ' other pause between retries.
                Application.DoEvents()
                tries = tries - 1
                If tries > 0 Then
                    Continue While
                End If
                Write_Log("Failed to add row " & rownum.ToString & " error=" & ex.Message)
                Return False
            End Try
            ' Reached only after a successful execute, leaving the loop so the function returns
            ' True.
            Exit While
        End While
        Return True
    End Function

    ''' <summary>
    ''' Tax rows are matched only by the numeric ID code. A missing record is not an error: with a
    ''' zero count nothing is deleted and True is returned.
    ''' </summary>
    Function Process_Tax_Delete(ByVal dr As DataRow) As Boolean
        ' Val takes the leading number of the value, so "12abc" becomes 12 and text with no
        ' leading digits becomes 0.
        cmdTaxFind.Parameters("number").Value = Val(dr("ID_Code"))
        Dim count As Integer
        Try
            ' The find command must return a count. A Nothing result converts to 0 and is treated
            ' as no match, while a value CInt cannot convert throws and is logged as a find
            ' failure.
            count = CInt(cmdTaxFind.ExecuteScalar())
        Catch ex As Exception
            Write_Log("Failed to execute find tax command error=" & ex.Message)
            Return False
        End Try
        If count > 0 Then
            Try
                cmdTaxDelete.Parameters("number").Value = Val(dr("ID_Code"))
                cmdTaxDelete.ExecuteScalar()
            Catch ex As Exception
                Application.DoEvents()
                Write_Log("Failed to delete tax error=" & ex.Message)
                Return False
            End Try
        End If
        Return True
	End Function
	
	''' <summary>
	''' Deletes by the uppercased unique id when that finds a match, otherwise by the ID code, so at
	''' most one of the two delete commands runs per row. Returns True when neither lookup matches.
	''' </summary>
	Function Process_Supplier_Delete(ByVal dr As DataRow) As Boolean
		Dim count As Integer
		cmdSupplierFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
		Try
			count = CInt(cmdSupplierFind.ExecuteScalar())
		Catch ex As Exception
			Write_Log("Failed to execute find command for supplier error=" & ex.Message)
			Return False
		End Try
		If count > 0 Then
			Try
				cmdSupplierDelete.Parameters("cuniqueid").Value = UCase(dr("CUNIQUEID"))
				cmdSupplierDelete.ExecuteScalar()
			Catch ex As Exception
                Application.DoEvents()
				Write_Log("Failed to delete supplier error=" & ex.Message)
				Return False
			End Try
		Else
			' The fallback lookup is reached only when the unique-id count is zero or less.
			cmdSupplierFindID.Parameters("id").Value = UCase(dr("id_code"))
			Try
				count = CInt(cmdSupplierFindID.ExecuteScalar())
			Catch ex As Exception
				Write_Log("Failed to execute find ID command for supplier error=" & ex.Message)
				Return False
			End Try
			If count > 0 Then
				Try
					' The delete receives the ID code exactly as read from the row, without the
					' UCase applied to the lookup value.
					cmdSupplierDeleteID.Parameters("id").Value = dr("ID_code")
					cmdSupplierDeleteID.ExecuteScalar()
				Catch ex As Exception
                    Application.DoEvents()
					Write_Log("Failed to delete supplier error=" & ex.Message)
					Return False
				End Try
			End If
		End If
		Return True
    End Function
    
	''' <summary>
	''' Same two-stage lookup as the supplier delete, using the group commands: unique id first, and
	''' the ID code only when the first count is not positive.
	''' </summary>
	Function Process_Group_Delete(ByVal dr As DataRow) As Boolean
		Dim count As Integer
		cmdGroupFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
		Try
			count = CInt(cmdGroupFind.ExecuteScalar())
		Catch ex As Exception
			Write_Log("Failed to execute find command for group error=" & ex.Message)
			Return False
		End Try
		If count > 0 Then
			Try
				cmdGroupDelete.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
				cmdGroupDelete.ExecuteScalar()
			Catch ex As Exception
                Application.DoEvents()
				Write_Log("Failed to delete group error=" & ex.Message)
				Return False
			End Try
		Else
			cmdGroupFindID.Parameters("id").Value = UCase(dr("id_CODE"))
			Try
				count = CInt(cmdGroupFindID.ExecuteScalar())
			Catch ex As Exception
				Write_Log("Failed to execute find ID command for group error=" & ex.Message)
				Return False
			End Try
			If count > 0 Then
				Try
					cmdGroupDeleteID.Parameters("id").Value = dr("ID_CODE")
					cmdGroupDeleteID.ExecuteScalar()
				Catch ex As Exception
                    Application.DoEvents()
					Write_Log("Failed to delete group error=" & ex.Message)
					Return False
				End Try
			End If
		End If
		Return True
    End Function
    
    ''' <summary>
    ''' Module-level commands reused on every call with only their parameter values changed. They
    ''' must already hold the parameter names used below before Process_PLU_Delete runs.
    ''' </summary>
    Dim cmdPLUFind As OleDbCommand
	Dim cmdPluDelete As OleDbCommand
	Dim cmdPLUDeleteID As OleDbCommand
	Dim cmdPLUFindID As OleDbCommand
	Function Process_PLU_Delete(ByVal dr As DataRow) As Boolean
		Dim count As Integer
		cmdPLUFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
		Try
			count = CInt(cmdPLUFind.ExecuteScalar())
		Catch ex As Exception
			Write_Log("Failed to execute find command for PLU error=" & ex.Message)
			Return False
		End Try
		If count > 0 Then
			Try
				cmdPluDelete.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
				cmdPluDelete.ExecuteScalar()
			Catch ex As Exception
                Application.DoEvents()
				Write_Log("Failed to delete PLU error=" & ex.Message)
				Return False
			End Try
		Else
			' The fallback key is the ID code passed through Encode_String with 14, cut to its
			' first 14 characters by Mid, trimmed of surrounding spaces and uppercased. A result
			' shorter than 14 characters is kept whole.
			cmdPLUFindID.Parameters("Plu").Value = UCase(Trim(Mid(Encode_String(CStr(dr("ID_CODE")), 14), 1, 14)))
			Try
				count = CInt(cmdPLUFindID.ExecuteScalar())
			Catch ex As Exception
				Write_Log("Failed to execute find ID for PLU  error=" & ex.Message)
				Return False
			End Try
			If count > 0 Then
				Try
					' Built the same way as the lookup key, but without UCase.
					cmdPLUDeleteID.Parameters("plu").Value = Trim(Mid(Encode_String(CStr(dr("ID_CODE")), 14), 1, 14))
					cmdPLUDeleteID.ExecuteScalar()
				Catch ex As Exception
                    Application.DoEvents()
					Write_Log("Failed to Delete PLU error=" & ex.Message)
					Return False
				End Try
			End If
		End If
		Return True
    End Function
    
	''' <summary>
	''' Follows the supplier pattern with the department commands. Both delete failures log the same
	''' message, so the log does not show which stage failed.
	''' </summary>
	Function Process_Department_Delete(ByVal dr As DataRow) As Boolean
		Dim count As Integer
		cmdDepartmentFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
		Try
			count = CInt(cmdDepartmentFind.ExecuteScalar())
		Catch ex As Exception
			Write_Log("Failed to execute find command for department error=" & ex.Message)
			Return False
		End Try
		If count > 0 Then
			Try
				cmdDepartmentDelete.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
				cmdDepartmentDelete.ExecuteScalar()
			Catch ex As Exception
                Application.DoEvents()
				Write_Log("Failed to department error=" & ex.Message)
				Return False
			End Try
		Else
			' Used only when no department matched the unique id; the lookup value is uppercased
			' like the one in the first stage.
			cmdDepartmentFindID.Parameters("id").Value = UCase(dr("ID_code"))
			Try
				count = CInt(cmdDepartmentFindID.ExecuteScalar())
			Catch ex As Exception
				Write_Log("Failed to execute find ID command for department error=" & ex.Message)
				Return False
			End Try
			If count > 0 Then
				Try
					cmdDepartmentDeleteID.Parameters("id").Value = dr("ID_code")
					cmdDepartmentDeleteID.ExecuteScalar()
				Catch ex As Exception
                    Application.DoEvents()
					Write_Log("Failed to department error=" & ex.Message)
					Return False
				End Try
			End If
		End If
		Return True
    End Function
    
	
    ''' <summary>
    ''' Like the tax delete, condiments are matched only by the Val of the ID code, and a zero count
    ''' returns True without deleting anything.
    ''' </summary>
    Function Process_Condiment_Delete(ByVal dr As DataRow) As Boolean
        cmdCondimentFind.Parameters("number").Value = Val(dr("ID_Code"))
        Dim count As Integer
        Try
            count = CInt(cmdCondimentFind.ExecuteScalar())
        Catch ex As Exception
            Write_Log("Failed to execute find command for Condiment error=" & ex.Message)
            Return False
        End Try
        ' A count above 1 still leads to a single execution of the delete command.
        If count > 0 Then
            Try
                cmdCondimentDelete.Parameters("number").Value = Val(dr("ID_Code"))
                cmdCondimentDelete.ExecuteScalar()
            Catch ex As Exception
                ' Lets pending window messages be processed before the failure is logged and False
                ' is returned; this delete is not retried.
                Application.DoEvents()
                Write_Log("Failed to delete condiment error=" & ex.Message)
                Return False
            End Try
        End If
        Return True
    End Function


End Module
