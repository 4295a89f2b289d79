Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Touch_AllsalesDataTable
        Inherits Global.System.Data.TypedTableBase(Of Touch_AllsalesRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Touch_AllsalesRowChanging As Touch_AllsalesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Touch_AllsalesRowChanged As Touch_AllsalesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Touch_AllsalesRowDeleting As Touch_AllsalesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Touch_AllsalesRowDeleted As Touch_AllsalesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTouch_AllsalesRow(ByVal row As Touch_AllsalesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTouch_AllsalesRow( _
                    ByVal TillIdx As System.Guid,  _
                    ByVal TYPE As String,  _
                    ByVal BRANCH As Short,  _
                    ByVal TERMINAL As Short,  _
                    ByVal TRANSNO As Long,  _
                    ByVal _OPERATOR As String,  _
                    ByVal _DATE As Date,  _
                    ByVal TIME As String,  _
                    ByVal PLU As String,  _
                    ByVal DESC As String,  _
                    ByVal QTY As Decimal,  _
                    ByVal UNITQTY As Decimal,  _
                    ByVal COST As Decimal,  _
                    ByVal VATCODE As Short,  _
                    ByVal VATAMOUNT As Decimal,  _
                    ByVal UNITPRICE As Decimal,  _
                    ByVal TOTALPRICE As Decimal,  _
                    ByVal REFDREASON As Short,  _
                    ByVal DISCAMOUNT As Decimal,  _
                    ByVal DISCREASON As Short,  _
                    ByVal MIXAMOUNT As Decimal,  _
                    ByVal MIXMATCH As Short,  _
                    ByVal SHIFTDISC As Decimal,  _
                    ByVal SHIFTTABLE As Short,  _
                    ByVal FREETEXT1 As String,  _
                    ByVal FREETEXT2 As String,  _
                    ByVal FREETEXT3 As String,  _
                    ByVal CHANGE As Decimal,  _
                    ByVal TENDER1 As Decimal,  _
                    ByVal TENDER2 As Decimal,  _
                    ByVal TENDER3 As Decimal,  _
                    ByVal TENDER4 As Decimal,  _
                    ByVal TENDER5 As Decimal,  _
                    ByVal TENDER6 As Decimal,  _
                    ByVal TENDER7 As Decimal,  _
                    ByVal TENDER8 As Decimal,  _
                    ByVal TENDER9 As Decimal,  _
                    ByVal TENDER10 As Decimal,  _
                    ByVal TENDER11 As Decimal,  _
                    ByVal TENDER12 As Decimal,  _
                    ByVal ACCCODE As String,  _
                    ByVal ACCREF As String,  _
                    ByVal CUSTCODE As String,  _
                    ByVal CADDRESSID As String,  _
                    ByVal LOYPOINTS As Decimal,  _
                    ByVal CHARGE As Short,  _
                    ByVal SHEET As Long,  _
                    ByVal CONDIMENT1 As String,  _
                    ByVal CONDIMENT2 As String,  _
                    ByVal CONDIMENT3 As String,  _
                    ByVal REMOTEPRN As Short,  _
                    ByVal PRINTED As Boolean,  _
                    ByVal FIRST As Boolean,  _
                    ByVal REPORTDATE As Date,  _
                    ByVal COVERS As Integer,  _
                    ByVal SERIALNUM As String,  _
                    ByVal Q1 As Integer,  _
                    ByVal Q2 As Integer,  _
                    ByVal Q3 As Integer,  _
                    ByVal QTYDES As String,  _
                    ByVal PRICECHG As Integer,  _
                    ByVal CD_NO As Short,  _
                    ByVal EXPORT1 As Date,  _
                    ByVal EXPORT2 As Date,  _
                    ByVal RATE_START As Date,  _
                    ByVal LEXPORT As Boolean,  _
                    ByVal NSTDPRICE As Decimal,  _
                    ByVal ISTATUS As Integer,  _
                    ByVal NNSREASON As Short,  _
                    ByVal LUNCEXPORT As Boolean,  _
                    ByVal DDYSLDATE As Date,  _
                    ByVal NCASHBACK As Decimal,  _
                    ByVal NROUNDING As Decimal,  _
                    ByVal LPRINTED As Boolean,  _
                    ByVal NVOREASON As Integer,  _
                    ByVal CUOV As String,  _
                    ByVal CTRANSREF As String,  _
                    ByVal LSHIFT As Boolean,  _
                    ByVal NLINENO As Integer,  _
                    ByVal IPRICELVL As Integer,  _
                    ByVal LCOMPLETED As Boolean,  _
                    ByVal NMMQTY As Integer,  _
                    ByVal LFLAG As Boolean,  _
                    ByVal CMMATCHID As String,  _
                    ByVal NDEPOSIT As Decimal,  _
                    ByVal LRECIPE As Boolean,  _
                    ByVal NSEAT As Integer,  _
                    ByVal NCOURSE As Integer,  _
                    ByVal CCERTNO As String,  _
                    ByVal LRECHEAD As Boolean,  _
                    ByVal CGENERIC As String,  _
                    ByVal NPLUSPER As Integer,  _
                    ByVal CUNIQUEID As String,  _
                    ByVal NORDERLINE As Integer,  _
                    ByVal NWIDTH As Decimal,  _
                    ByVal NLENGTH As Decimal,  _
                    ByVal CTAXCODES As String,  _
                    ByVal CDEPOREF As String,  _
                    ByVal NREDMPTS As Integer,  _
                    ByVal LMARKUP As Boolean,  _
                    ByVal DTFINAL As Date,  _
                    ByVal DTLASTEDIT As Date,  _
                    ByVal CUKEY As String,  _
                    ByVal CTSUFFIX As String,  _
                    ByVal CEODID As String,  _
                    ByVal LRECITEM As Boolean,  _
                    ByVal NTAXSHIFT As Integer,  _
                    ByVal LREFUNDED As Boolean,  _
                    ByVal LOYCODE As String,  _
                    ByVal LSTKUPDTD As Boolean) As Touch_AllsalesRow
            Dim rowTouch_AllsalesRow As Touch_AllsalesRow = CType(Me.NewRow,Touch_AllsalesRow)
            Dim columnValuesArray() As Object = New Object() {TillIdx, TYPE, BRANCH, TERMINAL, TRANSNO, _OPERATOR, _DATE, TIME, PLU, DESC, QTY, UNITQTY, COST, VATCODE, VATAMOUNT, UNITPRICE, TOTALPRICE, REFDREASON, DISCAMOUNT, DISCREASON, MIXAMOUNT, MIXMATCH, SHIFTDISC, SHIFTTABLE, FREETEXT1, FREETEXT2, FREETEXT3, CHANGE, TENDER1, TENDER2, TENDER3, TENDER4, TENDER5, TENDER6, TENDER7, TENDER8, TENDER9, TENDER10, TENDER11, TENDER12, ACCCODE, ACCREF, CUSTCODE, CADDRESSID, LOYPOINTS, CHARGE, SHEET, CONDIMENT1, CONDIMENT2, CONDIMENT3, REMOTEPRN, PRINTED, FIRST, REPORTDATE, COVERS, SERIALNUM, Q1, Q2, Q3, QTYDES, PRICECHG, CD_NO, EXPORT1, EXPORT2, RATE_START, LEXPORT, NSTDPRICE, ISTATUS, NNSREASON, LUNCEXPORT, DDYSLDATE, NCASHBACK, NROUNDING, LPRINTED, NVOREASON, CUOV, CTRANSREF, LSHIFT, NLINENO, IPRICELVL, LCOMPLETED, NMMQTY, LFLAG, CMMATCHID, NDEPOSIT, LRECIPE, NSEAT, NCOURSE, CCERTNO, LRECHEAD, CGENERIC, NPLUSPER, CUNIQUEID, NORDERLINE, NWIDTH, NLENGTH, CTAXCODES, CDEPOREF, NREDMPTS, LMARKUP, DTFINAL, DTLASTEDIT, CUKEY, CTSUFFIX, CEODID, LRECITEM, NTAXSHIFT, LREFUNDED, LOYCODE, LSTKUPDTD}
            rowTouch_AllsalesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTouch_AllsalesRow)
            Return rowTouch_AllsalesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Touch_AllsalesDataTable = CType(MyBase.Clone,Touch_AllsalesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Touch_AllsalesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTillIdx = MyBase.Columns("TillIdx")
            Me.columnTYPE = MyBase.Columns("TYPE")
            Me.columnBRANCH = MyBase.Columns("BRANCH")
            Me.columnTERMINAL = MyBase.Columns("TERMINAL")
            Me.columnTRANSNO = MyBase.Columns("TRANSNO")
            Me.columnOPERATOR = MyBase.Columns("OPERATOR")
            Me.columnDATE = MyBase.Columns("DATE")
            Me.columnTIME = MyBase.Columns("TIME")
            Me.columnPLU = MyBase.Columns("PLU")
            Me.columnDESC = MyBase.Columns("DESC")
            Me.columnQTY = MyBase.Columns("QTY")
            Me.columnUNITQTY = MyBase.Columns("UNITQTY")
            Me.columnCOST = MyBase.Columns("COST")
            Me.columnVATCODE = MyBase.Columns("VATCODE")
            Me.columnVATAMOUNT = MyBase.Columns("VATAMOUNT")
            Me.columnUNITPRICE = MyBase.Columns("UNITPRICE")
            Me.columnTOTALPRICE = MyBase.Columns("TOTALPRICE")
            Me.columnREFDREASON = MyBase.Columns("REFDREASON")
            Me.columnDISCAMOUNT = MyBase.Columns("DISCAMOUNT")
            Me.columnDISCREASON = MyBase.Columns("DISCREASON")
            Me.columnMIXAMOUNT = MyBase.Columns("MIXAMOUNT")
            Me.columnMIXMATCH = MyBase.Columns("MIXMATCH")
            Me.columnSHIFTDISC = MyBase.Columns("SHIFTDISC")
            Me.columnSHIFTTABLE = MyBase.Columns("SHIFTTABLE")
            Me.columnFREETEXT1 = MyBase.Columns("FREETEXT1")
            Me.columnFREETEXT2 = MyBase.Columns("FREETEXT2")
            Me.columnFREETEXT3 = MyBase.Columns("FREETEXT3")
            Me.columnCHANGE = MyBase.Columns("CHANGE")
            Me.columnTENDER1 = MyBase.Columns("TENDER1")
            Me.columnTENDER2 = MyBase.Columns("TENDER2")
            Me.columnTENDER3 = MyBase.Columns("TENDER3")
            Me.columnTENDER4 = MyBase.Columns("TENDER4")
            Me.columnTENDER5 = MyBase.Columns("TENDER5")
            Me.columnTENDER6 = MyBase.Columns("TENDER6")
            Me.columnTENDER7 = MyBase.Columns("TENDER7")
            Me.columnTENDER8 = MyBase.Columns("TENDER8")
            Me.columnTENDER9 = MyBase.Columns("TENDER9")
            Me.columnTENDER10 = MyBase.Columns("TENDER10")
            Me.columnTENDER11 = MyBase.Columns("TENDER11")
            Me.columnTENDER12 = MyBase.Columns("TENDER12")
            Me.columnACCCODE = MyBase.Columns("ACCCODE")
            Me.columnACCREF = MyBase.Columns("ACCREF")
            Me.columnCUSTCODE = MyBase.Columns("CUSTCODE")
            Me.columnCADDRESSID = MyBase.Columns("CADDRESSID")
            Me.columnLOYPOINTS = MyBase.Columns("LOYPOINTS")
            Me.columnCHARGE = MyBase.Columns("CHARGE")
            Me.columnSHEET = MyBase.Columns("SHEET")
            Me.columnCONDIMENT1 = MyBase.Columns("CONDIMENT1")
            Me.columnCONDIMENT2 = MyBase.Columns("CONDIMENT2")
            Me.columnCONDIMENT3 = MyBase.Columns("CONDIMENT3")
            Me.columnREMOTEPRN = MyBase.Columns("REMOTEPRN")
            Me.columnPRINTED = MyBase.Columns("PRINTED")
            Me.columnFIRST = MyBase.Columns("FIRST")
            Me.columnREPORTDATE = MyBase.Columns("REPORTDATE")
            Me.columnCOVERS = MyBase.Columns("COVERS")
            Me.columnSERIALNUM = MyBase.Columns("SERIALNUM")
            Me.columnQ1 = MyBase.Columns("Q1")
            Me.columnQ2 = MyBase.Columns("Q2")
            Me.columnQ3 = MyBase.Columns("Q3")
            Me.columnQTYDES = MyBase.Columns("QTYDES")
            Me.columnPRICECHG = MyBase.Columns("PRICECHG")
            Me.columnCD_NO = MyBase.Columns("CD_NO")
            Me.columnEXPORT1 = MyBase.Columns("EXPORT1")
            Me.columnEXPORT2 = MyBase.Columns("EXPORT2")
            Me.columnRATE_START = MyBase.Columns("RATE_START")
            Me.columnLEXPORT = MyBase.Columns("LEXPORT")
            Me.columnNSTDPRICE = MyBase.Columns("NSTDPRICE")
            Me.columnISTATUS = MyBase.Columns("ISTATUS")
            Me.columnNNSREASON = MyBase.Columns("NNSREASON")
            Me.columnLUNCEXPORT = MyBase.Columns("LUNCEXPORT")
            Me.columnDDYSLDATE = MyBase.Columns("DDYSLDATE")
            Me.columnNCASHBACK = MyBase.Columns("NCASHBACK")
            Me.columnNROUNDING = MyBase.Columns("NROUNDING")
            Me.columnLPRINTED = MyBase.Columns("LPRINTED")
            Me.columnNVOREASON = MyBase.Columns("NVOREASON")
            Me.columnCUOV = MyBase.Columns("CUOV")
            Me.columnCTRANSREF = MyBase.Columns("CTRANSREF")
            Me.columnLSHIFT = MyBase.Columns("LSHIFT")
            Me.columnNLINENO = MyBase.Columns("NLINENO")
            Me.columnIPRICELVL = MyBase.Columns("IPRICELVL")
            Me.columnLCOMPLETED = MyBase.Columns("LCOMPLETED")
            Me.columnNMMQTY = MyBase.Columns("NMMQTY")
            Me.columnLFLAG = MyBase.Columns("LFLAG")
            Me.columnCMMATCHID = MyBase.Columns("CMMATCHID")
            Me.columnNDEPOSIT = MyBase.Columns("NDEPOSIT")
            Me.columnLRECIPE = MyBase.Columns("LRECIPE")
            Me.columnNSEAT = MyBase.Columns("NSEAT")
            Me.columnNCOURSE = MyBase.Columns("NCOURSE")
            Me.columnCCERTNO = MyBase.Columns("CCERTNO")
            Me.columnLRECHEAD = MyBase.Columns("LRECHEAD")
            Me.columnCGENERIC = MyBase.Columns("CGENERIC")
            Me.columnNPLUSPER = MyBase.Columns("NPLUSPER")
            Me.columnCUNIQUEID = MyBase.Columns("CUNIQUEID")
            Me.columnNORDERLINE = MyBase.Columns("NORDERLINE")
            Me.columnNWIDTH = MyBase.Columns("NWIDTH")
            Me.columnNLENGTH = MyBase.Columns("NLENGTH")
            Me.columnCTAXCODES = MyBase.Columns("CTAXCODES")
            Me.columnCDEPOREF = MyBase.Columns("CDEPOREF")
            Me.columnNREDMPTS = MyBase.Columns("NREDMPTS")
            Me.columnLMARKUP = MyBase.Columns("LMARKUP")
            Me.columnDTFINAL = MyBase.Columns("DTFINAL")
            Me.columnDTLASTEDIT = MyBase.Columns("DTLASTEDIT")
            Me.columnCUKEY = MyBase.Columns("CUKEY")
            Me.columnCTSUFFIX = MyBase.Columns("CTSUFFIX")
            Me.columnCEODID = MyBase.Columns("CEODID")
            Me.columnLRECITEM = MyBase.Columns("LRECITEM")
            Me.columnNTAXSHIFT = MyBase.Columns("NTAXSHIFT")
            Me.columnLREFUNDED = MyBase.Columns("LREFUNDED")
            Me.columnLOYCODE = MyBase.Columns("LOYCODE")
            Me.columnLSTKUPDTD = MyBase.Columns("LSTKUPDTD")
        End Sub
        
    End Class
    
End Class
