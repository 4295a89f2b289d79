Imports System.Data.SqlClient
Imports System.Data.OleDb

Module Verify

    Public Sub Verify_Settings()

        If Beltarix.Test_Connection() = False Then

        End If

    End Sub

    ''' <summary>
    ''' True when the Visual FoxPro OLE DB provider can open the C:\Touch\Data folder; any failure,
    ''' a missing provider included, returns False.
    ''' </summary>
    Public Function Test_Connection_Data() As Boolean
        Try
            Using OleConnection As New OleDb.OleDbConnection("provider=vfpoledb.1;Data Source=""C:\Touch\Data"";Password="""";" & " Collating Sequence=MACHINE")
                OleConnection.Open()
                OleConnection.Close()
                OleConnection.Dispose()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try


    End Function

    Public Function Test_Connection_Sales() As Boolean
        Try
            ' Same open-and-close test against the Livefeed folder.
            Using OleConnection As New OleDb.OleDbConnection("provider=vfpoledb.1;Data Source=""C:\Touch\Beltarix\Livefeed"";Password="""";" & " Collating Sequence=MACHINE")
                OleConnection.Open()
                OleConnection.Close()
                OleConnection.Dispose()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the server opens and the query fills. On success BeltarixTills is
    ''' reloaded with the ECR_TYPE 7 tills that Verify_Linkage and Verify_Linkages read.
    ''' </summary>
    Public Function Test_Connection_Sql() As Boolean
        Try

            ' Beltarix/Trusted selects Windows authentication; otherwise the configured user and coded
            ' password are used. Values are wrapped in double quotes so separators inside them do
            ' not split the string.
            Dim mConnection As String = "Data Source=""" & GlobalData.cfgSettings.Read_Config_Value("Beltarix/Address", "localhost\garbevan") & """;" & _
                                        IIf(GlobalData.cfgSettings.Read_Config_Value("Beltarix/Trusted", False), _
                                                "Integrated Security=True;", _
                                                "User Id=""" & GlobalData.cfgSettings.Read_Config_Value("Beltarix/Username", "TRAYAPP") & """;Password=""" & _
                                                GlobalData.cfgSettings.Read_Coded_Value("Beltarix/Password", "PASSWORD_PLACEHOLDER") & """;") & _
                                        "Database=" & Chr(34) & GlobalData.cfgSettings.Read_Config_Value("Beltarix/Catalog", "InnovateCentral") & Chr(34)

            Using SqlCon As New SqlConnection(mConnection)
                SqlCon.Open()
                Dim SqlDa As New SqlDataAdapter("SELECT TIllIdx,TILL_Code, TILL_Code + ' - ' + Description as Description, UseSerial FROM Till_ECR WHERE ECR_TYPE=7", SqlCon)


                'fill config data from SQL
                GlobalData.GlobalDataset.BeltarixTills.Clear()
                ' Cleared before the fill, so a failed query leaves the table empty rather than
                ' holding earlier rows.
                GlobalData.GlobalDataset.BeltarixTills.AcceptChanges()
                SqlDa.Fill(GlobalData.GlobalDataset, "BeltarixTills")

                SqlCon.Close()
                SqlCon.Dispose()
            End Using

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' True when some till has a TIllIdx equal to the configured Touch/TillId and UseSerial 0; an
    ''' empty BeltarixTills gives False.
    ''' </summary>
    Public Function Verify_Linkage() As Boolean

        Dim result As Boolean = False
        For Each mTill As DataSet1.BeltarixTillsRow In GlobalData.GlobalDataset.BeltarixTills
            If mTill("TIllIdx").ToString = GlobalData.cfgSettings.Read_Config_Value("Touch/TillId", "") And mTill("UseSerial") = 0 Then
                result = True
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' The third field of each TillLinks child must name a till present in BeltarixTills. Entries
    ''' without exactly three fields are skipped, and a missing TillLinks node gives True.
    ''' </summary>
    Public Function Verify_Linkages() As Boolean
        Dim mData As New DataView(GlobalData.GlobalDataset.BeltarixTills)
        GlobalData.cfgSettings.Get_First_Node("TillLinks")

        If Not IsNothing(GlobalData.cfgSettings.nodeConfig) Then
            'Cycle through settings and detect serial number fields
            Dim mValue As String()
            For i As Integer = 0 To GlobalData.cfgSettings.nodeConfig.ChildNodes.Count - 1
                'Format is TillCode,sTxNumber,TillId
                mValue = Split(GlobalData.cfgSettings.nodeConfig.ChildNodes.Item(i).InnerText, ",")
                If mValue.Length = 3 Then
                    ' Quotes are doubled so the value stays a single RowFilter string literal.
                    mData.RowFilter = "TillIdx='" & Replace(mValue(2), "'", "''") & "'"
                    If mData.Count <= 0 Then
                        'one of the tills in the xml lists doesn't exist in the document
                        Return False
                    End If
                End If
            Next
        End If
        Return True
    End Function

End Module
