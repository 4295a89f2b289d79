Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PluSalesInputDataTable
        Inherits Global.System.Data.TypedTableBase(Of PluSalesInputRow)
        
        Private columnRecordKey As Global.System.Data.DataColumn
        
        Private columnPLU As Global.System.Data.DataColumn
        
        Private columnSalesDate As Global.System.Data.DataColumn
        
        Private columnQuantity As Global.System.Data.DataColumn
        
        Private columnValue As Global.System.Data.DataColumn
        
        Private columnDesc As Global.System.Data.DataColumn
        
        Private columnVatCode As Global.System.Data.DataColumn
        
        Private columnRefundReason As Global.System.Data.DataColumn
        
        Private columnDiscountAmount As Global.System.Data.DataColumn
        
        Private columnMixAmount As Global.System.Data.DataColumn
        
        Private columnMixMatch As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        Private columnCMIXMATCHID As Global.System.Data.DataColumn
        
        Private columnOperatorId As Global.System.Data.DataColumn
        
        Private columnTill_Code As Global.System.Data.DataColumn
        
        Private columnDiscountReason As Global.System.Data.DataColumn
        
        Private columnFreetext3 As Global.System.Data.DataColumn
        
        Private columnTransactionNumber As Global.System.Data.DataColumn
        
        Private columnVoidReason As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PluSalesInputRowChanged As PluSalesInputRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PluSalesInputRowDeleting As PluSalesInputRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PluSalesInputRowDeleted As PluSalesInputRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddPluSalesInputRow(ByVal row As PluSalesInputRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddPluSalesInputRow(
                    ByVal RecordKey As String,
                    ByVal PLU As String,
                    ByVal SalesDate As Date,
                    ByVal Quantity As Decimal,
                    ByVal Value As Decimal,
                    ByVal Desc As String,
                    ByVal VatCode As Integer,
                    ByVal RefundReason As Integer,
                    ByVal DiscountAmount As Decimal,
                    ByVal MixAmount As Decimal,
                    ByVal MixMatch As Integer,
                    ByVal SerialNumber As String,
                    ByVal CMIXMATCHID As String,
                    ByVal OperatorId As String,
                    ByVal Till_Code As String,
                    ByVal DiscountReason As Integer,
                    ByVal Freetext3 As String,
                    ByVal TransactionNumber As String,
                    ByVal VoidReason As Integer) As PluSalesInputRow
            Dim rowPluSalesInputRow As PluSalesInputRow = CType(Me.NewRow,PluSalesInputRow)
            Dim columnValuesArray() As Object = New Object() {RecordKey, PLU, SalesDate, Quantity, Value, Desc, VatCode, RefundReason, DiscountAmount, MixAmount, MixMatch, SerialNumber, CMIXMATCHID, OperatorId, Till_Code, DiscountReason, Freetext3, TransactionNumber, VoidReason}
            rowPluSalesInputRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPluSalesInputRow)
            Return rowPluSalesInputRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByRecordKey(ByVal RecordKey As String) As PluSalesInputRow
            Return CType(Me.Rows.Find(New Object() {RecordKey}),PluSalesInputRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PluSalesInputDataTable = CType(MyBase.Clone,PluSalesInputDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PluSalesInputDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRecordKey = MyBase.Columns("RecordKey")
            Me.columnPLU = MyBase.Columns("PLU")
            Me.columnSalesDate = MyBase.Columns("SalesDate")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnDesc = MyBase.Columns("Desc")
            Me.columnVatCode = MyBase.Columns("VatCode")
            Me.columnRefundReason = MyBase.Columns("RefundReason")
            Me.columnDiscountAmount = MyBase.Columns("DiscountAmount")
            Me.columnMixAmount = MyBase.Columns("MixAmount")
            Me.columnMixMatch = MyBase.Columns("MixMatch")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnCMIXMATCHID = MyBase.Columns("CMIXMATCHID")
            Me.columnOperatorId = MyBase.Columns("OperatorId")
            Me.columnTill_Code = MyBase.Columns("Till_Code")
            Me.columnDiscountReason = MyBase.Columns("DiscountReason")
            Me.columnFreetext3 = MyBase.Columns("Freetext3")
            Me.columnTransactionNumber = MyBase.Columns("TransactionNumber")
            Me.columnVoidReason = MyBase.Columns("VoidReason")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRecordKey = New Global.System.Data.DataColumn("RecordKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecordKey)
            Me.columnPLU = New Global.System.Data.DataColumn("PLU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLU)
            Me.columnSalesDate = New Global.System.Data.DataColumn("SalesDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesDate)
            Me.columnQuantity = New Global.System.Data.DataColumn("Quantity", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantity)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnDesc = New Global.System.Data.DataColumn("Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc)
            Me.columnVatCode = New Global.System.Data.DataColumn("VatCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatCode)
            Me.columnRefundReason = New Global.System.Data.DataColumn("RefundReason", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefundReason)
            Me.columnDiscountAmount = New Global.System.Data.DataColumn("DiscountAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscountAmount)
            Me.columnMixAmount = New Global.System.Data.DataColumn("MixAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMixAmount)
            Me.columnMixMatch = New Global.System.Data.DataColumn("MixMatch", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMixMatch)
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnCMIXMATCHID = New Global.System.Data.DataColumn("CMIXMATCHID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCMIXMATCHID)
            Me.columnOperatorId = New Global.System.Data.DataColumn("OperatorId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorId)
            Me.columnTill_Code = New Global.System.Data.DataColumn("Till_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTill_Code)
            Me.columnDiscountReason = New Global.System.Data.DataColumn("DiscountReason", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscountReason)
            Me.columnFreetext3 = New Global.System.Data.DataColumn("Freetext3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreetext3)
            Me.columnTransactionNumber = New Global.System.Data.DataColumn("TransactionNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionNumber)
            Me.columnVoidReason = New Global.System.Data.DataColumn("VoidReason", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVoidReason)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRecordKey}, true))
            Me.columnRecordKey.AllowDBNull = false
            Me.columnRecordKey.Unique = true
            Me.columnRecordKey.MaxLength = 30
            Me.columnPLU.AllowDBNull = false
            Me.columnPLU.MaxLength = 20
            Me.columnSalesDate.AllowDBNull = false
            Me.columnValue.AllowDBNull = false
            Me.columnDesc.MaxLength = 50
            Me.columnTill_Code.AllowDBNull = false
            Me.columnFreetext3.MaxLength = 30
            Me.columnTransactionNumber.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewPluSalesInputRow() As PluSalesInputRow
            Return CType(Me.NewRow,PluSalesInputRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PluSalesInputRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PluSalesInputRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PluSalesInputRowChangedEvent) Is Nothing) Then
                RaiseEvent PluSalesInputRowChanged(Me, New PluSalesInputRowChangeEvent(CType(e.Row,PluSalesInputRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PluSalesInputRowChangingEvent) Is Nothing) Then
                RaiseEvent PluSalesInputRowChanging(Me, New PluSalesInputRowChangeEvent(CType(e.Row,PluSalesInputRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PluSalesInputRowDeletedEvent) Is Nothing) Then
                RaiseEvent PluSalesInputRowDeleted(Me, New PluSalesInputRowChangeEvent(CType(e.Row,PluSalesInputRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PluSalesInputRowDeletingEvent) Is Nothing) Then
                RaiseEvent PluSalesInputRowDeleting(Me, New PluSalesInputRowChangeEvent(CType(e.Row,PluSalesInputRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovePluSalesInputRow(ByVal row As PluSalesInputRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet2 = New DataSet2()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PluSalesInputDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Touch_AllsalesDataTable
        Inherits Global.System.Data.TypedTableBase(Of Touch_AllsalesRow)
        
        Private columnTillIdx As Global.System.Data.DataColumn
        
        Private columnTYPE As Global.System.Data.DataColumn
        
        Private columnBRANCH As Global.System.Data.DataColumn
        
        Private columnTERMINAL As Global.System.Data.DataColumn
        
        Private columnTRANSNO As Global.System.Data.DataColumn
        
        Private columnOPERATOR As Global.System.Data.DataColumn
        
        Private columnDATE As Global.System.Data.DataColumn
        
        Private columnTIME As Global.System.Data.DataColumn
        
        Private columnPLU As Global.System.Data.DataColumn
        
        Private columnDESC As Global.System.Data.DataColumn
        
        Private columnQTY As Global.System.Data.DataColumn
        
        Private columnUNITQTY As Global.System.Data.DataColumn
        
        Private columnCOST As Global.System.Data.DataColumn
        
        Private columnVATCODE As Global.System.Data.DataColumn
        
        Private columnVATAMOUNT As Global.System.Data.DataColumn
        
        Private columnUNITPRICE As Global.System.Data.DataColumn
        
        Private columnTOTALPRICE As Global.System.Data.DataColumn
        
        Private columnREFDREASON As Global.System.Data.DataColumn
        
        Private columnDISCAMOUNT As Global.System.Data.DataColumn
        
        Private columnDISCREASON As Global.System.Data.DataColumn
        
        Private columnMIXAMOUNT As Global.System.Data.DataColumn
        
        Private columnMIXMATCH As Global.System.Data.DataColumn
        
        Private columnSHIFTDISC As Global.System.Data.DataColumn
        
        Private columnSHIFTTABLE As Global.System.Data.DataColumn
        
        Private columnFREETEXT1 As Global.System.Data.DataColumn
        
        Private columnFREETEXT2 As Global.System.Data.DataColumn
        
        Private columnFREETEXT3 As Global.System.Data.DataColumn
        
        Private columnCHANGE As Global.System.Data.DataColumn
        
        Private columnTENDER1 As Global.System.Data.DataColumn
        
        Private columnTENDER2 As Global.System.Data.DataColumn
        
        Private columnTENDER3 As Global.System.Data.DataColumn
        
        Private columnTENDER4 As Global.System.Data.DataColumn
        
        Private columnTENDER5 As Global.System.Data.DataColumn
        
        Private columnTENDER6 As Global.System.Data.DataColumn
        
        Private columnTENDER7 As Global.System.Data.DataColumn
        
        Private columnTENDER8 As Global.System.Data.DataColumn
        
        Private columnTENDER9 As Global.System.Data.DataColumn
        
        Private columnTENDER10 As Global.System.Data.DataColumn
        
        Private columnTENDER11 As Global.System.Data.DataColumn
        
        Private columnTENDER12 As Global.System.Data.DataColumn
        
        Private columnACCCODE As Global.System.Data.DataColumn
        
        Private columnACCREF As Global.System.Data.DataColumn
        
        Private columnCUSTCODE As Global.System.Data.DataColumn
        
        Private columnCADDRESSID As Global.System.Data.DataColumn
        
        Private columnLOYPOINTS As Global.System.Data.DataColumn
        
        Private columnCHARGE As Global.System.Data.DataColumn
        
        Private columnSHEET As Global.System.Data.DataColumn
        
        Private columnCONDIMENT1 As Global.System.Data.DataColumn
        
        Private columnCONDIMENT2 As Global.System.Data.DataColumn
        
        Private columnCONDIMENT3 As Global.System.Data.DataColumn
        
        Private columnREMOTEPRN As Global.System.Data.DataColumn
        
        Private columnPRINTED As Global.System.Data.DataColumn
        
        Private columnFIRST As Global.System.Data.DataColumn
        
        Private columnREPORTDATE As Global.System.Data.DataColumn
        
        Private columnCOVERS As Global.System.Data.DataColumn
        
        Private columnSERIALNUM As Global.System.Data.DataColumn
        
        Private columnQ1 As Global.System.Data.DataColumn
        
        Private columnQ2 As Global.System.Data.DataColumn
        
        Private columnQ3 As Global.System.Data.DataColumn
        
        Private columnQTYDES As Global.System.Data.DataColumn
        
        Private columnPRICECHG As Global.System.Data.DataColumn
        
        Private columnCD_NO As Global.System.Data.DataColumn
        
        Private columnEXPORT1 As Global.System.Data.DataColumn
        
        Private columnEXPORT2 As Global.System.Data.DataColumn
        
        Private columnRATE_START As Global.System.Data.DataColumn
        
        Private columnLEXPORT As Global.System.Data.DataColumn
        
        Private columnNSTDPRICE As Global.System.Data.DataColumn
        
        Private columnISTATUS As Global.System.Data.DataColumn
        
        Private columnNNSREASON As Global.System.Data.DataColumn
        
        Private columnLUNCEXPORT As Global.System.Data.DataColumn
        
        Private columnDDYSLDATE As Global.System.Data.DataColumn
        
        Private columnNCASHBACK As Global.System.Data.DataColumn
        
        Private columnNROUNDING As Global.System.Data.DataColumn
        
        Private columnLPRINTED As Global.System.Data.DataColumn
        
        Private columnNVOREASON As Global.System.Data.DataColumn
        
        Private columnCUOV As Global.System.Data.DataColumn
        
        Private columnCTRANSREF As Global.System.Data.DataColumn
        
        Private columnLSHIFT As Global.System.Data.DataColumn
        
        Private columnNLINENO As Global.System.Data.DataColumn
        
        Private columnIPRICELVL As Global.System.Data.DataColumn
        
        Private columnLCOMPLETED As Global.System.Data.DataColumn
        
        Private columnNMMQTY As Global.System.Data.DataColumn
        
        Private columnLFLAG As Global.System.Data.DataColumn
        
        Private columnCMMATCHID As Global.System.Data.DataColumn
        
        Private columnNDEPOSIT As Global.System.Data.DataColumn
        
        Private columnLRECIPE As Global.System.Data.DataColumn
        
        Private columnNSEAT As Global.System.Data.DataColumn
        
        Private columnNCOURSE As Global.System.Data.DataColumn
        
        Private columnCCERTNO As Global.System.Data.DataColumn
        
        Private columnLRECHEAD As Global.System.Data.DataColumn
        
        Private columnCGENERIC As Global.System.Data.DataColumn
        
        Private columnNPLUSPER As Global.System.Data.DataColumn
        
        Private columnCUNIQUEID As Global.System.Data.DataColumn
        
        Private columnNORDERLINE As Global.System.Data.DataColumn
        
        Private columnNWIDTH As Global.System.Data.DataColumn
        
        Private columnNLENGTH As Global.System.Data.DataColumn
        
        Private columnCTAXCODES As Global.System.Data.DataColumn
        
        Private columnCDEPOREF As Global.System.Data.DataColumn
        
        Private columnNREDMPTS As Global.System.Data.DataColumn
        
        Private columnLMARKUP As Global.System.Data.DataColumn
        
        Private columnDTFINAL As Global.System.Data.DataColumn
        
        Private columnDTLASTEDIT As Global.System.Data.DataColumn
        
        Private columnCUKEY As Global.System.Data.DataColumn
        
        Private columnCTSUFFIX As Global.System.Data.DataColumn
        
        Private columnCEODID As Global.System.Data.DataColumn
        
        Private columnLRECITEM As Global.System.Data.DataColumn
        
        Private columnNTAXSHIFT As Global.System.Data.DataColumn
        
        Private columnLREFUNDED As Global.System.Data.DataColumn
        
        Private columnLOYCODE As Global.System.Data.DataColumn
        
        Private columnLSTKUPDTD As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Touch_Allsales"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TillIdxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTillIdx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BRANCHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBRANCH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TERMINALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTERMINAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TRANSNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRANSNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPERATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPERATOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIME
            End Get
        End Property
        
    End Class
    
End Class
