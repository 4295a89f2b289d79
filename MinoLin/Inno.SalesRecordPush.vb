' Writes sales data to SQL Server through module-level prepared SqlCommand objects and the shared
' connection m_Conn. Each push function follows the same path: copy its arguments or a DataRow's
' columns into the command's named parameters, open m_Conn, run the insert, close m_Conn and
' return a status. A return of 0 means the row was stored or already existed under the same
' primary key. A return of -1 means the connection could not be opened or the insert failed
' another way, with the details sent to Write_Log. All three functions share m_Conn, so it must be
' closed on entry and calls must not overlap.
Option Explicit On

Imports System.Data.SqlClient

Partial Module Beltarix

#Region "Sales_Prepared_Statements"
    Dim cmdTransactionSalesInsert As SqlCommand
    Dim cmdOperatorSalesInsert As SqlCommand

#End Region
    ''' <summary>
    ''' Inserts one transaction-level sales line and returns 0 or -1 as described above. Every
    ''' parameter is overwritten on each call, so no value from a previous push carries over.
    ''' </summary>
    Public Function Push_Transaction_Record(ByVal TillCode As String, ByVal SalesDate As Date, ByVal ItemNumber As Integer, ByVal Qty As Decimal, ByVal Value As Decimal, ByVal RecordKey As String, ByVal TransactionNumber As String) As Int32
        ' The GUID parse sits outside any Try. A malformed TillCode throws FormatException, and
        ' Nothing throws ArgumentNullException. Either exception reaches the caller instead of
        ' becoming -1, and m_Conn is never opened.
        cmdTransactionSalesInsert.Parameters("@TillCode").Value = New System.Guid(TillCode)
        cmdTransactionSalesInsert.Parameters("@SubItemNumber").Value = ItemNumber
        cmdTransactionSalesInsert.Parameters("@SalesDate").Value = SalesDate
        cmdTransactionSalesInsert.Parameters("@Qty").Value = Qty
        cmdTransactionSalesInsert.Parameters("@Val").Value = Value
        cmdTransactionSalesInsert.Parameters("@RecordKey").Value = RecordKey
        cmdTransactionSalesInsert.Parameters("@TransactionNumber").Value = TransactionNumber

        Try
            ' If m_Conn is still open from elsewhere, Open throws InvalidOperationException. That
            ' case is handled here like any other open failure and returns -1.
            m_Conn.Open()
        Catch ex As Exception
            ' The connection never opened, so there is nothing to close before returning. The
            ' logged date uses hyphens in the time part as well as the date part.
            Write_Log("Failed to insert Transaction sales record (" & TillCode & ")," &
                      "(" & Format(SalesDate, "yyyy-MM-dd HH-mm-ss") & ")," &
                      "(" & ItemNumber.ToString & ")," &
                      "(" & Qty.ToString & ")," &
                      "(" & Value.ToString & ")")
            Write_Log("Message: " & ex.Message)
            Return -1
        End Try

        Try
            ' The scalar result is discarded; only whether the insert throws decides the return
            ' value.
            cmdTransactionSalesInsert.ExecuteScalar()
        Catch ex As Exception
            ' A duplicate is recognised only by this English text in the server's message. The row
            ' is then already stored, so 0 is returned and the record is logged without the error
            ' message. Any other wording falls through to the -1 path.
            If ex.Message.Contains("Violation of PRIMARY KEY") Then
                Write_Log("Failed to insert Transaction sales record (" & TillCode & ")," &
                         "(" & Format(SalesDate, "yyyy-MM-dd HH-mm-ss") & ")," &
                         "(" & ItemNumber.ToString & ")," &
                         "(" & Qty.ToString & ")," &
                         "(" & Value.ToString & ")")
                ' Closing before every return leaves m_Conn closed, so the next push can open it
                ' again.
                m_Conn.Close()
                Return 0
            End If

            ' Any other insert failure, including a parameter value the server cannot convert, is
            ' logged with its message and reported as -1.
            Write_Log("Failed to insert Transaction sales record (" & TillCode & ")," &
                     "(" & Format(SalesDate, "yyyy-MM-dd HH-mm-ss") & ")," &
                     "(" & ItemNumber.ToString & ")," &
                     "(" & Qty.ToString & ")," &
                     "(" & Value.ToString & ")")
            Write_Log("Message: " & ex.Message)
            m_Conn.Close()

            Return -1
        End Try

        ' Success path: the insert ran without error, so the connection is closed and 0 is
        ' returned.
        m_Conn.Close()
        Return 0
    End Function


    Public Function Push_Operator_Record(ByVal TillCode As String, ByVal SalesDate As Date, ByVal ItemNumber As Integer, ByVal Qty As Decimal, ByVal Value As Decimal, ByVal OperatorId As String, ByVal RecordKey As String, ByVal TransactionNumber As String) As Int32
        ' As in the transaction push, an unparseable TillCode throws here to the caller before any
        ' Try is entered.
        cmdOperatorSalesInsert.Parameters("@TillCode").Value = New System.Guid(TillCode)
        cmdOperatorSalesInsert.Parameters("@OperatorId").Value = OperatorId
        cmdOperatorSalesInsert.Parameters("@SubItemNumber").Value = ItemNumber
        cmdOperatorSalesInsert.Parameters("@SalesDate").Value = SalesDate
        cmdOperatorSalesInsert.Parameters("@Qty").Value = Qty
        cmdOperatorSalesInsert.Parameters("@Val").Value = Value
        cmdOperatorSalesInsert.Parameters("@RecordKey").Value = RecordKey
        cmdOperatorSalesInsert.Parameters("@TransactionNumber").Value = TransactionNumber

        Try
            ' An already-open m_Conn makes this Open throw, which is reported as -1 without
            ' closing anything.
            m_Conn.Open()
        Catch ex As Exception
            Write_Log("Failed to insert Operator sales record (" & TillCode & ")," &
                     "(" & Format(SalesDate, "yyyy-MM-dd HH-mm-ss") & ")," &
                     "(" & ItemNumber.ToString & ")," &
                     "(" & Qty.ToString & ")," &
                     "(" & Value.ToString & ")," &
                     "(" & OperatorId & ")")
            Write_Log("Message: " & ex.Message)
            Return -1
        End Try

        Try
            cmdOperatorSalesInsert.ExecuteScalar()
        Catch ex As Exception
            ' The duplicate-key text check again maps an existing row to 0, logging the record
            ' fields but not the server message.
            If ex.Message.Contains("Violation of PRIMARY KEY") Then
                Write_Log("Failed to insert Operator sales record (" & TillCode & ")," &
                          "(" & Format(SalesDate, "yyyy-MM-dd HH-mm-ss") & ")," &
                          "(" & ItemNumber.ToString & ")," &
                          "(" & Qty.ToString & ")," &
                          "(" & Value.ToString & ")," &
                          "(" & OperatorId & ")")
                m_Conn.Close()
                Return 0
            End If

            ' Non-duplicate failures return -1 after logging both the record and the exception
            ' message, with the connection closed first.
            Write_Log("Failed to insert Operator sales record (" & TillCode & ")," &
                     "(" & Format(SalesDate, "yyyy-MM-dd HH-mm-ss") & ")," &
                     "(" & ItemNumber.ToString & ")," &
                     "(" & Qty.ToString & ")," &
                     "(" & Value.ToString & ")," &
                     "(" & OperatorId & ")")
            Write_Log("Message: " & ex.Message)
            m_Conn.Close()

            Return -1
        End Try

        m_Conn.Close()
        Return 0
    End Function

    ''' <summary>
    ''' Copies 110 columns of one DataRow into cmdAllSalesInsert, each column into the parameter of
    ''' the same name prefixed with @, then inserts it with the same open/insert/close flow and 0/-1
    ''' results. dr is passed ByRef but never reassigned, so the caller's row reference is
    ''' unchanged.
    ''' </summary>
    Public Function Push_All_Sales_Record(ByRef dr As DataRow) As Int32

        ' Row values are assigned as untyped objects, and DBNull passes straight through. A column
        ' missing from the row's table throws ArgumentException here, outside any Try, so it
        ' reaches the caller. A value that cannot convert to its parameter's type fails only at
        ' execution, where it returns -1.
        cmdAllSalesInsert.Parameters("@TILLIDX").Value = dr("TILLIDX")
        cmdAllSalesInsert.Parameters("@TYPE").Value = dr("TYPE")
        cmdAllSalesInsert.Parameters("@BRANCH").Value = dr("BRANCH")
        cmdAllSalesInsert.Parameters("@TERMINAL").Value = dr("TERMINAL")
        cmdAllSalesInsert.Parameters("@TRANSNO").Value = dr("TRANSNO")
        cmdAllSalesInsert.Parameters("@OPERATOR").Value = dr("OPERATOR")
        cmdAllSalesInsert.Parameters("@DATE").Value = dr("DATE")
        cmdAllSalesInsert.Parameters("@TIME").Value = dr("TIME")
        cmdAllSalesInsert.Parameters("@PLU").Value = dr("PLU")
        cmdAllSalesInsert.Parameters("@DESC").Value = dr("DESC")
        cmdAllSalesInsert.Parameters("@QTY").Value = dr("QTY")
        cmdAllSalesInsert.Parameters("@UNITQTY").Value = dr("UNITQTY")
        cmdAllSalesInsert.Parameters("@COST").Value = dr("COST")
        cmdAllSalesInsert.Parameters("@VATCODE").Value = dr("VATCODE")
        cmdAllSalesInsert.Parameters("@VATAMOUNT").Value = dr("VATAMOUNT")
        cmdAllSalesInsert.Parameters("@UNITPRICE").Value = dr("UNITPRICE")
        cmdAllSalesInsert.Parameters("@TOTALPRICE").Value = dr("TOTALPRICE")
        cmdAllSalesInsert.Parameters("@REFDREASON").Value = dr("REFDREASON")
        cmdAllSalesInsert.Parameters("@DISCAMOUNT").Value = dr("DISCAMOUNT")
        cmdAllSalesInsert.Parameters("@DISCREASON").Value = dr("DISCREASON")
        cmdAllSalesInsert.Parameters("@MIXAMOUNT").Value = dr("MIXAMOUNT")
        cmdAllSalesInsert.Parameters("@MIXMATCH").Value = dr("MIXMATCH")
        cmdAllSalesInsert.Parameters("@SHIFTDISC").Value = dr("SHIFTDISC")
        cmdAllSalesInsert.Parameters("@SHIFTTABLE").Value = dr("SHIFTTABLE")
        cmdAllSalesInsert.Parameters("@FREETEXT1").Value = dr("FREETEXT1")
        cmdAllSalesInsert.Parameters("@FREETEXT2").Value = dr("FREETEXT2")
        cmdAllSalesInsert.Parameters("@FREETEXT3").Value = dr("FREETEXT3")
        cmdAllSalesInsert.Parameters("@CHANGE").Value = dr("CHANGE")
        cmdAllSalesInsert.Parameters("@TENDER1").Value = dr("TENDER1")
        cmdAllSalesInsert.Parameters("@TENDER2").Value = dr("TENDER2")
        cmdAllSalesInsert.Parameters("@TENDER3").Value = dr("TENDER3")
        cmdAllSalesInsert.Parameters("@TENDER4").Value = dr("TENDER4")
        cmdAllSalesInsert.Parameters("@TENDER5").Value = dr("TENDER5")
        cmdAllSalesInsert.Parameters("@TENDER6").Value = dr("TENDER6")
        cmdAllSalesInsert.Parameters("@TENDER7").Value = dr("TENDER7")
        cmdAllSalesInsert.Parameters("@TENDER8").Value = dr("TENDER8")
        cmdAllSalesInsert.Parameters("@TENDER9").Value = dr("TENDER9")
        cmdAllSalesInsert.Parameters("@TENDER10").Value = dr("TENDER10")
        cmdAllSalesInsert.Parameters("@TENDER11").Value = dr("TENDER11")
        cmdAllSalesInsert.Parameters("@TENDER12").Value = dr("TENDER12")
        cmdAllSalesInsert.Parameters("@ACCCODE").Value = dr("ACCCODE")
        cmdAllSalesInsert.Parameters("@ACCREF").Value = dr("ACCREF")
        cmdAllSalesInsert.Parameters("@CUSTCODE").Value = dr("CUSTCODE")
        cmdAllSalesInsert.Parameters("@CADDRESSID").Value = dr("CADDRESSID")
        cmdAllSalesInsert.Parameters("@LOYPOINTS").Value = dr("LOYPOINTS")
        cmdAllSalesInsert.Parameters("@CHARGE").Value = dr("CHARGE")
        cmdAllSalesInsert.Parameters("@SHEET").Value = dr("SHEET")
        cmdAllSalesInsert.Parameters("@CONDIMENT1").Value = dr("CONDIMENT1")
        cmdAllSalesInsert.Parameters("@CONDIMENT2").Value = dr("CONDIMENT2")
        cmdAllSalesInsert.Parameters("@CONDIMENT3").Value = dr("CONDIMENT3")
        cmdAllSalesInsert.Parameters("@REMOTEPRN").Value = dr("REMOTEPRN")
        cmdAllSalesInsert.Parameters("@PRINTED").Value = dr("PRINTED")
        cmdAllSalesInsert.Parameters("@FIRST").Value = dr("FIRST")
        cmdAllSalesInsert.Parameters("@REPORTDATE").Value = dr("REPORTDATE")
        cmdAllSalesInsert.Parameters("@COVERS").Value = dr("COVERS")
        cmdAllSalesInsert.Parameters("@SERIALNUM").Value = dr("SERIALNUM")
        cmdAllSalesInsert.Parameters("@Q1").Value = dr("Q1")
        cmdAllSalesInsert.Parameters("@Q2").Value = dr("Q2")
        cmdAllSalesInsert.Parameters("@Q3").Value = dr("Q3")
        cmdAllSalesInsert.Parameters("@QTYDES").Value = dr("QTYDES")
        cmdAllSalesInsert.Parameters("@PRICECHG").Value = dr("PRICECHG")
        cmdAllSalesInsert.Parameters("@CD_NO").Value = dr("CD_NO")
        cmdAllSalesInsert.Parameters("@EXPORT1").Value = dr("EXPORT1")
        cmdAllSalesInsert.Parameters("@EXPORT2").Value = dr("EXPORT2")
        cmdAllSalesInsert.Parameters("@RATE_START").Value = dr("RATE_START")
        cmdAllSalesInsert.Parameters("@LEXPORT").Value = dr("LEXPORT")
        cmdAllSalesInsert.Parameters("@NSTDPRICE").Value = dr("NSTDPRICE")
        cmdAllSalesInsert.Parameters("@ISTATUS").Value = dr("ISTATUS")
        cmdAllSalesInsert.Parameters("@NNSREASON").Value = dr("NNSREASON")
        cmdAllSalesInsert.Parameters("@LUNCEXPORT").Value = dr("LUNCEXPORT")
        cmdAllSalesInsert.Parameters("@DDYSLDATE").Value = dr("DDYSLDATE")
        cmdAllSalesInsert.Parameters("@NCASHBACK").Value = dr("NCASHBACK")
        cmdAllSalesInsert.Parameters("@NROUNDING").Value = dr("NROUNDING")
        cmdAllSalesInsert.Parameters("@LPRINTED").Value = dr("LPRINTED")
        cmdAllSalesInsert.Parameters("@NVOREASON").Value = dr("NVOREASON")
        cmdAllSalesInsert.Parameters("@CUOV").Value = dr("CUOV")
        cmdAllSalesInsert.Parameters("@CTRANSREF").Value = dr("CTRANSREF")
        cmdAllSalesInsert.Parameters("@LSHIFT").Value = dr("LSHIFT")
        cmdAllSalesInsert.Parameters("@NLINENO").Value = dr("NLINENO")
        cmdAllSalesInsert.Parameters("@IPRICELVL").Value = dr("IPRICELVL")
        cmdAllSalesInsert.Parameters("@LCOMPLETED").Value = dr("LCOMPLETED")
        cmdAllSalesInsert.Parameters("@NMMQTY").Value = dr("NMMQTY")
        cmdAllSalesInsert.Parameters("@LFLAG").Value = dr("LFLAG")
        cmdAllSalesInsert.Parameters("@CMMATCHID").Value = dr("CMMATCHID")
        cmdAllSalesInsert.Parameters("@NDEPOSIT").Value = dr("NDEPOSIT")
        cmdAllSalesInsert.Parameters("@LRECIPE").Value = dr("LRECIPE")
        cmdAllSalesInsert.Parameters("@NSEAT").Value = dr("NSEAT")
        cmdAllSalesInsert.Parameters("@NCOURSE").Value = dr("NCOURSE")
        cmdAllSalesInsert.Parameters("@CCERTNO").Value = dr("CCERTNO")
        cmdAllSalesInsert.Parameters("@LRECHEAD").Value = dr("LRECHEAD")
        cmdAllSalesInsert.Parameters("@CGENERIC").Value = dr("CGENERIC")
        cmdAllSalesInsert.Parameters("@NPLUSPER").Value = dr("NPLUSPER")
        cmdAllSalesInsert.Parameters("@CUNIQUEID").Value = dr("CUNIQUEID")
        cmdAllSalesInsert.Parameters("@NORDERLINE").Value = dr("NORDERLINE")
        cmdAllSalesInsert.Parameters("@NWIDTH").Value = dr("NWIDTH")
        cmdAllSalesInsert.Parameters("@NLENGTH").Value = dr("NLENGTH")
        cmdAllSalesInsert.Parameters("@CTAXCODES").Value = dr("CTAXCODES")
        cmdAllSalesInsert.Parameters("@CDEPOREF").Value = dr("CDEPOREF")
        cmdAllSalesInsert.Parameters("@NREDMPTS").Value = dr("NREDMPTS")
        cmdAllSalesInsert.Parameters("@LMARKUP").Value = dr("LMARKUP")
        cmdAllSalesInsert.Parameters("@DTFINAL").Value = dr("DTFINAL")
        cmdAllSalesInsert.Parameters("@DTLASTEDIT").Value = dr("DTLASTEDIT")
        cmdAllSalesInsert.Parameters("@CUKEY").Value = dr("CUKEY")
        cmdAllSalesInsert.Parameters("@CTSUFFIX").Value = dr("CTSUFFIX")
        cmdAllSalesInsert.Parameters("@CEODID").Value = dr("CEODID")
        cmdAllSalesInsert.Parameters("@LRECITEM").Value = dr("LRECITEM")
        cmdAllSalesInsert.Parameters("@NTAXSHIFT").Value = dr("NTAXSHIFT")
        cmdAllSalesInsert.Parameters("@LREFUNDED").Value = dr("LREFUNDED")
        cmdAllSalesInsert.Parameters("@LOYCODE").Value = dr("LOYCODE")
        cmdAllSalesInsert.Parameters("@LSTKUPDTD").Value = dr("LSTKUPDTD")

        Try
            ' The connection opens only after all 110 parameters are set, so a missing column
            ' never leaves m_Conn open.
            m_Conn.Open()
        Catch ex As Exception
            ' The log names the row's TillIdx, the till column every Touch_Allsales row carries.
            Write_Log("Failed to insert All sales record (" + dr("TillIdx").ToString + ")")
            Write_Log("Message: " & ex.Message)
            Return -1
        End Try

        Try
            ' As with the other pushes, the scalar result is ignored.
            cmdAllSalesInsert.ExecuteScalar()
        Catch ex As Exception
            ' Duplicate primary key is treated as already pushed, so the function returns 0 and
            ' logs only the till index.
            If ex.Message.Contains("Violation of PRIMARY KEY") Then
                Write_Log("Failed to insert All sales record (" + dr("TillIdx").ToString + ")")
                m_Conn.Close()
                Return 0
            End If

            ' For any other failure, the function logs the till index and the exception message,
            ' closes m_Conn and returns -1.
            Write_Log("Failed to insert All sales record (" + dr("TillIdx").ToString + ")")
            Write_Log("Message: " & ex.Message)
            m_Conn.Close()
            Return -1
        End Try

        ' The insert succeeded, so the connection is closed and the row is reported as pushed with
        ' 0.
        m_Conn.Close()
        Return 0
    End Function


End Module
