Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class stockDataTable
        Inherits Global.System.Data.TypedTableBase(Of stockRow)
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "stock"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pshift2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpshift2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pshift3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpshift3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pshift4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpshift4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pshift5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpshift5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pshift6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpshift6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property followonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfollowon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bonusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbonus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kitchenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkitchen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property opalertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnopalert
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property prnalertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprnalert
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property comment1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncomment1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property comment2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncomment2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property comment3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncomment3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property locationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property condiment1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncondiment1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property condiment2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncondiment2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property condiment3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncondiment3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtydes1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtydes1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtydes2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtydes2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtydes3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtydes3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtydes4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtydes4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtydes5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtydes5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtydes6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtydes6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lastsoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlastsold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lastreceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlastrece
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lastorderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlastorder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serialminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnserialmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property serialmaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnserialmax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property opcommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnopcomment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property question1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnquestion1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property question2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnquestion2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property question3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnquestion3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property compreceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncomprece
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property openingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnopening
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property stockinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstockin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property stockoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstockout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property avgcostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavgcost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lasttakeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlasttake
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property maxdiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmaxdisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property loypointsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnloypoints
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property compstockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompstock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property postsaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpostsale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property takeoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntakeout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nonstockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnonstock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property custptsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncustpts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property photoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnphoto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property remtext1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremtext1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property remtext2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremtext2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property loyexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnloyex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property redonremColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnredonrem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property shelf_labColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnshelf_lab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property prod_labColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprod_lab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sales_qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales_qty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property casecostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncasecost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property saleslabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsaleslabel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property labelprnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlabelprn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cwmgroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncwmgroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cwmpluColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncwmplu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nuovqtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnuovqty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cuovlabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncuovlabel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nweightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnweight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lweighableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlweighable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cgroupidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncgroupid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cuniqueidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncuniqueid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nonorderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnonorder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lghostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlghost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nghostsellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnghostsell
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nghostmselColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnghostmsel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cmasterpluColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncmasterplu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lmodifierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlmodifier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cdeflocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncdefloc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property letopupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnletopup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lrecipeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlrecipe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lonflyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlonfly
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
        Public ReadOnly Property ltrackingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnltracking
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ndcstubsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnndcstubs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lrepairColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlrepair
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nrepmarginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrepmargin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ldcmeasureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnldcmeasure
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nwsfcolourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnwsfcolour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nwsbcolourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnwsbcolour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lwsexcludeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlwsexclude
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lsageexclColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlsageexcl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nwsseqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnwsseq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lusepictColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlusepict
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lnontaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnontax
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
        Public ReadOnly Property lnoreturnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnoreturn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lwsconsolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlwsconsol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lascondiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlascondi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lusedmmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlusedmm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cthemeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctheme
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nrcpremoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrcpremote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mrcpinstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmrcpinst
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lrcpdisplaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlrcpdispla
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lrcpdtrainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlrcpdtrain
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nthfcolourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnthfcolour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lvoucherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlvoucher
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lvchaccntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlvchaccnt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lvchticketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlvchticket
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lvchserialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlvchserial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lfreqpluColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlfreqplu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ifrequencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnifrequency
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ldeliveryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnldelivery
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ilabwareidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnilabwareid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lpackageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlpackage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nthbcolourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnthbcolour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property linsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlinsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nonorderuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnonorderu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dtlasteditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtlastedit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property leodprintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnleodprint
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event stockRowChanging As stockRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event stockRowChanged As stockRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event stockRowDeleting As stockRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event stockRowDeleted As stockRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnplu = MyBase.Columns("plu")
            Me.columndesc = MyBase.Columns("desc")
            Me.columndept = MyBase.Columns("dept")
            Me.columnsupp = MyBase.Columns("supp")
            Me.columnsuppcode = MyBase.Columns("suppcode")
            Me.columncost = MyBase.Columns("cost")
            Me.columnvatcode = MyBase.Columns("vatcode")
            Me.columnvatrate = MyBase.Columns("vatrate")
            Me.columnqty1 = MyBase.Columns("qty1")
            Me.columnprice1 = MyBase.Columns("price1")
            Me.columnqty2 = MyBase.Columns("qty2")
            Me.columnprice2 = MyBase.Columns("price2")
            Me.columnqty3 = MyBase.Columns("qty3")
            Me.columnprice3 = MyBase.Columns("price3")
            Me.columnqty4 = MyBase.Columns("qty4")
            Me.columnprice4 = MyBase.Columns("price4")
            Me.columnqty5 = MyBase.Columns("qty5")
            Me.columnprice5 = MyBase.Columns("price5")
            Me.columnqty6 = MyBase.Columns("qty6")
            Me.columnprice6 = MyBase.Columns("price6")
            Me.columnstock = MyBase.Columns("stock")
            Me.columncaseqty = MyBase.Columns("caseqty")
            Me.columnmin = MyBase.Columns("min")
            Me.columnmax = MyBase.Columns("max")
            Me.columnstop = MyBase.Columns("stop")
            Me.columnmixmatch = MyBase.Columns("mixmatch")
            Me.columnpshift1 = MyBase.Columns("pshift1")
            Me.columnpshift2 = MyBase.Columns("pshift2")
            Me.columnpshift3 = MyBase.Columns("pshift3")
            Me.columnpshift4 = MyBase.Columns("pshift4")
            Me.columnpshift5 = MyBase.Columns("pshift5")
            Me.columnpshift6 = MyBase.Columns("pshift6")
            Me.columnfollowon = MyBase.Columns("followon")
            Me.columnbonus = MyBase.Columns("bonus")
            Me.columnkitchen = MyBase.Columns("kitchen")
            Me.columnopalert = MyBase.Columns("opalert")
            Me.columnprnalert = MyBase.Columns("prnalert")
            Me.columncomment1 = MyBase.Columns("comment1")
            Me.columncomment2 = MyBase.Columns("comment2")
            Me.columncomment3 = MyBase.Columns("comment3")
            Me.columnlocation = MyBase.Columns("location")
            Me.columncondiment1 = MyBase.Columns("condiment1")
            Me.columncondiment2 = MyBase.Columns("condiment2")
            Me.columncondiment3 = MyBase.Columns("condiment3")
            Me.columnqtydes1 = MyBase.Columns("qtydes1")
            Me.columnqtydes2 = MyBase.Columns("qtydes2")
            Me.columnqtydes3 = MyBase.Columns("qtydes3")
            Me.columnqtydes4 = MyBase.Columns("qtydes4")
            Me.columnqtydes5 = MyBase.Columns("qtydes5")
            Me.columnqtydes6 = MyBase.Columns("qtydes6")
            Me.columnlastsold = MyBase.Columns("lastsold")
            Me.columnlastrece = MyBase.Columns("lastrece")
            Me.columnlastorder = MyBase.Columns("lastorder")
            Me.columnserialmin = MyBase.Columns("serialmin")
            Me.columnserialmax = MyBase.Columns("serialmax")
            Me.columnopcomment = MyBase.Columns("opcomment")
            Me.columnquestion1 = MyBase.Columns("question1")
            Me.columnquestion2 = MyBase.Columns("question2")
            Me.columnquestion3 = MyBase.Columns("question3")
            Me.columncomprece = MyBase.Columns("comprece")
            Me.columnopening = MyBase.Columns("opening")
            Me.columnstockin = MyBase.Columns("stockin")
            Me.columnstockout = MyBase.Columns("stockout")
            Me.columnavgcost = MyBase.Columns("avgcost")
            Me.columnlasttake = MyBase.Columns("lasttake")
            Me.columnmaxdisc = MyBase.Columns("maxdisc")
            Me.columnloypoints = MyBase.Columns("loypoints")
            Me.columncompstock = MyBase.Columns("compstock")
            Me.columnpostsale = MyBase.Columns("postsale")
            Me.columntakeout = MyBase.Columns("takeout")
            Me.columnnonstock = MyBase.Columns("nonstock")
            Me.columncustpts = MyBase.Columns("custpts")
            Me.columnphoto = MyBase.Columns("photo")
            Me.columnremtext1 = MyBase.Columns("remtext1")
            Me.columnremtext2 = MyBase.Columns("remtext2")
            Me.columnloyex = MyBase.Columns("loyex")
            Me.columnredonrem = MyBase.Columns("redonrem")
            Me.columnshelf_lab = MyBase.Columns("shelf_lab")
            Me.columnprod_lab = MyBase.Columns("prod_lab")
            Me.columnsales_qty = MyBase.Columns("sales_qty")
            Me.columncasecost = MyBase.Columns("casecost")
            Me.columnsaleslabel = MyBase.Columns("saleslabel")
            Me.columnlabelprn = MyBase.Columns("labelprn")
            Me.columncwmgroup = MyBase.Columns("cwmgroup")
            Me.columncwmplu = MyBase.Columns("cwmplu")
            Me.columnnuovqty = MyBase.Columns("nuovqty")
            Me.columncuovlabel = MyBase.Columns("cuovlabel")
            Me.columnnweight = MyBase.Columns("nweight")
            Me.columnlweighable = MyBase.Columns("lweighable")
            Me.columncgroupid = MyBase.Columns("cgroupid")
            Me.columncuniqueid = MyBase.Columns("cuniqueid")
            Me.columnnonorder = MyBase.Columns("nonorder")
            Me.columnlghost = MyBase.Columns("lghost")
            Me.columnnghostsell = MyBase.Columns("nghostsell")
            Me.columnnghostmsel = MyBase.Columns("nghostmsel")
            Me.columncmasterplu = MyBase.Columns("cmasterplu")
            Me.columnlmodifier = MyBase.Columns("lmodifier")
            Me.columncdefloc = MyBase.Columns("cdefloc")
            Me.columnletopup = MyBase.Columns("letopup")
            Me.columnlrecipe = MyBase.Columns("lrecipe")
            Me.columnlonfly = MyBase.Columns("lonfly")
            Me.columnluncexport = MyBase.Columns("luncexport")
            Me.columnltracking = MyBase.Columns("ltracking")
            Me.columnndcstubs = MyBase.Columns("ndcstubs")
            Me.columnlrepair = MyBase.Columns("lrepair")
            Me.columnnrepmargin = MyBase.Columns("nrepmargin")
            Me.columnldcmeasure = MyBase.Columns("ldcmeasure")
            Me.columnnwsfcolour = MyBase.Columns("nwsfcolour")
            Me.columnnwsbcolour = MyBase.Columns("nwsbcolour")
            Me.columnlwsexclude = MyBase.Columns("lwsexclude")
            Me.columnlsageexcl = MyBase.Columns("lsageexcl")
            Me.columnnwsseq = MyBase.Columns("nwsseq")
            Me.columnlusepict = MyBase.Columns("lusepict")
            Me.columnlnontax = MyBase.Columns("lnontax")
            Me.columnltrainee = MyBase.Columns("ltrainee")
            Me.columnlnoreturn = MyBase.Columns("lnoreturn")
            Me.columnlwsconsol = MyBase.Columns("lwsconsol")
            Me.columnlascondi = MyBase.Columns("lascondi")
            Me.columnlusedmm = MyBase.Columns("lusedmm")
            Me.columnctheme = MyBase.Columns("ctheme")
            Me.columnnrcpremote = MyBase.Columns("nrcpremote")
            Me.columnmrcpinst = MyBase.Columns("mrcpinst")
            Me.columnlrcpdispla = MyBase.Columns("lrcpdispla")
            Me.columnlrcpdtrain = MyBase.Columns("lrcpdtrain")
            Me.columnnthfcolour = MyBase.Columns("nthfcolour")
            Me.columnlvoucher = MyBase.Columns("lvoucher")
            Me.columnlvchaccnt = MyBase.Columns("lvchaccnt")
            Me.columnlvchticket = MyBase.Columns("lvchticket")
            Me.columnlvchserial = MyBase.Columns("lvchserial")
            Me.columnlfreqplu = MyBase.Columns("lfreqplu")
            Me.columnifrequency = MyBase.Columns("ifrequency")
            Me.columnldelivery = MyBase.Columns("ldelivery")
            Me.columnilabwareid = MyBase.Columns("ilabwareid")
            Me.columnlpackage = MyBase.Columns("lpackage")
            Me.columnnthbcolour = MyBase.Columns("nthbcolour")
            Me.columnlinsurance = MyBase.Columns("linsurance")
            Me.columnnonorderu = MyBase.Columns("nonorderu")
            Me.columndtlastedit = MyBase.Columns("dtlastedit")
            Me.columnleodprint = MyBase.Columns("leodprint")
        End Sub
        
    End Class
    
End Class
