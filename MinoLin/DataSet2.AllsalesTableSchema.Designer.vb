Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Touch_AllsalesDataTable
        Inherits Global.System.Data.TypedTableBase(Of Touch_AllsalesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTillIdx = New Global.System.Data.DataColumn("TillIdx", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTillIdx)
            Me.columnTYPE = New Global.System.Data.DataColumn("TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTYPE)
            Me.columnBRANCH = New Global.System.Data.DataColumn("BRANCH", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBRANCH)
            Me.columnTERMINAL = New Global.System.Data.DataColumn("TERMINAL", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTERMINAL)
            Me.columnTRANSNO = New Global.System.Data.DataColumn("TRANSNO", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRANSNO)
            Me.columnOPERATOR = New Global.System.Data.DataColumn("OPERATOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnOPERATOR.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "OPERATORColumn")
            Me.columnOPERATOR.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnOPERATOR")
            Me.columnOPERATOR.ExtendedProperties.Add("Generator_UserColumnName", "OPERATOR")
            MyBase.Columns.Add(Me.columnOPERATOR)
            Me.columnDATE = New Global.System.Data.DataColumn("DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDATE.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DATEColumn")
            Me.columnDATE.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDATE")
            Me.columnDATE.ExtendedProperties.Add("Generator_UserColumnName", "DATE")
            MyBase.Columns.Add(Me.columnDATE)
            Me.columnTIME = New Global.System.Data.DataColumn("TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIME)
            Me.columnPLU = New Global.System.Data.DataColumn("PLU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLU)
            Me.columnDESC = New Global.System.Data.DataColumn("DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESC)
            Me.columnQTY = New Global.System.Data.DataColumn("QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQTY)
            Me.columnUNITQTY = New Global.System.Data.DataColumn("UNITQTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNITQTY)
            Me.columnCOST = New Global.System.Data.DataColumn("COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOST)
            Me.columnVATCODE = New Global.System.Data.DataColumn("VATCODE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATCODE)
            Me.columnVATAMOUNT = New Global.System.Data.DataColumn("VATAMOUNT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATAMOUNT)
            Me.columnUNITPRICE = New Global.System.Data.DataColumn("UNITPRICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNITPRICE)
            Me.columnTOTALPRICE = New Global.System.Data.DataColumn("TOTALPRICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALPRICE)
            Me.columnREFDREASON = New Global.System.Data.DataColumn("REFDREASON", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFDREASON)
            Me.columnDISCAMOUNT = New Global.System.Data.DataColumn("DISCAMOUNT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISCAMOUNT)
            Me.columnDISCREASON = New Global.System.Data.DataColumn("DISCREASON", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISCREASON)
            Me.columnMIXAMOUNT = New Global.System.Data.DataColumn("MIXAMOUNT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMIXAMOUNT)
            Me.columnMIXMATCH = New Global.System.Data.DataColumn("MIXMATCH", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMIXMATCH)
            Me.columnSHIFTDISC = New Global.System.Data.DataColumn("SHIFTDISC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTDISC)
            Me.columnSHIFTTABLE = New Global.System.Data.DataColumn("SHIFTTABLE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTTABLE)
            Me.columnFREETEXT1 = New Global.System.Data.DataColumn("FREETEXT1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFREETEXT1)
            Me.columnFREETEXT2 = New Global.System.Data.DataColumn("FREETEXT2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFREETEXT2)
            Me.columnFREETEXT3 = New Global.System.Data.DataColumn("FREETEXT3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFREETEXT3)
            Me.columnCHANGE = New Global.System.Data.DataColumn("CHANGE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHANGE)
            Me.columnTENDER1 = New Global.System.Data.DataColumn("TENDER1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER1)
            Me.columnTENDER2 = New Global.System.Data.DataColumn("TENDER2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER2)
            Me.columnTENDER3 = New Global.System.Data.DataColumn("TENDER3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER3)
            Me.columnTENDER4 = New Global.System.Data.DataColumn("TENDER4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER4)
            Me.columnTENDER5 = New Global.System.Data.DataColumn("TENDER5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER5)
            Me.columnTENDER6 = New Global.System.Data.DataColumn("TENDER6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER6)
            Me.columnTENDER7 = New Global.System.Data.DataColumn("TENDER7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER7)
            Me.columnTENDER8 = New Global.System.Data.DataColumn("TENDER8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER8)
            Me.columnTENDER9 = New Global.System.Data.DataColumn("TENDER9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER9)
            Me.columnTENDER10 = New Global.System.Data.DataColumn("TENDER10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER10)
            Me.columnTENDER11 = New Global.System.Data.DataColumn("TENDER11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER11)
            Me.columnTENDER12 = New Global.System.Data.DataColumn("TENDER12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENDER12)
            Me.columnACCCODE = New Global.System.Data.DataColumn("ACCCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACCCODE)
            Me.columnACCREF = New Global.System.Data.DataColumn("ACCREF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACCREF)
            Me.columnCUSTCODE = New Global.System.Data.DataColumn("CUSTCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUSTCODE)
            Me.columnCADDRESSID = New Global.System.Data.DataColumn("CADDRESSID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCADDRESSID)
            Me.columnLOYPOINTS = New Global.System.Data.DataColumn("LOYPOINTS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLOYPOINTS)
            Me.columnCHARGE = New Global.System.Data.DataColumn("CHARGE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHARGE)
            Me.columnSHEET = New Global.System.Data.DataColumn("SHEET", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHEET)
            Me.columnCONDIMENT1 = New Global.System.Data.DataColumn("CONDIMENT1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONDIMENT1)
            Me.columnCONDIMENT2 = New Global.System.Data.DataColumn("CONDIMENT2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONDIMENT2)
            Me.columnCONDIMENT3 = New Global.System.Data.DataColumn("CONDIMENT3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONDIMENT3)
            Me.columnREMOTEPRN = New Global.System.Data.DataColumn("REMOTEPRN", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREMOTEPRN)
            Me.columnPRINTED = New Global.System.Data.DataColumn("PRINTED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRINTED)
            Me.columnFIRST = New Global.System.Data.DataColumn("FIRST", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIRST)
            Me.columnREPORTDATE = New Global.System.Data.DataColumn("REPORTDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREPORTDATE)
            Me.columnCOVERS = New Global.System.Data.DataColumn("COVERS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOVERS)
            Me.columnSERIALNUM = New Global.System.Data.DataColumn("SERIALNUM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSERIALNUM)
            Me.columnQ1 = New Global.System.Data.DataColumn("Q1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ1)
            Me.columnQ2 = New Global.System.Data.DataColumn("Q2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ2)
            Me.columnQ3 = New Global.System.Data.DataColumn("Q3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ3)
            Me.columnQTYDES = New Global.System.Data.DataColumn("QTYDES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQTYDES)
            Me.columnPRICECHG = New Global.System.Data.DataColumn("PRICECHG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRICECHG)
            Me.columnCD_NO = New Global.System.Data.DataColumn("CD_NO", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCD_NO)
            Me.columnEXPORT1 = New Global.System.Data.DataColumn("EXPORT1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXPORT1)
            Me.columnEXPORT2 = New Global.System.Data.DataColumn("EXPORT2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXPORT2)
            Me.columnRATE_START = New Global.System.Data.DataColumn("RATE_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRATE_START)
            Me.columnLEXPORT = New Global.System.Data.DataColumn("LEXPORT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEXPORT)
            Me.columnNSTDPRICE = New Global.System.Data.DataColumn("NSTDPRICE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNSTDPRICE)
            Me.columnISTATUS = New Global.System.Data.DataColumn("ISTATUS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISTATUS)
            Me.columnNNSREASON = New Global.System.Data.DataColumn("NNSREASON", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNNSREASON)
            Me.columnLUNCEXPORT = New Global.System.Data.DataColumn("LUNCEXPORT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLUNCEXPORT)
            Me.columnDDYSLDATE = New Global.System.Data.DataColumn("DDYSLDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDDYSLDATE)
            Me.columnNCASHBACK = New Global.System.Data.DataColumn("NCASHBACK", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCASHBACK)
            Me.columnNROUNDING = New Global.System.Data.DataColumn("NROUNDING", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNROUNDING)
            Me.columnLPRINTED = New Global.System.Data.DataColumn("LPRINTED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLPRINTED)
            Me.columnNVOREASON = New Global.System.Data.DataColumn("NVOREASON", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNVOREASON)
            Me.columnCUOV = New Global.System.Data.DataColumn("CUOV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUOV)
            Me.columnCTRANSREF = New Global.System.Data.DataColumn("CTRANSREF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCTRANSREF)
            Me.columnLSHIFT = New Global.System.Data.DataColumn("LSHIFT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLSHIFT)
            Me.columnNLINENO = New Global.System.Data.DataColumn("NLINENO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNLINENO)
            Me.columnIPRICELVL = New Global.System.Data.DataColumn("IPRICELVL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRICELVL)
            Me.columnLCOMPLETED = New Global.System.Data.DataColumn("LCOMPLETED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLCOMPLETED)
            Me.columnNMMQTY = New Global.System.Data.DataColumn("NMMQTY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMMQTY)
            Me.columnLFLAG = New Global.System.Data.DataColumn("LFLAG", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLFLAG)
            Me.columnCMMATCHID = New Global.System.Data.DataColumn("CMMATCHID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCMMATCHID)
            Me.columnNDEPOSIT = New Global.System.Data.DataColumn("NDEPOSIT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDEPOSIT)
            Me.columnLRECIPE = New Global.System.Data.DataColumn("LRECIPE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLRECIPE)
            Me.columnNSEAT = New Global.System.Data.DataColumn("NSEAT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNSEAT)
            Me.columnNCOURSE = New Global.System.Data.DataColumn("NCOURSE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOURSE)
            Me.columnCCERTNO = New Global.System.Data.DataColumn("CCERTNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCERTNO)
            Me.columnLRECHEAD = New Global.System.Data.DataColumn("LRECHEAD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLRECHEAD)
            Me.columnCGENERIC = New Global.System.Data.DataColumn("CGENERIC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGENERIC)
            Me.columnNPLUSPER = New Global.System.Data.DataColumn("NPLUSPER", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPLUSPER)
            Me.columnCUNIQUEID = New Global.System.Data.DataColumn("CUNIQUEID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUNIQUEID)
            Me.columnNORDERLINE = New Global.System.Data.DataColumn("NORDERLINE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNORDERLINE)
            Me.columnNWIDTH = New Global.System.Data.DataColumn("NWIDTH", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNWIDTH)
            Me.columnNLENGTH = New Global.System.Data.DataColumn("NLENGTH", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNLENGTH)
            Me.columnCTAXCODES = New Global.System.Data.DataColumn("CTAXCODES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCTAXCODES)
            Me.columnCDEPOREF = New Global.System.Data.DataColumn("CDEPOREF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDEPOREF)
            Me.columnNREDMPTS = New Global.System.Data.DataColumn("NREDMPTS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNREDMPTS)
            Me.columnLMARKUP = New Global.System.Data.DataColumn("LMARKUP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLMARKUP)
            Me.columnDTFINAL = New Global.System.Data.DataColumn("DTFINAL", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTFINAL)
            Me.columnDTLASTEDIT = New Global.System.Data.DataColumn("DTLASTEDIT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTLASTEDIT)
            Me.columnCUKEY = New Global.System.Data.DataColumn("CUKEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUKEY)
            Me.columnCTSUFFIX = New Global.System.Data.DataColumn("CTSUFFIX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCTSUFFIX)
            Me.columnCEODID = New Global.System.Data.DataColumn("CEODID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCEODID)
            Me.columnLRECITEM = New Global.System.Data.DataColumn("LRECITEM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLRECITEM)
            Me.columnNTAXSHIFT = New Global.System.Data.DataColumn("NTAXSHIFT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNTAXSHIFT)
            Me.columnLREFUNDED = New Global.System.Data.DataColumn("LREFUNDED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLREFUNDED)
            Me.columnLOYCODE = New Global.System.Data.DataColumn("LOYCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLOYCODE)
            Me.columnLSTKUPDTD = New Global.System.Data.DataColumn("LSTKUPDTD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLSTKUPDTD)
            Me.columnTillIdx.AllowDBNull = false
            Me.columnTYPE.MaxLength = 2
            Me.columnOPERATOR.MaxLength = 20
            Me.columnTIME.MaxLength = 5
            Me.columnPLU.MaxLength = 16
            Me.columnDESC.MaxLength = 30
            Me.columnFREETEXT1.MaxLength = 30
            Me.columnFREETEXT2.MaxLength = 30
            Me.columnFREETEXT3.MaxLength = 30
            Me.columnACCCODE.MaxLength = 20
            Me.columnACCREF.MaxLength = 20
            Me.columnCUSTCODE.MaxLength = 20
            Me.columnCADDRESSID.MaxLength = 10
            Me.columnCONDIMENT1.MaxLength = 20
            Me.columnCONDIMENT2.MaxLength = 20
            Me.columnCONDIMENT3.MaxLength = 20
            Me.columnSERIALNUM.MaxLength = 48
            Me.columnQTYDES.MaxLength = 8
            Me.columnCUOV.MaxLength = 3
            Me.columnCTRANSREF.MaxLength = 10
            Me.columnCMMATCHID.MaxLength = 10
            Me.columnCCERTNO.MaxLength = 11
            Me.columnCGENERIC.MaxLength = 2
            Me.columnCUNIQUEID.MaxLength = 10
            Me.columnCTAXCODES.MaxLength = 10
            Me.columnCDEPOREF.MaxLength = 10
            Me.columnCUKEY.MaxLength = 16
            Me.columnCTSUFFIX.MaxLength = 2
            Me.columnCEODID.MaxLength = 10
            Me.columnLOYCODE.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTouch_AllsalesRow() As Touch_AllsalesRow
            Return CType(Me.NewRow,Touch_AllsalesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Touch_AllsalesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Touch_AllsalesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Touch_AllsalesRowChanged(Me, New Touch_AllsalesRowChangeEvent(CType(e.Row,Touch_AllsalesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Touch_AllsalesRowChanging(Me, New Touch_AllsalesRowChangeEvent(CType(e.Row,Touch_AllsalesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Touch_AllsalesRowDeleted(Me, New Touch_AllsalesRowChangeEvent(CType(e.Row,Touch_AllsalesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Touch_AllsalesRowDeleting(Me, New Touch_AllsalesRowChangeEvent(CType(e.Row,Touch_AllsalesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTouch_AllsalesRow(ByVal row As Touch_AllsalesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet2 = New DataSet2
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Touch_AllsalesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
