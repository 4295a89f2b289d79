Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class mixandmatchoffersDataTable
        Inherits Global.System.Data.TypedTableBase(Of mixandmatchoffersRow)
        
        Private columncuniqueid As Global.System.Data.DataColumn
        
        Private columnntype As Global.System.Data.DataColumn
        
        Private columncdesc As Global.System.Data.DataColumn
        
        Private columnnfixedam As Global.System.Data.DataColumn
        
        Private columnnamoff As Global.System.Data.DataColumn
        
        Private columnnamdisc As Global.System.Data.DataColumn
        
        Private columnlfree As Global.System.Data.DataColumn
        
        Private columnnunique As Global.System.Data.DataColumn
        
        Private columndstartdate As Global.System.Data.DataColumn
        
        Private columndenddate As Global.System.Data.DataColumn
        
        Private columncstarttime As Global.System.Data.DataColumn
        
        Private columncendtime As Global.System.Data.DataColumn
        
        Private columnlonstop As Global.System.Data.DataColumn
        
        Private columnmgroup1 As Global.System.Data.DataColumn
        
        Private columnmgroup2 As Global.System.Data.DataColumn
        
        Private columnmgroup3 As Global.System.Data.DataColumn
        
        Private columnmgroup4 As Global.System.Data.DataColumn
        
        Private columnmgroup5 As Global.System.Data.DataColumn
        
        Private columnnqty1 As Global.System.Data.DataColumn
        
        Private columnnqty2 As Global.System.Data.DataColumn
        
        Private columnnqty3 As Global.System.Data.DataColumn
        
        Private columnnqty4 As Global.System.Data.DataColumn
        
        Private columnnqty5 As Global.System.Data.DataColumn
        
        Private columnlunique1 As Global.System.Data.DataColumn
        
        Private columnlunique2 As Global.System.Data.DataColumn
        
        Private columnlunique3 As Global.System.Data.DataColumn
        
        Private columnlunique4 As Global.System.Data.DataColumn
        
        Private columnlunique5 As Global.System.Data.DataColumn
        
        Private columnlmonday As Global.System.Data.DataColumn
        
        Private columnltuesday As Global.System.Data.DataColumn
        
        Private columnlwednesday As Global.System.Data.DataColumn
        
        Private columnlthursday As Global.System.Data.DataColumn
        
        Private columnlfriday As Global.System.Data.DataColumn
        
        Private columnlsaturday As Global.System.Data.DataColumn
        
        Private columnlsunday As Global.System.Data.DataColumn
        
        Private columnnpriority As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "mixandmatchoffers"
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
        Public ReadOnly Property cuniqueidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncuniqueid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ntypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnntype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cdescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncdesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nfixedamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnfixedam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property namoffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnamoff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property namdiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnamdisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lfreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlfree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nuniqueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnunique
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dstartdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndstartdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property denddateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndenddate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cstarttimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncstarttime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cendtimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncendtime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lonstopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlonstop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mgroup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmgroup1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mgroup2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmgroup2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mgroup3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmgroup3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mgroup4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmgroup4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mgroup5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmgroup5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nqty1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnqty1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nqty2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnqty2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nqty3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnqty3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nqty4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnqty4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nqty5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnqty5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lunique1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlunique1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lunique2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlunique2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lunique3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlunique3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lunique4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlunique4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lunique5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlunique5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lmondayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlmonday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ltuesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnltuesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lwednesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlwednesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lthursdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlthursday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lfridayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlfriday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lsaturdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlsaturday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lsundayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlsunday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property npriorityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnpriority
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event mixandmatchoffersRowChanging As mixandmatchoffersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event mixandmatchoffersRowChanged As mixandmatchoffersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event mixandmatchoffersRowDeleting As mixandmatchoffersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event mixandmatchoffersRowDeleted As mixandmatchoffersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncuniqueid = MyBase.Columns("cuniqueid")
            Me.columnntype = MyBase.Columns("ntype")
            Me.columncdesc = MyBase.Columns("cdesc")
            Me.columnnfixedam = MyBase.Columns("nfixedam")
            Me.columnnamoff = MyBase.Columns("namoff")
            Me.columnnamdisc = MyBase.Columns("namdisc")
            Me.columnlfree = MyBase.Columns("lfree")
            Me.columnnunique = MyBase.Columns("nunique")
            Me.columndstartdate = MyBase.Columns("dstartdate")
            Me.columndenddate = MyBase.Columns("denddate")
            Me.columncstarttime = MyBase.Columns("cstarttime")
            Me.columncendtime = MyBase.Columns("cendtime")
            Me.columnlonstop = MyBase.Columns("lonstop")
            Me.columnmgroup1 = MyBase.Columns("mgroup1")
            Me.columnmgroup2 = MyBase.Columns("mgroup2")
            Me.columnmgroup3 = MyBase.Columns("mgroup3")
            Me.columnmgroup4 = MyBase.Columns("mgroup4")
            Me.columnmgroup5 = MyBase.Columns("mgroup5")
            Me.columnnqty1 = MyBase.Columns("nqty1")
            Me.columnnqty2 = MyBase.Columns("nqty2")
            Me.columnnqty3 = MyBase.Columns("nqty3")
            Me.columnnqty4 = MyBase.Columns("nqty4")
            Me.columnnqty5 = MyBase.Columns("nqty5")
            Me.columnlunique1 = MyBase.Columns("lunique1")
            Me.columnlunique2 = MyBase.Columns("lunique2")
            Me.columnlunique3 = MyBase.Columns("lunique3")
            Me.columnlunique4 = MyBase.Columns("lunique4")
            Me.columnlunique5 = MyBase.Columns("lunique5")
            Me.columnlmonday = MyBase.Columns("lmonday")
            Me.columnltuesday = MyBase.Columns("ltuesday")
            Me.columnlwednesday = MyBase.Columns("lwednesday")
            Me.columnlthursday = MyBase.Columns("lthursday")
            Me.columnlfriday = MyBase.Columns("lfriday")
            Me.columnlsaturday = MyBase.Columns("lsaturday")
            Me.columnlsunday = MyBase.Columns("lsunday")
            Me.columnnpriority = MyBase.Columns("npriority")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncuniqueid = New Global.System.Data.DataColumn("cuniqueid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuniqueid)
            Me.columnntype = New Global.System.Data.DataColumn("ntype", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnntype)
            Me.columncdesc = New Global.System.Data.DataColumn("cdesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncdesc)
            Me.columnnfixedam = New Global.System.Data.DataColumn("nfixedam", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnfixedam)
            Me.columnnamoff = New Global.System.Data.DataColumn("namoff", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnamoff)
            Me.columnnamdisc = New Global.System.Data.DataColumn("namdisc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnamdisc)
            Me.columnlfree = New Global.System.Data.DataColumn("lfree", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlfree)
            Me.columnnunique = New Global.System.Data.DataColumn("nunique", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnunique)
            Me.columndstartdate = New Global.System.Data.DataColumn("dstartdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndstartdate)
            Me.columndenddate = New Global.System.Data.DataColumn("denddate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenddate)
            Me.columncstarttime = New Global.System.Data.DataColumn("cstarttime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncstarttime)
            Me.columncendtime = New Global.System.Data.DataColumn("cendtime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncendtime)
            Me.columnlonstop = New Global.System.Data.DataColumn("lonstop", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlonstop)
            Me.columnmgroup1 = New Global.System.Data.DataColumn("mgroup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmgroup1)
            Me.columnmgroup2 = New Global.System.Data.DataColumn("mgroup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmgroup2)
            Me.columnmgroup3 = New Global.System.Data.DataColumn("mgroup3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmgroup3)
            Me.columnmgroup4 = New Global.System.Data.DataColumn("mgroup4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmgroup4)
            Me.columnmgroup5 = New Global.System.Data.DataColumn("mgroup5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmgroup5)
            Me.columnnqty1 = New Global.System.Data.DataColumn("nqty1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnqty1)
            Me.columnnqty2 = New Global.System.Data.DataColumn("nqty2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnqty2)
            Me.columnnqty3 = New Global.System.Data.DataColumn("nqty3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnqty3)
            Me.columnnqty4 = New Global.System.Data.DataColumn("nqty4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnqty4)
            Me.columnnqty5 = New Global.System.Data.DataColumn("nqty5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnqty5)
            Me.columnlunique1 = New Global.System.Data.DataColumn("lunique1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlunique1)
            Me.columnlunique2 = New Global.System.Data.DataColumn("lunique2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlunique2)
            Me.columnlunique3 = New Global.System.Data.DataColumn("lunique3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlunique3)
            Me.columnlunique4 = New Global.System.Data.DataColumn("lunique4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlunique4)
            Me.columnlunique5 = New Global.System.Data.DataColumn("lunique5", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlunique5)
            Me.columnlmonday = New Global.System.Data.DataColumn("lmonday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlmonday)
            Me.columnltuesday = New Global.System.Data.DataColumn("ltuesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnltuesday)
            Me.columnlwednesday = New Global.System.Data.DataColumn("lwednesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlwednesday)
            Me.columnlthursday = New Global.System.Data.DataColumn("lthursday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlthursday)
            Me.columnlfriday = New Global.System.Data.DataColumn("lfriday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlfriday)
            Me.columnlsaturday = New Global.System.Data.DataColumn("lsaturday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlsaturday)
            Me.columnlsunday = New Global.System.Data.DataColumn("lsunday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlsunday)
            Me.columnnpriority = New Global.System.Data.DataColumn("npriority", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnpriority)
            Me.columncuniqueid.MaxLength = 10
            Me.columncdesc.MaxLength = 40
            Me.columncstarttime.MaxLength = 5
            Me.columncendtime.MaxLength = 5
            Me.columnmgroup1.MaxLength = 2147483647
            Me.columnmgroup2.MaxLength = 2147483647
            Me.columnmgroup3.MaxLength = 2147483647
            Me.columnmgroup4.MaxLength = 2147483647
            Me.columnmgroup5.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewmixandmatchoffersRow() As mixandmatchoffersRow
            Return CType(Me.NewRow,mixandmatchoffersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New mixandmatchoffersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(mixandmatchoffersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent mixandmatchoffersRowChanged(Me, New mixandmatchoffersRowChangeEvent(CType(e.Row,mixandmatchoffersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent mixandmatchoffersRowChanging(Me, New mixandmatchoffersRowChangeEvent(CType(e.Row,mixandmatchoffersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent mixandmatchoffersRowDeleted(Me, New mixandmatchoffersRowChangeEvent(CType(e.Row,mixandmatchoffersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent mixandmatchoffersRowDeleting(Me, New mixandmatchoffersRowChangeEvent(CType(e.Row,mixandmatchoffersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovemixandmatchoffersRow(ByVal row As mixandmatchoffersRow)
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
            attribute2.FixedValue = "mixandmatchoffersDataTable"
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
    Partial Public Class stock2DataTable
        Inherits Global.System.Data.TypedTableBase(Of stock2Row)
        
        Private columnplu As Global.System.Data.DataColumn
        
        Private columndesc As Global.System.Data.DataColumn
        
        Private columndept As Global.System.Data.DataColumn
        
        Private columnsupp As Global.System.Data.DataColumn
        
        Private columnsuppcode As Global.System.Data.DataColumn
        
        Private columncost As Global.System.Data.DataColumn
        
        Private columnvatcode As Global.System.Data.DataColumn
        
        Private columnvatrate As Global.System.Data.DataColumn
        
        Private columnqty1 As Global.System.Data.DataColumn
        
        Private columnprice1 As Global.System.Data.DataColumn
        
        Private columnqty2 As Global.System.Data.DataColumn
        
        Private columnprice2 As Global.System.Data.DataColumn
        
        Private columnqty3 As Global.System.Data.DataColumn
        
        Private columnprice3 As Global.System.Data.DataColumn
        
        Private columnqty4 As Global.System.Data.DataColumn
        
        Private columnprice4 As Global.System.Data.DataColumn
        
        Private columnqty5 As Global.System.Data.DataColumn
        
        Private columnprice5 As Global.System.Data.DataColumn
        
        Private columnqty6 As Global.System.Data.DataColumn
        
        Private columnprice6 As Global.System.Data.DataColumn
        
        Private columnstock As Global.System.Data.DataColumn
        
        Private columncaseqty As Global.System.Data.DataColumn
        
        Private columnmin As Global.System.Data.DataColumn
        
        Private columnmax As Global.System.Data.DataColumn
        
        Private columnstop As Global.System.Data.DataColumn
        
        Private columnmixmatch As Global.System.Data.DataColumn
        
        Private columnpshift1 As Global.System.Data.DataColumn
        
        Private columnpshift2 As Global.System.Data.DataColumn
        
        Private columnpshift3 As Global.System.Data.DataColumn
        
        Private columnpshift4 As Global.System.Data.DataColumn
        
        Private columnpshift5 As Global.System.Data.DataColumn
        
        Private columnpshift6 As Global.System.Data.DataColumn
        
        Private columnfollowon As Global.System.Data.DataColumn
        
        Private columnbonus As Global.System.Data.DataColumn
        
        Private columnkitchen As Global.System.Data.DataColumn
        
        Private columnopalert As Global.System.Data.DataColumn
        
        Private columnprnalert As Global.System.Data.DataColumn
        
        Private columncomment1 As Global.System.Data.DataColumn
        
        Private columncomment2 As Global.System.Data.DataColumn
        
        Private columncomment3 As Global.System.Data.DataColumn
        
        Private columnlocation As Global.System.Data.DataColumn
        
        Private columncondiment1 As Global.System.Data.DataColumn
        
        Private columncondiment2 As Global.System.Data.DataColumn
        
        Private columncondiment3 As Global.System.Data.DataColumn
        
        Private columnqtydes1 As Global.System.Data.DataColumn
        
        Private columnqtydes2 As Global.System.Data.DataColumn
        
        Private columnqtydes3 As Global.System.Data.DataColumn
        
        Private columnqtydes4 As Global.System.Data.DataColumn
        
        Private columnqtydes5 As Global.System.Data.DataColumn
        
        Private columnqtydes6 As Global.System.Data.DataColumn
        
        Private columnlastsold As Global.System.Data.DataColumn
        
        Private columnlastrece As Global.System.Data.DataColumn
        
        Private columnlastorder As Global.System.Data.DataColumn
        
        Private columnserialmin As Global.System.Data.DataColumn
        
        Private columnserialmax As Global.System.Data.DataColumn
        
        Private columnopcomment As Global.System.Data.DataColumn
        
        Private columnquestion1 As Global.System.Data.DataColumn
        
        Private columnquestion2 As Global.System.Data.DataColumn
        
        Private columnquestion3 As Global.System.Data.DataColumn
        
        Private columncomprece As Global.System.Data.DataColumn
        
        Private columnopening As Global.System.Data.DataColumn
        
        Private columnstockin As Global.System.Data.DataColumn
        
        Private columnstockout As Global.System.Data.DataColumn
        
        Private columnavgcost As Global.System.Data.DataColumn
        
        Private columnlasttake As Global.System.Data.DataColumn
        
        Private columnmaxdisc As Global.System.Data.DataColumn
        
        Private columnloypoints As Global.System.Data.DataColumn
        
        Private columncompstock As Global.System.Data.DataColumn
        
        Private columnpostsale As Global.System.Data.DataColumn
        
        Private columntakeout As Global.System.Data.DataColumn
        
        Private columnnonstock As Global.System.Data.DataColumn
        
        Private columncustpts As Global.System.Data.DataColumn
        
        Private columnphoto As Global.System.Data.DataColumn
        
        Private columnremtext1 As Global.System.Data.DataColumn
        
        Private columnremtext2 As Global.System.Data.DataColumn
        
        Private columnloyex As Global.System.Data.DataColumn
        
        Private columnredonrem As Global.System.Data.DataColumn
        
        Private columnshelf_lab As Global.System.Data.DataColumn
        
        Private columnprod_lab As Global.System.Data.DataColumn
        
        Private columnsales_qty As Global.System.Data.DataColumn
        
        Private columncasecost As Global.System.Data.DataColumn
        
        Private columnsaleslabel As Global.System.Data.DataColumn
        
        Private columnlabelprn As Global.System.Data.DataColumn
        
        Private columncwmgroup As Global.System.Data.DataColumn
        
        Private columncwmplu As Global.System.Data.DataColumn
        
        Private columnnuovqty As Global.System.Data.DataColumn
        
        Private columncuovlabel As Global.System.Data.DataColumn
        
        Private columnnweight As Global.System.Data.DataColumn
        
        Private columnlweighable As Global.System.Data.DataColumn
        
        Private columncgroupid As Global.System.Data.DataColumn
        
        Private columncuniqueid As Global.System.Data.DataColumn
        
        Private columnnonorder As Global.System.Data.DataColumn
        
        Private columnlghost As Global.System.Data.DataColumn
        
        Private columnnghostsell As Global.System.Data.DataColumn
        
        Private columnnghostmsel As Global.System.Data.DataColumn
        
        Private columncmasterplu As Global.System.Data.DataColumn
        
        Private columnlmodifier As Global.System.Data.DataColumn
        
        Private columncdefloc As Global.System.Data.DataColumn
        
        Private columnletopup As Global.System.Data.DataColumn
        
        Private columnlrecipe As Global.System.Data.DataColumn
        
        Private columnlonfly As Global.System.Data.DataColumn
        
        Private columnluncexport As Global.System.Data.DataColumn
        
        Private columnltracking As Global.System.Data.DataColumn
        
        Private columnndcstubs As Global.System.Data.DataColumn
        
        Private columnlrepair As Global.System.Data.DataColumn
        
        Private columnnrepmargin As Global.System.Data.DataColumn
        
        Private columnldcmeasure As Global.System.Data.DataColumn
        
        Private columnnwsfcolour As Global.System.Data.DataColumn
        
        Private columnnwsbcolour As Global.System.Data.DataColumn
        
        Private columnlwsexclude As Global.System.Data.DataColumn
        
        Private columnlsageexcl As Global.System.Data.DataColumn
        
        Private columnnwsseq As Global.System.Data.DataColumn
        
        Private columnlusepict As Global.System.Data.DataColumn
        
        Private columnlnontax As Global.System.Data.DataColumn
        
        Private columnltrainee As Global.System.Data.DataColumn
        
        Private columnlnoreturn As Global.System.Data.DataColumn
        
        Private columnlwsconsol As Global.System.Data.DataColumn
        
        Private columnlascondi As Global.System.Data.DataColumn
        
        Private columnlusedmm As Global.System.Data.DataColumn
        
        Private columnctheme As Global.System.Data.DataColumn
        
        Private columnnrcpremote As Global.System.Data.DataColumn
        
        Private columnmrcpinst As Global.System.Data.DataColumn
        
        Private columnlrcpdispla As Global.System.Data.DataColumn
        
        Private columnlrcpdtrain As Global.System.Data.DataColumn
        
        Private columnnthfcolour As Global.System.Data.DataColumn
        
        Private columnlvoucher As Global.System.Data.DataColumn
        
        Private columnlvchaccnt As Global.System.Data.DataColumn
        
        Private columnlvchticket As Global.System.Data.DataColumn
        
        Private columnlvchserial As Global.System.Data.DataColumn
        
        Private columnlfreqplu As Global.System.Data.DataColumn
        
        Private columnifrequency As Global.System.Data.DataColumn
        
        Private columnldelivery As Global.System.Data.DataColumn
        
        Private columnilabwareid As Global.System.Data.DataColumn
        
        Private columnlpackage As Global.System.Data.DataColumn
        
        Private columnnthbcolour As Global.System.Data.DataColumn
        
        Private columnlinsurance As Global.System.Data.DataColumn
        
        Private columnnonorderu As Global.System.Data.DataColumn
        
        Private columndtlastedit As Global.System.Data.DataColumn
        
        Private columnleodprint As Global.System.Data.DataColumn
        
        Private columnlsquidrdm As Global.System.Data.DataColumn
        
        Private columnlsquidtop As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "stock2"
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
        Public ReadOnly Property pluColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property descColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property deptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndept
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property suppColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsupp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property suppcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsuppcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property costColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vatcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvatcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vatrateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvatrate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qty1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property price1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qty2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property price2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qty3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property price3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qty4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property price4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qty5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property price5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qty6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property price6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property stockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property caseqtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncaseqty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property minColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property maxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property stopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mixmatchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmixmatch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pshift1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpshift1
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event stock2RowChanging As stock2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event stock2RowChanged As stock2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event stock2RowDeleting As stock2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event stock2RowDeleted As stock2RowChangeEventHandler
        
    End Class
    
End Class
