Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class operatorDataTable
        Inherits Global.System.Data.TypedTableBase(Of operatorRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property msmallowedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsmallowed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ndefscreenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnndefscreen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mterminalsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmterminals
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ctitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cqualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncqual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property luncexportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnluncexport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nsaleitemsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnsaleitems
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nsaletotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnsaletotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nterminalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnterminal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cwsempidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncwsempid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cwsgrpidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncwsgrpid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mpictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmpicture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lcashierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlcashier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ltraineeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnltrainee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ldisableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnldisable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cgroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncgroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cfollowonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncfollowon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nsalelinesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnsalelines
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lwavesoftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlwavesoft
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As operatorRow
            Get
                Return CType(Me.Rows(index),operatorRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event operatorRowChanging As operatorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event operatorRowChanged As operatorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event operatorRowDeleting As operatorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event operatorRowDeleted As operatorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddoperatorRow(ByVal row As operatorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddoperatorRow( _
                    ByVal _operator As String,  _
                    ByVal password As String,  _
                    ByVal hotcode As String,  _
                    ByVal active As Boolean,  _
                    ByVal report As Boolean,  _
                    ByVal backoffice As Boolean,  _
                    ByVal training As Boolean,  _
                    ByVal signon As String,  _
                    ByVal cash_drw As Decimal,  _
                    ByVal lschanges As Boolean,  _
                    ByVal msmallowed As String,  _
                    ByVal ndefscreen As Decimal,  _
                    ByVal mterminals As String,  _
                    ByVal ctitle As String,  _
                    ByVal cqual As String,  _
                    ByVal luncexport As Boolean,  _
                    ByVal nsaleitems As Decimal,  _
                    ByVal nsaletotal As Decimal,  _
                    ByVal nterminal As Decimal,  _
                    ByVal cwsempid As String,  _
                    ByVal cwsgrpid As String,  _
                    ByVal mpicture As String,  _
                    ByVal lcashier As Boolean,  _
                    ByVal ltrainee As Boolean,  _
                    ByVal ldisable As Boolean,  _
                    ByVal cgroup As String,  _
                    ByVal cfollowon As String,  _
                    ByVal nsalelines As Integer,  _
                    ByVal lwavesoft As Boolean) As operatorRow
            Dim rowoperatorRow As operatorRow = CType(Me.NewRow,operatorRow)
            Dim columnValuesArray() As Object = New Object() {_operator, password, hotcode, active, report, backoffice, training, signon, cash_drw, lschanges, msmallowed, ndefscreen, mterminals, ctitle, cqual, luncexport, nsaleitems, nsaletotal, nterminal, cwsempid, cwsgrpid, mpicture, lcashier, ltrainee, ldisable, cgroup, cfollowon, nsalelines, lwavesoft}
            rowoperatorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowoperatorRow)
            Return rowoperatorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As operatorDataTable = CType(MyBase.Clone,operatorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New operatorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnoperator = MyBase.Columns("operator")
            Me.columnpassword = MyBase.Columns("password")
            Me.columnhotcode = MyBase.Columns("hotcode")
            Me.columnactive = MyBase.Columns("active")
            Me.columnreport = MyBase.Columns("report")
            Me.columnbackoffice = MyBase.Columns("backoffice")
            Me.columntraining = MyBase.Columns("training")
            Me.columnsignon = MyBase.Columns("signon")
            Me.columncash_drw = MyBase.Columns("cash_drw")
            Me.columnlschanges = MyBase.Columns("lschanges")
            Me.columnmsmallowed = MyBase.Columns("msmallowed")
            Me.columnndefscreen = MyBase.Columns("ndefscreen")
            Me.columnmterminals = MyBase.Columns("mterminals")
            Me.columnctitle = MyBase.Columns("ctitle")
            Me.columncqual = MyBase.Columns("cqual")
            Me.columnluncexport = MyBase.Columns("luncexport")
            Me.columnnsaleitems = MyBase.Columns("nsaleitems")
            Me.columnnsaletotal = MyBase.Columns("nsaletotal")
            Me.columnnterminal = MyBase.Columns("nterminal")
            Me.columncwsempid = MyBase.Columns("cwsempid")
            Me.columncwsgrpid = MyBase.Columns("cwsgrpid")
            Me.columnmpicture = MyBase.Columns("mpicture")
            Me.columnlcashier = MyBase.Columns("lcashier")
            Me.columnltrainee = MyBase.Columns("ltrainee")
            Me.columnldisable = MyBase.Columns("ldisable")
            Me.columncgroup = MyBase.Columns("cgroup")
            Me.columncfollowon = MyBase.Columns("cfollowon")
            Me.columnnsalelines = MyBase.Columns("nsalelines")
            Me.columnlwavesoft = MyBase.Columns("lwavesoft")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnoperator = New Global.System.Data.DataColumn("operator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnoperator.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "operatorColumn")
            Me.columnoperator.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnoperator")
            Me.columnoperator.ExtendedProperties.Add("Generator_UserColumnName", "operator")
            MyBase.Columns.Add(Me.columnoperator)
            Me.columnpassword = New Global.System.Data.DataColumn("password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpassword)
            Me.columnhotcode = New Global.System.Data.DataColumn("hotcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhotcode)
            Me.columnactive = New Global.System.Data.DataColumn("active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnactive)
            Me.columnreport = New Global.System.Data.DataColumn("report", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreport)
            Me.columnbackoffice = New Global.System.Data.DataColumn("backoffice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbackoffice)
            Me.columntraining = New Global.System.Data.DataColumn("training", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntraining)
            Me.columnsignon = New Global.System.Data.DataColumn("signon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsignon)
            Me.columncash_drw = New Global.System.Data.DataColumn("cash_drw", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncash_drw)
            Me.columnlschanges = New Global.System.Data.DataColumn("lschanges", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlschanges)
            Me.columnmsmallowed = New Global.System.Data.DataColumn("msmallowed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsmallowed)
            Me.columnndefscreen = New Global.System.Data.DataColumn("ndefscreen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnndefscreen)
            Me.columnmterminals = New Global.System.Data.DataColumn("mterminals", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmterminals)
            Me.columnctitle = New Global.System.Data.DataColumn("ctitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctitle)
            Me.columncqual = New Global.System.Data.DataColumn("cqual", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncqual)
            Me.columnluncexport = New Global.System.Data.DataColumn("luncexport", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnluncexport)
            Me.columnnsaleitems = New Global.System.Data.DataColumn("nsaleitems", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnsaleitems)
            Me.columnnsaletotal = New Global.System.Data.DataColumn("nsaletotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnsaletotal)
            Me.columnnterminal = New Global.System.Data.DataColumn("nterminal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnterminal)
            Me.columncwsempid = New Global.System.Data.DataColumn("cwsempid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncwsempid)
            Me.columncwsgrpid = New Global.System.Data.DataColumn("cwsgrpid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncwsgrpid)
            Me.columnmpicture = New Global.System.Data.DataColumn("mpicture", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmpicture)
            Me.columnlcashier = New Global.System.Data.DataColumn("lcashier", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlcashier)
            Me.columnltrainee = New Global.System.Data.DataColumn("ltrainee", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnltrainee)
            Me.columnldisable = New Global.System.Data.DataColumn("ldisable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnldisable)
            Me.columncgroup = New Global.System.Data.DataColumn("cgroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncgroup)
            Me.columncfollowon = New Global.System.Data.DataColumn("cfollowon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncfollowon)
            Me.columnnsalelines = New Global.System.Data.DataColumn("nsalelines", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnsalelines)
            Me.columnlwavesoft = New Global.System.Data.DataColumn("lwavesoft", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlwavesoft)
            Me.columnoperator.MaxLength = 16
            Me.columnpassword.MaxLength = 6
            Me.columnhotcode.MaxLength = 30
            Me.columnsignon.MaxLength = 10
            Me.columnmsmallowed.MaxLength = 2147483647
            Me.columnmterminals.MaxLength = 2147483647
            Me.columnctitle.MaxLength = 30
            Me.columncqual.MaxLength = 30
            Me.columncwsempid.MaxLength = 16
            Me.columncwsgrpid.MaxLength = 16
            Me.columnmpicture.MaxLength = 2147483647
            Me.columncgroup.MaxLength = 10
            Me.columncfollowon.MaxLength = 50
            Me.ExtendedProperties.Add("Generator_RowClassName", "operatorRow")
            Me.ExtendedProperties.Add("Generator_RowEvArgName", "operatorRowChangeEvent")
            Me.ExtendedProperties.Add("Generator_RowEvHandlerName", "operatorRowChangeEventHandler")
            Me.ExtendedProperties.Add("Generator_TableClassName", "operatorDataTable")
            Me.ExtendedProperties.Add("Generator_TableVarName", "tableoperator")
            Me.ExtendedProperties.Add("Generator_UserTableName", "operator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewoperatorRow() As operatorRow
            Return CType(Me.NewRow,operatorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New operatorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(operatorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent operatorRowChanged(Me, New operatorRowChangeEvent(CType(e.Row,operatorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent operatorRowChanging(Me, New operatorRowChangeEvent(CType(e.Row,operatorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent operatorRowDeleted(Me, New operatorRowChangeEvent(CType(e.Row,operatorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent operatorRowDeleting(Me, New operatorRowChangeEvent(CType(e.Row,operatorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveoperatorRow(ByVal row As operatorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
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
            attribute2.FixedValue = "operatorDataTable"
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
    
End Class
