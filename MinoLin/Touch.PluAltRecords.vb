' Replaces a barcode's alternate SKU rows: the delete command clears them, then the insert command
' adds one per DataTable row. Both shared commands must already hold the parameters named here.
Imports System.Data.OleDb

Partial Module Touch


    Private cmdAltInsert As OleDbCommand
    Private cmdAltDelete As OleDbCommand

    ''' <summary>
    ''' Stops at the first failure and returns False; nothing here undoes the delete or earlier
    ''' inserts.
    ''' </summary>
    Public Function Process_PluAlt_Records(ByRef dt As DataTable, Barcode As String) As Object
        'delete all records first, then insert what we got      
        cmdAltDelete.Parameters("mastersku").Value = UCase(Barcode).Trim
        Try
            cmdAltDelete.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to execute delete command for barcode '" & Barcode & "' Error=" & ex.Message)
            Return False
        End Try

        Dim i As Integer = 0
        ' An empty table just clears the alternates and returns True.
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                i += 1
                cmdAltInsert.Parameters("mastersku").Value = UCase(Barcode).Trim
                cmdAltInsert.Parameters("altsku").Value = UCase(dr("altsku"))
                cmdAltInsert.Parameters("prilev").Value = dr("Prilev")
                cmdAltInsert.Parameters("dtlastEDIT").Value = Date.Now
                cmdAltInsert.Parameters("cuniqueid").Value = dr("cuniqueid")
                Try
                    cmdAltInsert.ExecuteScalar()
                Catch ex As Exception
                    Log.Write_Log("Failed to execute insert command for line " & i.ToString & "' Error=" & ex.Message)
                    Return False
                End Try
            Next
        End If
        Return True

    End Function

End Module
