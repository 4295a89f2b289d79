Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tablevatcodes As vatcodesDataTable
    
    Private tablesupplier As supplierDataTable
    
    Private tabledepart As departDataTable
    
    Private tablegroups As groupsDataTable
    
    Private tablestock As stockDataTable
    
    Private tablepriceshift As priceshiftDataTable
    
    Private tableunitofsale As unitofsaleDataTable
    
    Private tablequestions As questionsDataTable
    
    Private tablebutton As buttonDataTable
    
    Private tablechargesheetbuttons As chargesheetbuttonsDataTable
    
    Private tabledepartmentbuttons As departmentbuttonsDataTable
    
    Private tablescreen_titles As screen_titlesDataTable
    
    Private tablestock1 As stock1DataTable
    
    Private tableopen_price As open_priceDataTable
    
    Private tableoperator As operatorDataTable
    
    Private tablemixandmatchoffers As mixandmatchoffersDataTable
    
    Private tablestock2 As stock2DataTable
    
    Private tableTouch_SellAlt As Touch_SellAltDataTable
    
    Private tableTillLinks As TillLinksDataTable
    
    Private tableBeltarixTills As BeltarixTillsDataTable
    
    Private tableLog_Files As Log_FilesDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("vatcodes")) Is Nothing) Then
                MyBase.Tables.Add(New vatcodesDataTable(ds.Tables("vatcodes")))
            End If
            If (Not (ds.Tables("supplier")) Is Nothing) Then
                MyBase.Tables.Add(New supplierDataTable(ds.Tables("supplier")))
            End If
            If (Not (ds.Tables("depart")) Is Nothing) Then
                MyBase.Tables.Add(New departDataTable(ds.Tables("depart")))
            End If
            If (Not (ds.Tables("groups")) Is Nothing) Then
                MyBase.Tables.Add(New groupsDataTable(ds.Tables("groups")))
            End If
            If (Not (ds.Tables("stock")) Is Nothing) Then
                MyBase.Tables.Add(New stockDataTable(ds.Tables("stock")))
            End If
            If (Not (ds.Tables("priceshift")) Is Nothing) Then
                MyBase.Tables.Add(New priceshiftDataTable(ds.Tables("priceshift")))
            End If
            If (Not (ds.Tables("unitofsale")) Is Nothing) Then
                MyBase.Tables.Add(New unitofsaleDataTable(ds.Tables("unitofsale")))
            End If
            If (Not (ds.Tables("questions")) Is Nothing) Then
                MyBase.Tables.Add(New questionsDataTable(ds.Tables("questions")))
            End If
            If (Not (ds.Tables("button")) Is Nothing) Then
                MyBase.Tables.Add(New buttonDataTable(ds.Tables("button")))
            End If
            If (Not (ds.Tables("chargesheetbuttons")) Is Nothing) Then
                MyBase.Tables.Add(New chargesheetbuttonsDataTable(ds.Tables("chargesheetbuttons")))
            End If
            If (Not (ds.Tables("departmentbuttons")) Is Nothing) Then
                MyBase.Tables.Add(New departmentbuttonsDataTable(ds.Tables("departmentbuttons")))
            End If
            If (Not (ds.Tables("screen_titles")) Is Nothing) Then
                MyBase.Tables.Add(New screen_titlesDataTable(ds.Tables("screen_titles")))
            End If
            If (Not (ds.Tables("stock1")) Is Nothing) Then
                MyBase.Tables.Add(New stock1DataTable(ds.Tables("stock1")))
            End If
            If (Not (ds.Tables("open_price")) Is Nothing) Then
                MyBase.Tables.Add(New open_priceDataTable(ds.Tables("open_price")))
            End If
            If (Not (ds.Tables("operator")) Is Nothing) Then
                MyBase.Tables.Add(New operatorDataTable(ds.Tables("operator")))
            End If
            If (Not (ds.Tables("mixandmatchoffers")) Is Nothing) Then
                MyBase.Tables.Add(New mixandmatchoffersDataTable(ds.Tables("mixandmatchoffers")))
            End If
            If (Not (ds.Tables("stock2")) Is Nothing) Then
                MyBase.Tables.Add(New stock2DataTable(ds.Tables("stock2")))
            End If
            If (Not (ds.Tables("Touch_SellAlt")) Is Nothing) Then
                MyBase.Tables.Add(New Touch_SellAltDataTable(ds.Tables("Touch_SellAlt")))
            End If
            If (Not (ds.Tables("TillLinks")) Is Nothing) Then
                MyBase.Tables.Add(New TillLinksDataTable(ds.Tables("TillLinks")))
            End If
            If (Not (ds.Tables("BeltarixTills")) Is Nothing) Then
                MyBase.Tables.Add(New BeltarixTillsDataTable(ds.Tables("BeltarixTills")))
            End If
            If (Not (ds.Tables("Log_Files")) Is Nothing) Then
                MyBase.Tables.Add(New Log_FilesDataTable(ds.Tables("Log_Files")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vatcodes() As vatcodesDataTable
        Get
            Return Me.tablevatcodes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property supplier() As supplierDataTable
        Get
            Return Me.tablesupplier
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property depart() As departDataTable
        Get
            Return Me.tabledepart
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property groups() As groupsDataTable
        Get
            Return Me.tablegroups
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property stock() As stockDataTable
        Get
            Return Me.tablestock
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property priceshift() As priceshiftDataTable
        Get
            Return Me.tablepriceshift
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property unitofsale() As unitofsaleDataTable
        Get
            Return Me.tableunitofsale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property questions() As questionsDataTable
        Get
            Return Me.tablequestions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property button() As buttonDataTable
        Get
            Return Me.tablebutton
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property chargesheetbuttons() As chargesheetbuttonsDataTable
        Get
            Return Me.tablechargesheetbuttons
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property departmentbuttons() As departmentbuttonsDataTable
        Get
            Return Me.tabledepartmentbuttons
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property screen_titles() As screen_titlesDataTable
        Get
            Return Me.tablescreen_titles
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property stock1() As stock1DataTable
        Get
            Return Me.tablestock1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property open_price() As open_priceDataTable
        Get
            Return Me.tableopen_price
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _operator() As operatorDataTable
        Get
            Return Me.tableoperator
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property mixandmatchoffers() As mixandmatchoffersDataTable
        Get
            Return Me.tablemixandmatchoffers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property stock2() As stock2DataTable
        Get
            Return Me.tablestock2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Touch_SellAlt() As Touch_SellAltDataTable
        Get
            Return Me.tableTouch_SellAlt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TillLinks() As TillLinksDataTable
        Get
            Return Me.tableTillLinks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BeltarixTills() As BeltarixTillsDataTable
        Get
            Return Me.tableBeltarixTills
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Log_Files() As Log_FilesDataTable
        Get
            Return Me.tableLog_Files
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("vatcodes")) Is Nothing) Then
                MyBase.Tables.Add(New vatcodesDataTable(ds.Tables("vatcodes")))
            End If
            If (Not (ds.Tables("supplier")) Is Nothing) Then
                MyBase.Tables.Add(New supplierDataTable(ds.Tables("supplier")))
            End If
            If (Not (ds.Tables("depart")) Is Nothing) Then
                MyBase.Tables.Add(New departDataTable(ds.Tables("depart")))
            End If
            If (Not (ds.Tables("groups")) Is Nothing) Then
                MyBase.Tables.Add(New groupsDataTable(ds.Tables("groups")))
            End If
            If (Not (ds.Tables("stock")) Is Nothing) Then
                MyBase.Tables.Add(New stockDataTable(ds.Tables("stock")))
            End If
            If (Not (ds.Tables("priceshift")) Is Nothing) Then
                MyBase.Tables.Add(New priceshiftDataTable(ds.Tables("priceshift")))
            End If
            If (Not (ds.Tables("unitofsale")) Is Nothing) Then
                MyBase.Tables.Add(New unitofsaleDataTable(ds.Tables("unitofsale")))
            End If
            If (Not (ds.Tables("questions")) Is Nothing) Then
                MyBase.Tables.Add(New questionsDataTable(ds.Tables("questions")))
            End If
            If (Not (ds.Tables("button")) Is Nothing) Then
                MyBase.Tables.Add(New buttonDataTable(ds.Tables("button")))
            End If
            If (Not (ds.Tables("chargesheetbuttons")) Is Nothing) Then
                MyBase.Tables.Add(New chargesheetbuttonsDataTable(ds.Tables("chargesheetbuttons")))
            End If
            If (Not (ds.Tables("departmentbuttons")) Is Nothing) Then
                MyBase.Tables.Add(New departmentbuttonsDataTable(ds.Tables("departmentbuttons")))
            End If
            If (Not (ds.Tables("screen_titles")) Is Nothing) Then
                MyBase.Tables.Add(New screen_titlesDataTable(ds.Tables("screen_titles")))
            End If
            If (Not (ds.Tables("stock1")) Is Nothing) Then
                MyBase.Tables.Add(New stock1DataTable(ds.Tables("stock1")))
            End If
            If (Not (ds.Tables("open_price")) Is Nothing) Then
                MyBase.Tables.Add(New open_priceDataTable(ds.Tables("open_price")))
            End If
            If (Not (ds.Tables("operator")) Is Nothing) Then
                MyBase.Tables.Add(New operatorDataTable(ds.Tables("operator")))
            End If
            If (Not (ds.Tables("mixandmatchoffers")) Is Nothing) Then
                MyBase.Tables.Add(New mixandmatchoffersDataTable(ds.Tables("mixandmatchoffers")))
            End If
            If (Not (ds.Tables("stock2")) Is Nothing) Then
                MyBase.Tables.Add(New stock2DataTable(ds.Tables("stock2")))
            End If
            If (Not (ds.Tables("Touch_SellAlt")) Is Nothing) Then
                MyBase.Tables.Add(New Touch_SellAltDataTable(ds.Tables("Touch_SellAlt")))
            End If
            If (Not (ds.Tables("TillLinks")) Is Nothing) Then
                MyBase.Tables.Add(New TillLinksDataTable(ds.Tables("TillLinks")))
            End If
            If (Not (ds.Tables("BeltarixTills")) Is Nothing) Then
                MyBase.Tables.Add(New BeltarixTillsDataTable(ds.Tables("BeltarixTills")))
            End If
            If (Not (ds.Tables("Log_Files")) Is Nothing) Then
                MyBase.Tables.Add(New Log_FilesDataTable(ds.Tables("Log_Files")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablevatcodes = CType(MyBase.Tables("vatcodes"),vatcodesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevatcodes) Is Nothing) Then
                Me.tablevatcodes.InitVars
            End If
        End If
        Me.tablesupplier = CType(MyBase.Tables("supplier"),supplierDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesupplier) Is Nothing) Then
                Me.tablesupplier.InitVars
            End If
        End If
        Me.tabledepart = CType(MyBase.Tables("depart"),departDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledepart) Is Nothing) Then
                Me.tabledepart.InitVars
            End If
        End If
        Me.tablegroups = CType(MyBase.Tables("groups"),groupsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegroups) Is Nothing) Then
                Me.tablegroups.InitVars
            End If
        End If
        Me.tablestock = CType(MyBase.Tables("stock"),stockDataTable)
        If (initTable = true) Then
            If (Not (Me.tablestock) Is Nothing) Then
                Me.tablestock.InitVars
            End If
        End If
        Me.tablepriceshift = CType(MyBase.Tables("priceshift"),priceshiftDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepriceshift) Is Nothing) Then
                Me.tablepriceshift.InitVars
            End If
        End If
        Me.tableunitofsale = CType(MyBase.Tables("unitofsale"),unitofsaleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableunitofsale) Is Nothing) Then
                Me.tableunitofsale.InitVars
            End If
        End If
        Me.tablequestions = CType(MyBase.Tables("questions"),questionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablequestions) Is Nothing) Then
                Me.tablequestions.InitVars
            End If
        End If
        Me.tablebutton = CType(MyBase.Tables("button"),buttonDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebutton) Is Nothing) Then
                Me.tablebutton.InitVars
            End If
        End If
        Me.tablechargesheetbuttons = CType(MyBase.Tables("chargesheetbuttons"),chargesheetbuttonsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablechargesheetbuttons) Is Nothing) Then
                Me.tablechargesheetbuttons.InitVars
            End If
        End If
        Me.tabledepartmentbuttons = CType(MyBase.Tables("departmentbuttons"),departmentbuttonsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledepartmentbuttons) Is Nothing) Then
                Me.tabledepartmentbuttons.InitVars
            End If
        End If
        Me.tablescreen_titles = CType(MyBase.Tables("screen_titles"),screen_titlesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablescreen_titles) Is Nothing) Then
                Me.tablescreen_titles.InitVars
            End If
        End If
        Me.tablestock1 = CType(MyBase.Tables("stock1"),stock1DataTable)
        If (initTable = true) Then
            If (Not (Me.tablestock1) Is Nothing) Then
                Me.tablestock1.InitVars
            End If
        End If
        Me.tableopen_price = CType(MyBase.Tables("open_price"),open_priceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableopen_price) Is Nothing) Then
                Me.tableopen_price.InitVars
            End If
        End If
        Me.tableoperator = CType(MyBase.Tables("operator"),operatorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableoperator) Is Nothing) Then
                Me.tableoperator.InitVars
            End If
        End If
        Me.tablemixandmatchoffers = CType(MyBase.Tables("mixandmatchoffers"),mixandmatchoffersDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemixandmatchoffers) Is Nothing) Then
                Me.tablemixandmatchoffers.InitVars
            End If
        End If
        Me.tablestock2 = CType(MyBase.Tables("stock2"),stock2DataTable)
        If (initTable = true) Then
            If (Not (Me.tablestock2) Is Nothing) Then
                Me.tablestock2.InitVars
            End If
        End If
        Me.tableTouch_SellAlt = CType(MyBase.Tables("Touch_SellAlt"),Touch_SellAltDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTouch_SellAlt) Is Nothing) Then
                Me.tableTouch_SellAlt.InitVars
            End If
        End If
        Me.tableTillLinks = CType(MyBase.Tables("TillLinks"),TillLinksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTillLinks) Is Nothing) Then
                Me.tableTillLinks.InitVars
            End If
        End If
        Me.tableBeltarixTills = CType(MyBase.Tables("BeltarixTills"),BeltarixTillsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBeltarixTills) Is Nothing) Then
                Me.tableBeltarixTills.InitVars
            End If
        End If
        Me.tableLog_Files = CType(MyBase.Tables("Log_Files"),Log_FilesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLog_Files) Is Nothing) Then
                Me.tableLog_Files.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablevatcodes = New vatcodesDataTable()
        MyBase.Tables.Add(Me.tablevatcodes)
        Me.tablesupplier = New supplierDataTable()
        MyBase.Tables.Add(Me.tablesupplier)
        Me.tabledepart = New departDataTable()
        MyBase.Tables.Add(Me.tabledepart)
        Me.tablegroups = New groupsDataTable()
        MyBase.Tables.Add(Me.tablegroups)
        Me.tablestock = New stockDataTable()
        MyBase.Tables.Add(Me.tablestock)
        Me.tablepriceshift = New priceshiftDataTable()
        MyBase.Tables.Add(Me.tablepriceshift)
        Me.tableunitofsale = New unitofsaleDataTable()
        MyBase.Tables.Add(Me.tableunitofsale)
        Me.tablequestions = New questionsDataTable()
        MyBase.Tables.Add(Me.tablequestions)
        Me.tablebutton = New buttonDataTable()
        MyBase.Tables.Add(Me.tablebutton)
        Me.tablechargesheetbuttons = New chargesheetbuttonsDataTable()
        MyBase.Tables.Add(Me.tablechargesheetbuttons)
        Me.tabledepartmentbuttons = New departmentbuttonsDataTable()
        MyBase.Tables.Add(Me.tabledepartmentbuttons)
        Me.tablescreen_titles = New screen_titlesDataTable()
        MyBase.Tables.Add(Me.tablescreen_titles)
        Me.tablestock1 = New stock1DataTable()
        MyBase.Tables.Add(Me.tablestock1)
        Me.tableopen_price = New open_priceDataTable()
        MyBase.Tables.Add(Me.tableopen_price)
        Me.tableoperator = New operatorDataTable()
        MyBase.Tables.Add(Me.tableoperator)
        Me.tablemixandmatchoffers = New mixandmatchoffersDataTable()
        MyBase.Tables.Add(Me.tablemixandmatchoffers)
        Me.tablestock2 = New stock2DataTable()
        MyBase.Tables.Add(Me.tablestock2)
        Me.tableTouch_SellAlt = New Touch_SellAltDataTable()
        MyBase.Tables.Add(Me.tableTouch_SellAlt)
        Me.tableTillLinks = New TillLinksDataTable()
        MyBase.Tables.Add(Me.tableTillLinks)
        Me.tableBeltarixTills = New BeltarixTillsDataTable()
        MyBase.Tables.Add(Me.tableBeltarixTills)
        Me.tableLog_Files = New Log_FilesDataTable()
        MyBase.Tables.Add(Me.tableLog_Files)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet1 = New DataSet1()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub supplierRowChangeEventHandler(ByVal sender As Object, ByVal e As supplierRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub departRowChangeEventHandler(ByVal sender As Object, ByVal e As departRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub groupsRowChangeEventHandler(ByVal sender As Object, ByVal e As groupsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub stockRowChangeEventHandler(ByVal sender As Object, ByVal e As stockRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub priceshiftRowChangeEventHandler(ByVal sender As Object, ByVal e As priceshiftRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub unitofsaleRowChangeEventHandler(ByVal sender As Object, ByVal e As unitofsaleRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub questionsRowChangeEventHandler(ByVal sender As Object, ByVal e As questionsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub buttonRowChangeEventHandler(ByVal sender As Object, ByVal e As buttonRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub chargesheetbuttonsRowChangeEventHandler(ByVal sender As Object, ByVal e As chargesheetbuttonsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub departmentbuttonsRowChangeEventHandler(ByVal sender As Object, ByVal e As departmentbuttonsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub screen_titlesRowChangeEventHandler(ByVal sender As Object, ByVal e As screen_titlesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub stock1RowChangeEventHandler(ByVal sender As Object, ByVal e As stock1RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub open_priceRowChangeEventHandler(ByVal sender As Object, ByVal e As open_priceRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub operatorRowChangeEventHandler(ByVal sender As Object, ByVal e As operatorRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub mixandmatchoffersRowChangeEventHandler(ByVal sender As Object, ByVal e As mixandmatchoffersRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub stock2RowChangeEventHandler(ByVal sender As Object, ByVal e As stock2RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Touch_SellAltRowChangeEventHandler(ByVal sender As Object, ByVal e As Touch_SellAltRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub TillLinksRowChangeEventHandler(ByVal sender As Object, ByVal e As TillLinksRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub BeltarixTillsRowChangeEventHandler(ByVal sender As Object, ByVal e As BeltarixTillsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Log_FilesRowChangeEventHandler(ByVal sender As Object, ByVal e As Log_FilesRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class vatcodesDataTable
        Inherits Global.System.Data.TypedTableBase(Of vatcodesRow)
        
        Private columnnumber As Global.System.Data.DataColumn
        
        Private columndesc As Global.System.Data.DataColumn
        
        Private columnrate As Global.System.Data.DataColumn
        
        Private columncaltdesc As Global.System.Data.DataColumn
        
        Private columnnminvalue As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vatcodes"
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
        Public ReadOnly Property numberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumber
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
        Public ReadOnly Property rateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property caltdescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncaltdesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nminvalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnminvalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnumber = MyBase.Columns("number")
            Me.columndesc = MyBase.Columns("desc")
            Me.columnrate = MyBase.Columns("rate")
            Me.columncaltdesc = MyBase.Columns("caltdesc")
            Me.columnnminvalue = MyBase.Columns("nminvalue")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnumber = New Global.System.Data.DataColumn("number", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumber)
            Me.columndesc = New Global.System.Data.DataColumn("desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesc)
            Me.columnrate = New Global.System.Data.DataColumn("rate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrate)
            Me.columncaltdesc = New Global.System.Data.DataColumn("caltdesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaltdesc)
            Me.columnnminvalue = New Global.System.Data.DataColumn("nminvalue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnminvalue)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vatcodesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vatcodesRow)
        End Function
        
    End Class
    
End Class
