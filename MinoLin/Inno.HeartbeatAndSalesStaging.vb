' Posts till status to the database and stages sales data in memory. The heartbeat, update-date,
' customer-sync and stock-purge methods each load a parameter onto a reused SqlCommand, open the
' shared connection m_Conn, run the command with ExecuteScalar and discard its result, then close
' the connection. Failures are logged through Log and reported as False or a silent exit. The Add_
' functions only append rows to tables in GlobalData.LocalCopy, and nothing here writes those rows
' to the database. The command objects must already exist, with the named parameters used below,
' before any of these methods run.
Imports System.IO.Ports
Imports System.Management
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports SystemMetrics
Imports Newtonsoft.Json
Imports System.Management.Instrumentation


Partial Module Beltarix

#Region "Constants"

#End Region

#Region "Vars"

    'Reusable command objects, for frequently executed statements. Re-used to avoid
    'the performance hit in repeatedly creating the objects, as there are issues with 
    'SQL connection pooling on the db server which can take find powerful servers to their
    'knees.

    Private cmdUpdateDate As SqlCommand
    Private cmdUpdateHeartbeat As SqlCommand
    Private cmdCustomerSync As SqlCommand
    Private cmdStockPurge As SqlCommand

#End Region

#Region "Public Functions"

    Private Function Purge_Stock(ByVal StockIdx As Guid) As Boolean

        cmdStockPurge.Parameters.Item("@Idx").Value = StockIdx

        Try
            ' The connection is opened unconditionally, so m_Conn is expected to be closed on
            ' entry. Every path after a successful open closes it again before returning.
            m_Conn.Open()
        Catch ex As Exception
            Log.Write_Log("Failed to purge Stock Job (Job Id = " & StockIdx.ToString)
            Log.Write_Log("Message: " & ex.Message)
            Return False
        End Try

        Try
            cmdStockPurge.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to purge Stock Job (Job Id = " & StockIdx.ToString)
            m_Conn.Close()
            Return False
        End Try

        m_Conn.Close()

        Return True

    End Function

    ''' <summary>
    ''' Follows the same open, execute and close pattern as Purge_Stock. A failed open returns False
    ''' without logging, while a failed execution is logged with the till Guid.
    ''' </summary>
    Private Function Update_UpdateDate(ByVal Tillid As Guid) As Boolean

        cmdUpdateDate.Parameters.Item("@TillCode").Value = TillId

        Try
            m_Conn.Open()
        Catch ex As Exception
            Return False
        End Try

        Try
            cmdUpdateDate.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to Update Till Update Date (Till Code = " & TillId.ToString & ")")
            m_Conn.Close()
            Return False
        End Try

        m_Conn.Close()

        Return True

    End Function

    Public Sub Update_Heartbeat(ByVal Tillid As Guid, ByVal Period As Integer)

        ' This runs before any database work, so the tray log is updated even when the heartbeat
        ' cannot be posted.
        TrayAppLog.Update_TrayApp_Log()

        ' Unlike the other methods, the parameter assignment is inside this Try. A missing
        ' parameter therefore ends the call silently instead of throwing. Being a Sub, it gives
        ' callers no way to tell whether the heartbeat was recorded.
        Try
            cmdUpdateHeartbeat.Parameters.Item("@Till_Code").Value = TillId
            cmdUpdateHeartbeat.Parameters.Item("@Period").Value = Period

            m_Conn.Open()
        Catch ex As Exception
            Exit Sub
        End Try


        Try
            cmdUpdateHeartbeat.ExecuteScalar()
        Catch ex As Exception
            Log.Write_Log("Failed to Update Heartbeat (Till Code = " & TillId.ToString & ")")
            m_Conn.Close()
            Exit Sub
        End Try

        m_Conn.Close()

    End Sub

    ''' <summary>
    ''' Ownership of the connection follows who opened it. This method opens and closes m_Conn only
    ''' when its state was Closed on entry. In any other state, Open included, it runs the command
    ''' on the connection as it stands and leaves closing to the caller.
    ''' </summary>
    Public Sub Customer_Sync(ByVal Tillid As Guid)


        cmdCustomerSync.Parameters.Item("@Till_Code").Value = TillId

        'If database connection not already open, open it now and connection must be closed later
        If m_Conn.State = ConnectionState.Closed Then

            Try
                m_Conn.Open()
            Catch ex As Exception
                Exit Sub
            End Try

            Try
                cmdCustomerSync.ExecuteScalar()
            Catch ex As Exception
                Log.Write_Log("Failed to post Customer Sync records (" & ex.Message & ")")
                m_Conn.Close()
                Exit Sub
            End Try

            m_Conn.Close()

        Else

            'Database connection already open - probably being performed by updates thread before updates are applied
            'Just run code
            Try
                ' A failure here is logged, but the connection stays open because it belongs to
                ' whoever opened it.
                cmdCustomerSync.ExecuteScalar()

            Catch ex As Exception
                Log.Write_Log("Failed to post Customer Sync records (" & ex.Message & ")")
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Adds one sale line to the in-memory PluSalesInput table. Any exception, such as an unknown
    ''' column or a value the column type cannot hold, returns False. Because Rows.Add is the last
    ''' step, a failed call leaves no partial row in the table.
    ''' </summary>
    Public Function Add_Sales_Record(ByVal TillCode As String, ByVal SalesDate As DateTime, ByVal Plu As String, ByVal Qty As Decimal, ByVal Value As Decimal, ByVal Desc As String, ByVal VatCode As String, ByVal RefundReason As Integer, ByVal DiscountAmount As Decimal, ByVal DiscountReason As Integer, ByVal MIXAMOUNT As Decimal, ByVal MIXMATCH As Integer, ByVal SERIALNUMBER As String, ByVal CMIXMATCHID As String, ByVal Freetext3 As String, ByVal OperatorID As String, ByVal RecordKey As String, ByVal TransactionNumber As String, ByVal VoidReason As Integer) As Boolean


        Try
            Dim Row As DataRow
            Row = GlobalData.LocalCopy.PluSalesInput.NewRow

            Row("Till_Code") = TillCode
            Row("Plu") = Plu
            Row("SalesDate") = SalesDate
            Row("Quantity") = Qty
            Row("Value") = Value
            ' Desc is the only argument transformed before storage, through
            ' Auxfunctions.Encode_String with 50. Every other field is stored exactly as passed.
            Row("Desc") = Auxfunctions.Encode_String(Desc, 50)
            Row("VatCode") = VatCode
            'v1.76a added refund reason support
            Row("RefundReason") = RefundReason


            Row("DiscountAmount") = DiscountAmount
            Row("DiscountReason") = DiscountReason
            Row("MixAmount") = MIXAMOUNT
            Row("MixMatch") = MIXMATCH
            'Customer specific fields
            Row("SerialNumber") = SERIALNUMBER
            Row("CMIXMATCHID") = CMIXMATCHID
            Row("Freetext3") = Freetext3

            Row("OperatorId") = OperatorId

            'For duplicate removal added in v1.66
            Row("RecordKey") = RecordKey
            Row("TransactionNumber") = TransactionNumber

            Row("VoidReason") = VoidReason

            ' If the table carries constraints, a violation throws here and lands in the same
            ' False return, leaving the table unchanged.
            GlobalData.LocalCopy.PluSalesInput.Rows.Add(Row)

        Catch ex As Exception
            Return False
        End Try


        Return True

    End Function

    ''' <summary>
    ''' Stages a line in TransactionSalesInput using the same pattern as Add_Sales_Record.
    ''' ItemNumber is stored under SubItemNumber, and failures return False without logging.
    ''' </summary>
    Public Function Add_Transaction_Record(ByVal TillCode As String, ByVal SalesDate As DateTime, ByVal ItemNumber As Integer, ByVal Qty As Decimal, ByVal Value As Decimal, ByVal RecordKey As String, ByVal TransactionNumber As String) As Boolean

        Try
            Dim Row As DataRow
            Row = GlobalData.LocalCopy.TransactionSalesInput.NewRow

            Row("TillCode") = TillCode
            Row("SubItemNumber") = ItemNumber
            Row("SalesDate") = SalesDate
            ' DataRow lookups by name ignore case as long as no two columns differ only by case.
            ' That is why QUANTITY and ValUE still reach their columns.
            Row("QUANTITY") = Qty
            Row("ValUE") = Value

            'For duplicate removal added in v1.66
            Row("RecordKey") = RecordKey
            Row("TransactionNumber") = TransactionNumber

            GlobalData.LocalCopy.TransactionSalesInput.Rows.Add(Row)

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Follows the same staging pattern for ClerkSalesInput, recording the OperatorId alongside
    ''' each item, quantity and value.
    ''' </summary>
    Public Function Add_Operator_Record(ByVal TillCode As String, ByVal SalesDate As DateTime, ByVal ItemNumber As Integer, ByVal Qty As Decimal, ByVal Value As Decimal, ByVal OperatorId As String, ByVal RecordKey As String, ByVal TransactionNumber As String) As Boolean

        Try
            Dim Row As DataRow
            Row = GlobalData.LocalCopy.ClerkSalesInput.NewRow

            Row("TillCode") = TillCode
            Row("OperatorId") = OperatorId
            Row("SubItemNumber") = ItemNumber
            Row("SalesDate") = SalesDate
            Row("Quantity") = Qty
            Row("Value") = Value

            'For duplicate removal added in v1.66
            Row("RecordKey") = RecordKey
            Row("TransactionNumber") = TransactionNumber

            GlobalData.LocalCopy.ClerkSalesInput.Rows.Add(Row)

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Copies every listed column of the reader's current record into a new Touch_Allsales row. The
    ''' reader must already be positioned on a row by a successful Read, because this method never
    ''' advances it. The result is a Boolean boxed in the Object return type.
    ''' </summary>
    Public Function Add_All_Sales_Record(ByVal TillCode As String, ByRef dr As OleDb.OleDbDataReader) As Object

        Try
            Dim Row As DataRow
            Row = GlobalData.LocalCopy.Touch_Allsales.NewRow

            ' TillCode must be Guid text. A malformed value throws inside the Try, so the call
            ' returns False and no row is added.
            Row("TillIdx") = New Guid(TillCode)

            ' Reader values, DBNull included, are copied unchanged. A target column that disallows
            ' nulls throws on a DBNull, and the method then returns False.
            Row("TYPE") = dr("TYPE")
            Row("BRANCH") = dr("BRANCH")
            Row("TERMINAL") = dr("TERMINAL")

            Row("TRANSNO") = dr("TRANSNO")

            Row("OPERATOR") = dr("OPERATOR")

            Row("DATE") = dr("DATE")
            Row("TIME") = dr("TIME")

            Row("PLU") = dr("PLU")
            Row("DESC") = dr("DESC")

            Row("QTY") = dr("QTY")
            Row("UNITQTY") = dr("UNITQTY")
            Row("COST") = dr("COST")

            Row("VATCODE") = dr("VATCODE")
            Row("VATAMOUNT") = dr("VATAMOUNT")

            Row("UNITPRICE") = dr("UNITPRICE")
            Row("TOTALPRICE") = dr("TOTALPRICE")

            Row("REFDREASON") = dr("REFDREASON")

            Row("DISCAMOUNT") = dr("DISCAMOUNT")
            Row("DISCREASON") = dr("DISCREASON")

            Row("MIXAMOUNT") = dr("MIXAMOUNT")
            Row("MIXMATCH") = dr("MIXMATCH")

            Row("SHIFTDISC") = dr("SHIFTDISC")
            Row("SHIFTTABLE") = dr("SHIFTTABLE")

            Row("FREETEXT1") = dr("FREETEXT1")
            Row("FREETEXT2") = dr("FREETEXT2")
            Row("FREETEXT3") = dr("FREETEXT3")

            Row("CHANGE") = dr("CHANGE")

            Row("TENDER1") = dr("TENDER1")
            Row("TENDER2") = dr("TENDER2")
            Row("TENDER3") = dr("TENDER3")
            Row("TENDER4") = dr("TENDER4")
            Row("TENDER5") = dr("TENDER5")
            Row("TENDER6") = dr("TENDER6")
            Row("TENDER7") = dr("TENDER7")
            Row("TENDER8") = dr("TENDER8")
            Row("TENDER9") = dr("TENDER9")
            Row("TENDER10") = dr("TENDER10")
            Row("TENDER11") = dr("TENDER11")
            Row("TENDER12") = dr("TENDER12")

            Row("ACCCODE") = dr("ACCCODE")
            Row("ACCREF") = dr("ACCREF")

            Row("CUSTCODE") = dr("CUSTCODE")
            Row("CADDRESSID") = dr("CADDRESSID")
            Row("LOYPOINTS") = dr("LOYPOINTS")
            Row("CHARGE") = dr("CHARGE")
            Row("SHEET") = dr("SHEET")
            Row("CONDIMENT1") = dr("CONDIMENT1")
            Row("CONDIMENT2") = dr("CONDIMENT2")
            Row("CONDIMENT3") = dr("CONDIMENT3")
            Row("REMOTEPRN") = dr("REMOTEPRN")
            Row("PRINTED") = dr("PRINTED")
            Row("FIRST") = dr("FIRST")
            Row("REPORTDATE") = dr("REPORTDATE")
            Row("COVERS") = dr("COVERS")
            Row("SERIALNUM") = dr("SERIALNUM")

            Row("Q1") = dr("Q1")
            Row("Q2") = dr("Q2")
            Row("Q3") = dr("Q3")

            Row("QTYDES") = dr("QTYDES")
            Row("PRICECHG") = dr("PRICECHG")
            Row("CD_NO") = dr("CD_NO")
            Row("EXPORT1") = dr("EXPORT1")
            Row("EXPORT2") = dr("EXPORT2")
            Row("RATE_START") = dr("RATE_START")
            Row("LEXPORT") = dr("LEXPORT")
            Row("NSTDPRICE") = dr("NSTDPRICE")
            Row("ISTATUS") = dr("ISTATUS")
            Row("NNSREASON") = dr("NNSREASON")
            Row("LUNCEXPORT") = dr("LUNCEXPORT")
            Row("DDYSLDATE") = dr("DDYSLDATE")
            Row("NCASHBACK") = dr("NCASHBACK")
            Row("NROUNDING") = dr("NROUNDING")
            Row("LPRINTED") = dr("LPRINTED")
            Row("NVOREASON") = dr("NVOREASON")

            Row("CUOV") = dr("CUOV")

            Row("CTRANSREF") = dr("CTRANSREF")

            Row("LSHIFT") = dr("LSHIFT")

            Row("NLINENO") = dr("NLINENO")

            Row("IPRICELVL") = dr("IPRICELVL")
            Row("LCOMPLETED") = dr("LCOMPLETED")
            Row("NMMQTY") = dr("NMMQTY")
            Row("LFLAG") = dr("LFLAG")
            Row("CMMATCHID") = dr("CMMATCHID")
            Row("NDEPOSIT") = dr("NDEPOSIT")
            Row("LRECIPE") = dr("LRECIPE")
            Row("NSEAT") = dr("NSEAT")
            Row("NCOURSE") = dr("NCOURSE")
            Row("CCERTNO") = dr("CCERTNO")
            Row("LRECHEAD") = dr("LRECHEAD")
            Row("CGENERIC") = dr("CGENERIC")
            Row("NPLUSPER") = dr("NPLUSPER")

            Row("CUNIQUEID") = dr("CUNIQUEID")
            Row("NORDERLINE") = dr("NORDERLINE")
            Row("NWIDTH") = dr("NWIDTH")
            Row("NLENGTH") = dr("NLENGTH")
            Row("CTAXCODES") = dr("CTAXCODES")
            Row("CDEPOREF") = dr("CDEPOREF")
            Row("NREDMPTS") = dr("NREDMPTS")
            Row("LMARKUP") = dr("LMARKUP")
            Row("DTFINAL") = dr("DTFINAL")
            Row("DTLASTEDIT") = dr("DTLASTEDIT")
            Row("CUKEY") = dr("CUKEY")
            Row("CTSUFFIX") = dr("CTSUFFIX")
            Row("CEODID") = dr("CEODID")
            Row("LRECITEM") = dr("LRECITEM")
            Row("NTAXSHIFT") = dr("NTAXSHIFT")
            Row("LREFUNDED") = dr("LREFUNDED")
            Row("LOYCODE") = dr("LOYCODE")
            Row("LSTKUPDTD") = dr("LSTKUPDTD")


            ' This line is reached only if every column copied. A column name missing from the
            ' reader throws IndexOutOfRangeException earlier and aborts the whole row.
            GlobalData.LocalCopy.Touch_Allsales.Rows.Add(Row)


        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function




#End Region


End Module
