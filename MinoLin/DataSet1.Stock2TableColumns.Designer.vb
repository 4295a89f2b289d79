Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stock2DataTable
        Inherits Global.System.Data.TypedTableBase(Of stock2Row)
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property nthbcolourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnthbcolour
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property linsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlinsurance
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property nonorderuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnonorderu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property dtlasteditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtlastedit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property leodprintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnleodprint
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property lsquidrdmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlsquidrdm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property lsquidtopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlsquidtop
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As stock2Row
            Get
                Return CType(Me.Rows(index), stock2Row)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub Addstock2Row(ByVal row As stock2Row)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function Addstock2Row(ByVal plu As String, _
                ByVal desc As String, _
                ByVal dept As String, _
                ByVal supp As String, _
                ByVal suppcode As String, _
                ByVal cost As Decimal, _
                ByVal vatcode As Decimal, _
                ByVal vatrate As Decimal, _
                ByVal qty1 As Decimal, _
                ByVal price1 As Decimal, _
                ByVal qty2 As Decimal, _
                ByVal price2 As Decimal, _
                ByVal qty3 As Decimal, _
                ByVal price3 As Decimal, _
                ByVal qty4 As Decimal, _
                ByVal price4 As Decimal, _
                ByVal qty5 As Decimal, _
                ByVal price5 As Decimal, _
                ByVal qty6 As Decimal, _
                ByVal price6 As Decimal, _
                ByVal stock As Decimal, _
                ByVal caseqty As Decimal, _
                ByVal min As Decimal, _
                ByVal max As Decimal, _
                ByVal _stop As Decimal, _
                ByVal mixmatch As Decimal, _
                ByVal pshift1 As Decimal, _
                ByVal pshift2 As Decimal, _
                ByVal pshift3 As Decimal, _
                ByVal pshift4 As Decimal, _
                ByVal pshift5 As Decimal, _
                ByVal pshift6 As Decimal, _
                ByVal followon As String, _
                ByVal bonus As Decimal, _
                ByVal kitchen As Decimal, _
                ByVal opalert As Decimal, _
                ByVal prnalert As Decimal, _
                ByVal comment1 As String, _
                ByVal comment2 As String, _
                ByVal comment3 As String, _
                ByVal location As String, _
                ByVal condiment1 As Decimal, _
                ByVal condiment2 As Decimal, _
                ByVal condiment3 As Decimal, _
                ByVal qtydes1 As String, _
                ByVal qtydes2 As String, _
                ByVal qtydes3 As String, _
                ByVal qtydes4 As String, _
                ByVal qtydes5 As String, _
                ByVal qtydes6 As String, _
                ByVal lastsold As Date, _
                ByVal lastrece As Date, _
                ByVal lastorder As Date, _
                ByVal serialmin As Decimal, _
                ByVal serialmax As Decimal, _
                ByVal opcomment As String, _
                ByVal question1 As Decimal, _
                ByVal question2 As Decimal, _
                ByVal question3 As Decimal, _
                ByVal comprece As Boolean, _
                ByVal opening As Decimal, _
                ByVal stockin As Decimal, _
                ByVal stockout As Decimal, _
                ByVal avgcost As Decimal, _
                ByVal lasttake As Date, _
                ByVal maxdisc As Decimal, _
                ByVal loypoints As Decimal, _
                ByVal compstock As Boolean, _
                ByVal postsale As Boolean, _
                ByVal takeout As Boolean, _
                ByVal nonstock As Boolean, _
                ByVal custpts As Decimal, _
                ByVal photo As String, _
                ByVal remtext1 As String, _
                ByVal remtext2 As String, _
                ByVal loyex As Boolean, _
                ByVal redonrem As Boolean, _
                ByVal shelf_lab As Boolean, _
                ByVal prod_lab As Boolean, _
                ByVal sales_qty As Decimal, _
                ByVal casecost As Decimal, _
                ByVal saleslabel As String, _
                ByVal labelprn As String, _
                ByVal cwmgroup As String, _
                ByVal cwmplu As String, _
                ByVal nuovqty As Decimal, _
                ByVal cuovlabel As String, _
                ByVal nweight As Decimal, _
                ByVal lweighable As Boolean, _
                ByVal cgroupid As String, _
                ByVal cuniqueid As String, _
                ByVal nonorder As Decimal, _
                ByVal lghost As Boolean, _
                ByVal nghostsell As Decimal, _
                ByVal nghostmsel As Decimal, _
                ByVal cmasterplu As String, _
                ByVal lmodifier As Boolean, _
                ByVal cdefloc As String, _
                ByVal letopup As Boolean, _
                ByVal lrecipe As Boolean, _
                ByVal lonfly As Boolean, _
                ByVal luncexport As Boolean, _
                ByVal ltracking As Boolean, _
                ByVal ndcstubs As Decimal, _
                ByVal lrepair As Boolean, _
                ByVal nrepmargin As Decimal, _
                ByVal ldcmeasure As Boolean, _
                ByVal nwsfcolour As Decimal, _
                ByVal nwsbcolour As Decimal, _
                ByVal lwsexclude As Boolean, _
                ByVal lsageexcl As Boolean, _
                ByVal nwsseq As Decimal, _
                ByVal lusepict As Boolean, _
                ByVal lnontax As Boolean, _
                ByVal ltrainee As Boolean, _
                ByVal lnoreturn As Boolean, _
                ByVal lwsconsol As Boolean, _
                ByVal lascondi As Boolean, _
                ByVal lusedmm As Boolean, _
                ByVal ctheme As String, _
                ByVal nrcpremote As Decimal, _
                ByVal mrcpinst As String, _
                ByVal lrcpdispla As Boolean, _
                ByVal lrcpdtrain As Boolean, _
                ByVal nthfcolour As Decimal, _
                ByVal lvoucher As Boolean, _
                ByVal lvchaccnt As Boolean, _
                ByVal lvchticket As Boolean, _
                ByVal lvchserial As Boolean, _
                ByVal lfreqplu As Boolean, _
                ByVal ifrequency As Integer, _
                ByVal ldelivery As Boolean, _
                ByVal ilabwareid As Integer, _
                ByVal lpackage As Boolean, _
                ByVal nthbcolour As Decimal, _
                ByVal linsurance As Boolean, _
                ByVal nonorderu As Decimal, _
                ByVal dtlastedit As Date, _
                ByVal leodprint As Boolean, _
                ByVal lsquidrdm As Boolean, _
                ByVal lsquidtop As Boolean) As stock2Row
            Dim rowstock2Row As stock2Row = CType(Me.NewRow, stock2Row)
            Dim columnValuesArray() As Object = New Object() {plu, desc, dept, supp, suppcode, cost, vatcode, vatrate, qty1, price1, qty2, price2, qty3, price3, qty4, price4, qty5, price5, qty6, price6, stock, caseqty, min, max, _stop, mixmatch, pshift1, pshift2, pshift3, pshift4, pshift5, pshift6, followon, bonus, kitchen, opalert, prnalert, comment1, comment2, comment3, location, condiment1, condiment2, condiment3, qtydes1, qtydes2, qtydes3, qtydes4, qtydes5, qtydes6, lastsold, lastrece, lastorder, serialmin, serialmax, opcomment, question1, question2, question3, comprece, opening, stockin, stockout, avgcost, lasttake, maxdisc, loypoints, compstock, postsale, takeout, nonstock, custpts, photo, remtext1, remtext2, loyex, redonrem, shelf_lab, prod_lab, sales_qty, casecost, saleslabel, labelprn, cwmgroup, cwmplu, nuovqty, cuovlabel, nweight, lweighable, cgroupid, cuniqueid, nonorder, lghost, nghostsell, nghostmsel, cmasterplu, lmodifier, cdefloc, letopup, lrecipe, lonfly, luncexport, ltracking, ndcstubs, lrepair, nrepmargin, ldcmeasure, nwsfcolour, nwsbcolour, lwsexclude, lsageexcl, nwsseq, lusepict, lnontax, ltrainee, lnoreturn, lwsconsol, lascondi, lusedmm, ctheme, nrcpremote, mrcpinst, lrcpdispla, lrcpdtrain, nthfcolour, lvoucher, lvchaccnt, lvchticket, lvchserial, lfreqplu, ifrequency, ldelivery, ilabwareid, lpackage, nthbcolour, linsurance, nonorderu, dtlastedit, leodprint, lsquidrdm, lsquidtop}
            rowstock2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowstock2Row)
            Return rowstock2Row
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As stock2DataTable = CType(MyBase.Clone, stock2DataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New stock2DataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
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
            Me.columnlsquidrdm = MyBase.Columns("lsquidrdm")
            Me.columnlsquidtop = MyBase.Columns("lsquidtop")
        End Sub

    End Class

End Class
