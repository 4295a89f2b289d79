Namespace DataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class stockTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _transaction As Global.System.Data.OleDb.OleDbTransaction
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.OleDb.OleDbTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "stock"
            tableMapping.ColumnMappings.Add("plu", "plu")
            tableMapping.ColumnMappings.Add("desc", "desc")
            tableMapping.ColumnMappings.Add("dept", "dept")
            tableMapping.ColumnMappings.Add("supp", "supp")
            tableMapping.ColumnMappings.Add("suppcode", "suppcode")
            tableMapping.ColumnMappings.Add("cost", "cost")
            tableMapping.ColumnMappings.Add("vatcode", "vatcode")
            tableMapping.ColumnMappings.Add("vatrate", "vatrate")
            tableMapping.ColumnMappings.Add("qty1", "qty1")
            tableMapping.ColumnMappings.Add("price1", "price1")
            tableMapping.ColumnMappings.Add("qty2", "qty2")
            tableMapping.ColumnMappings.Add("price2", "price2")
            tableMapping.ColumnMappings.Add("qty3", "qty3")
            tableMapping.ColumnMappings.Add("price3", "price3")
            tableMapping.ColumnMappings.Add("qty4", "qty4")
            tableMapping.ColumnMappings.Add("price4", "price4")
            tableMapping.ColumnMappings.Add("qty5", "qty5")
            tableMapping.ColumnMappings.Add("price5", "price5")
            tableMapping.ColumnMappings.Add("qty6", "qty6")
            tableMapping.ColumnMappings.Add("price6", "price6")
            tableMapping.ColumnMappings.Add("stock", "stock")
            tableMapping.ColumnMappings.Add("caseqty", "caseqty")
            tableMapping.ColumnMappings.Add("min", "min")
            tableMapping.ColumnMappings.Add("max", "max")
            tableMapping.ColumnMappings.Add("stop", "stop")
            tableMapping.ColumnMappings.Add("mixmatch", "mixmatch")
            tableMapping.ColumnMappings.Add("pshift1", "pshift1")
            tableMapping.ColumnMappings.Add("pshift2", "pshift2")
            tableMapping.ColumnMappings.Add("pshift3", "pshift3")
            tableMapping.ColumnMappings.Add("pshift4", "pshift4")
            tableMapping.ColumnMappings.Add("pshift5", "pshift5")
            tableMapping.ColumnMappings.Add("pshift6", "pshift6")
            tableMapping.ColumnMappings.Add("followon", "followon")
            tableMapping.ColumnMappings.Add("bonus", "bonus")
            tableMapping.ColumnMappings.Add("kitchen", "kitchen")
            tableMapping.ColumnMappings.Add("opalert", "opalert")
            tableMapping.ColumnMappings.Add("prnalert", "prnalert")
            tableMapping.ColumnMappings.Add("comment1", "comment1")
            tableMapping.ColumnMappings.Add("comment2", "comment2")
            tableMapping.ColumnMappings.Add("comment3", "comment3")
            tableMapping.ColumnMappings.Add("location", "location")
            tableMapping.ColumnMappings.Add("condiment1", "condiment1")
            tableMapping.ColumnMappings.Add("condiment2", "condiment2")
            tableMapping.ColumnMappings.Add("condiment3", "condiment3")
            tableMapping.ColumnMappings.Add("qtydes1", "qtydes1")
            tableMapping.ColumnMappings.Add("qtydes2", "qtydes2")
            tableMapping.ColumnMappings.Add("qtydes3", "qtydes3")
            tableMapping.ColumnMappings.Add("qtydes4", "qtydes4")
            tableMapping.ColumnMappings.Add("qtydes5", "qtydes5")
            tableMapping.ColumnMappings.Add("qtydes6", "qtydes6")
            tableMapping.ColumnMappings.Add("lastsold", "lastsold")
            tableMapping.ColumnMappings.Add("lastrece", "lastrece")
            tableMapping.ColumnMappings.Add("lastorder", "lastorder")
            tableMapping.ColumnMappings.Add("serialmin", "serialmin")
            tableMapping.ColumnMappings.Add("serialmax", "serialmax")
            tableMapping.ColumnMappings.Add("opcomment", "opcomment")
            tableMapping.ColumnMappings.Add("question1", "question1")
            tableMapping.ColumnMappings.Add("question2", "question2")
            tableMapping.ColumnMappings.Add("question3", "question3")
            tableMapping.ColumnMappings.Add("comprece", "comprece")
            tableMapping.ColumnMappings.Add("opening", "opening")
            tableMapping.ColumnMappings.Add("stockin", "stockin")
            tableMapping.ColumnMappings.Add("stockout", "stockout")
            tableMapping.ColumnMappings.Add("avgcost", "avgcost")
            tableMapping.ColumnMappings.Add("lasttake", "lasttake")
            tableMapping.ColumnMappings.Add("maxdisc", "maxdisc")
            tableMapping.ColumnMappings.Add("loypoints", "loypoints")
            tableMapping.ColumnMappings.Add("compstock", "compstock")
            tableMapping.ColumnMappings.Add("postsale", "postsale")
            tableMapping.ColumnMappings.Add("takeout", "takeout")
            tableMapping.ColumnMappings.Add("nonstock", "nonstock")
            tableMapping.ColumnMappings.Add("custpts", "custpts")
            tableMapping.ColumnMappings.Add("photo", "photo")
            tableMapping.ColumnMappings.Add("remtext1", "remtext1")
            tableMapping.ColumnMappings.Add("remtext2", "remtext2")
            tableMapping.ColumnMappings.Add("loyex", "loyex")
            tableMapping.ColumnMappings.Add("redonrem", "redonrem")
            tableMapping.ColumnMappings.Add("shelf_lab", "shelf_lab")
            tableMapping.ColumnMappings.Add("prod_lab", "prod_lab")
            tableMapping.ColumnMappings.Add("sales_qty", "sales_qty")
            tableMapping.ColumnMappings.Add("casecost", "casecost")
            tableMapping.ColumnMappings.Add("saleslabel", "saleslabel")
            tableMapping.ColumnMappings.Add("labelprn", "labelprn")
            tableMapping.ColumnMappings.Add("cwmgroup", "cwmgroup")
            tableMapping.ColumnMappings.Add("cwmplu", "cwmplu")
            tableMapping.ColumnMappings.Add("nuovqty", "nuovqty")
            tableMapping.ColumnMappings.Add("cuovlabel", "cuovlabel")
            tableMapping.ColumnMappings.Add("nweight", "nweight")
            tableMapping.ColumnMappings.Add("lweighable", "lweighable")
            tableMapping.ColumnMappings.Add("cgroupid", "cgroupid")
            tableMapping.ColumnMappings.Add("cuniqueid", "cuniqueid")
            tableMapping.ColumnMappings.Add("nonorder", "nonorder")
            tableMapping.ColumnMappings.Add("lghost", "lghost")
            tableMapping.ColumnMappings.Add("nghostsell", "nghostsell")
            tableMapping.ColumnMappings.Add("nghostmsel", "nghostmsel")
            tableMapping.ColumnMappings.Add("cmasterplu", "cmasterplu")
            tableMapping.ColumnMappings.Add("lmodifier", "lmodifier")
            tableMapping.ColumnMappings.Add("cdefloc", "cdefloc")
            tableMapping.ColumnMappings.Add("letopup", "letopup")
            tableMapping.ColumnMappings.Add("lrecipe", "lrecipe")
            tableMapping.ColumnMappings.Add("lonfly", "lonfly")
            tableMapping.ColumnMappings.Add("luncexport", "luncexport")
            tableMapping.ColumnMappings.Add("ltracking", "ltracking")
            tableMapping.ColumnMappings.Add("ndcstubs", "ndcstubs")
            tableMapping.ColumnMappings.Add("lrepair", "lrepair")
            tableMapping.ColumnMappings.Add("nrepmargin", "nrepmargin")
            tableMapping.ColumnMappings.Add("ldcmeasure", "ldcmeasure")
            tableMapping.ColumnMappings.Add("nwsfcolour", "nwsfcolour")
            tableMapping.ColumnMappings.Add("nwsbcolour", "nwsbcolour")
            tableMapping.ColumnMappings.Add("lwsexclude", "lwsexclude")
            tableMapping.ColumnMappings.Add("lsageexcl", "lsageexcl")
            tableMapping.ColumnMappings.Add("nwsseq", "nwsseq")
            tableMapping.ColumnMappings.Add("lusepict", "lusepict")
            tableMapping.ColumnMappings.Add("lnontax", "lnontax")
            tableMapping.ColumnMappings.Add("ltrainee", "ltrainee")
            tableMapping.ColumnMappings.Add("lnoreturn", "lnoreturn")
            tableMapping.ColumnMappings.Add("lwsconsol", "lwsconsol")
            tableMapping.ColumnMappings.Add("lascondi", "lascondi")
            tableMapping.ColumnMappings.Add("lusedmm", "lusedmm")
            tableMapping.ColumnMappings.Add("ctheme", "ctheme")
            tableMapping.ColumnMappings.Add("nrcpremote", "nrcpremote")
            tableMapping.ColumnMappings.Add("mrcpinst", "mrcpinst")
            tableMapping.ColumnMappings.Add("lrcpdispla", "lrcpdispla")
            tableMapping.ColumnMappings.Add("lrcpdtrain", "lrcpdtrain")
            tableMapping.ColumnMappings.Add("nthfcolour", "nthfcolour")
            tableMapping.ColumnMappings.Add("lvoucher", "lvoucher")
            tableMapping.ColumnMappings.Add("lvchaccnt", "lvchaccnt")
            tableMapping.ColumnMappings.Add("lvchticket", "lvchticket")
            tableMapping.ColumnMappings.Add("lvchserial", "lvchserial")
            tableMapping.ColumnMappings.Add("lfreqplu", "lfreqplu")
            tableMapping.ColumnMappings.Add("ifrequency", "ifrequency")
            tableMapping.ColumnMappings.Add("ldelivery", "ldelivery")
            tableMapping.ColumnMappings.Add("ilabwareid", "ilabwareid")
            tableMapping.ColumnMappings.Add("lpackage", "lpackage")
            tableMapping.ColumnMappings.Add("nthbcolour", "nthbcolour")
            tableMapping.ColumnMappings.Add("linsurance", "linsurance")
            tableMapping.ColumnMappings.Add("nonorderu", "nonorderu")
            tableMapping.ColumnMappings.Add("dtlastedit", "dtlastedit")
            tableMapping.ColumnMappings.Add("leodprint", "leodprint")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `stock` (`plu`, `desc`, `dept`, `supp`, `suppcode`, `cost`, `vatcode"& _ 
                "`, `vatrate`, `qty1`, `price1`, `qty2`, `price2`, `qty3`, `price3`, `qty4`, `pri"& _ 
                "ce4`, `qty5`, `price5`, `qty6`, `price6`, `stock`, `caseqty`, `min`, `max`, `sto"& _ 
                "p`, `mixmatch`, `pshift1`, `pshift2`, `pshift3`, `pshift4`, `pshift5`, `pshift6`"& _ 
                ", `followon`, `bonus`, `kitchen`, `opalert`, `prnalert`, `comment1`, `comment2`,"& _ 
                " `comment3`, `location`, `condiment1`, `condiment2`, `condiment3`, `qtydes1`, `q"& _ 
                "tydes2`, `qtydes3`, `qtydes4`, `qtydes5`, `qtydes6`, `lastsold`, `lastrece`, `la"& _ 
                "storder`, `serialmin`, `serialmax`, `opcomment`, `question1`, `question2`, `ques"& _ 
                "tion3`, `comprece`, `opening`, `stockin`, `stockout`, `avgcost`, `lasttake`, `ma"& _ 
                "xdisc`, `loypoints`, `compstock`, `postsale`, `takeout`, `nonstock`, `custpts`, "& _ 
                "`photo`, `remtext1`, `remtext2`, `loyex`, `redonrem`, `shelf_lab`, `prod_lab`, `"& _ 
                "sales_qty`, `casecost`, `saleslabel`, `labelprn`, `cwmgroup`, `cwmplu`, `nuovqty"& _ 
                "`, `cuovlabel`, `nweight`, `lweighable`, `cgroupid`, `cuniqueid`, `nonorder`, `l"& _ 
                "ghost`, `nghostsell`, `nghostmsel`, `cmasterplu`, `lmodifier`, `cdefloc`, `letop"& _ 
                "up`, `lrecipe`, `lonfly`, `luncexport`, `ltracking`, `ndcstubs`, `lrepair`, `nre"& _ 
                "pmargin`, `ldcmeasure`, `nwsfcolour`, `nwsbcolour`, `lwsexclude`, `lsageexcl`, `"& _ 
                "nwsseq`, `lusepict`, `lnontax`, `ltrainee`, `lnoreturn`, `lwsconsol`, `lascondi`"& _ 
                ", `lusedmm`, `ctheme`, `nrcpremote`, `mrcpinst`, `lrcpdispla`, `lrcpdtrain`, `nt"& _ 
                "hfcolour`, `lvoucher`, `lvchaccnt`, `lvchticket`, `lvchserial`, `lfreqplu`, `ifr"& _ 
                "equency`, `ldelivery`, `ilabwareid`, `lpackage`, `nthbcolour`, `linsurance`, `no"& _ 
                "norderu`, `dtlastedit`, `leodprint`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("plu", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "plu", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("desc", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "desc", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dept", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "dept", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("supp", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "supp", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("suppcode", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "suppcode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("cost", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "cost", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vatcode", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(1,Byte), CType(0,Byte), "vatcode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vatrate", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(2,Byte), "vatrate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qty1", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(7,Byte), CType(4,Byte), "qty1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("price1", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(2,Byte), "price1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qty2", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(7,Byte), CType(4,Byte), "qty2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("price2", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(2,Byte), "price2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qty3", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(7,Byte), CType(4,Byte), "qty3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("price3", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(2,Byte), "price3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qty4", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(7,Byte), CType(4,Byte), "qty4", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("price4", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(2,Byte), "price4", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qty5", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(7,Byte), CType(4,Byte), "qty5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("price5", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(2,Byte), "price5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qty6", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(7,Byte), CType(4,Byte), "qty6", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("price6", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(2,Byte), "price6", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("stock", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "stock", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("caseqty", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(8,Byte), CType(0,Byte), "caseqty", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("min", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(8,Byte), CType(0,Byte), "min", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("max", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(8,Byte), CType(0,Byte), "max", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("stop", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(1,Byte), CType(0,Byte), "stop", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mixmatch", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "mixmatch", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("pshift1", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "pshift1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("pshift2", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "pshift2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("pshift3", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "pshift3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("pshift4", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "pshift4", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("pshift5", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "pshift5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("pshift6", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "pshift6", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("followon", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "followon", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bonus", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(8,Byte), CType(0,Byte), "bonus", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kitchen", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "kitchen", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("opalert", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(1,Byte), CType(0,Byte), "opalert", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("prnalert", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(1,Byte), CType(0,Byte), "prnalert", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("comment1", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "comment1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("comment2", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "comment2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("comment3", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "comment3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("location", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("condiment1", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "condiment1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("condiment2", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "condiment2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("condiment3", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "condiment3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qtydes1", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "qtydes1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qtydes2", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "qtydes2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qtydes3", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "qtydes3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qtydes4", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "qtydes4", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qtydes5", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "qtydes5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("qtydes6", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "qtydes6", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lastsold", Global.System.Data.OleDb.OleDbType.[DBDate], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lastsold", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lastrece", Global.System.Data.OleDb.OleDbType.[DBDate], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lastrece", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lastorder", Global.System.Data.OleDb.OleDbType.[DBDate], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lastorder", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("serialmin", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(2,Byte), CType(0,Byte), "serialmin", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("serialmax", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(2,Byte), CType(0,Byte), "serialmax", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("opcomment", Global.System.Data.OleDb.OleDbType.[LongVarChar], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "opcomment", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("question1", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "question1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("question2", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "question2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("question3", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(0,Byte), "question3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("comprece", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "comprece", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("opening", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "opening", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("stockin", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "stockin", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("stockout", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "stockout", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("avgcost", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(9,Byte), CType(3,Byte), "avgcost", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lasttake", Global.System.Data.OleDb.OleDbType.[DBDate], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lasttake", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("maxdisc", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(4,Byte), CType(2,Byte), "maxdisc", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("loypoints", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(8,Byte), CType(0,Byte), "loypoints", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("compstock", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "compstock", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("postsale", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "postsale", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("takeout", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "takeout", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nonstock", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "nonstock", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("custpts", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(3,Byte), CType(0,Byte), "custpts", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("photo", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "photo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("remtext1", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "remtext1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("remtext2", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "remtext2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("loyex", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "loyex", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("redonrem", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "redonrem", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("shelf_lab", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "shelf_lab", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("prod_lab", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "prod_lab", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("sales_qty", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "sales_qty", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("casecost", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(2,Byte), "casecost", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("saleslabel", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "saleslabel", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("labelprn", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "labelprn", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("cwmgroup", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "cwmgroup", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("cwmplu", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "cwmplu", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nuovqty", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "nuovqty", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("cuovlabel", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "cuovlabel", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nweight", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "nweight", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lweighable", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lweighable", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("cgroupid", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "cgroupid", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("cuniqueid", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "cuniqueid", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nonorder", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(12,Byte), CType(0,Byte), "nonorder", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lghost", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lghost", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nghostsell", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "nghostsell", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nghostmsel", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "nghostmsel", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("cmasterplu", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "cmasterplu", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lmodifier", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lmodifier", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("cdefloc", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "cdefloc", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("letopup", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "letopup", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lrecipe", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lrecipe", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lonfly", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lonfly", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("luncexport", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "luncexport", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ltracking", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ltracking", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ndcstubs", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(2,Byte), CType(0,Byte), "ndcstubs", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lrepair", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lrepair", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nrepmargin", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(5,Byte), CType(2,Byte), "nrepmargin", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ldcmeasure", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ldcmeasure", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nwsfcolour", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(8,Byte), CType(0,Byte), "nwsfcolour", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nwsbcolour", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(8,Byte), CType(0,Byte), "nwsbcolour", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lwsexclude", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lwsexclude", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lsageexcl", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lsageexcl", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nwsseq", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(3,Byte), CType(0,Byte), "nwsseq", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lusepict", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lusepict", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lnontax", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lnontax", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ltrainee", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ltrainee", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lnoreturn", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lnoreturn", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lwsconsol", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lwsconsol", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lascondi", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lascondi", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lusedmm", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lusedmm", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ctheme", Global.System.Data.OleDb.OleDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ctheme", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nrcpremote", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(2,Byte), CType(0,Byte), "nrcpremote", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mrcpinst", Global.System.Data.OleDb.OleDbType.[LongVarChar], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "mrcpinst", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lrcpdispla", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lrcpdispla", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lrcpdtrain", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lrcpdtrain", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nthfcolour", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(8,Byte), CType(0,Byte), "nthfcolour", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lvoucher", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lvoucher", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lvchaccnt", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lvchaccnt", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lvchticket", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lvchticket", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lvchserial", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lvchserial", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lfreqplu", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lfreqplu", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ifrequency", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ifrequency", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ldelivery", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ldelivery", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ilabwareid", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ilabwareid", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("lpackage", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "lpackage", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nthbcolour", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(8,Byte), CType(0,Byte), "nthbcolour", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("linsurance", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "linsurance", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nonorderu", Global.System.Data.OleDb.OleDbType.[Numeric], 0, Global.System.Data.ParameterDirection.Input, CType(11,Byte), CType(4,Byte), "nonorderu", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("dtlastedit", Global.System.Data.OleDb.OleDbType.[DBTimeStamp], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "dtlastedit", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("leodprint", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "leodprint", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.MinoLin.My.MySettings.Default.ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        stock.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            stock"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet1.stockDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet1.stockDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet1.stockDataTable = New DataSet1.stockDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet1.stockDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet1) As Integer
            Return Me.Adapter.Update(dataSet, "stock")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal plu As String,  _
                    ByVal desc As String,  _
                    ByVal dept As String,  _
                    ByVal supp As String,  _
                    ByVal suppcode As String,  _
                    ByVal cost As Decimal,  _
                    ByVal vatcode As Decimal,  _
                    ByVal vatrate As Decimal,  _
                    ByVal qty1 As Decimal,  _
                    ByVal price1 As Decimal,  _
                    ByVal qty2 As Decimal,  _
                    ByVal price2 As Decimal,  _
                    ByVal qty3 As Decimal,  _
                    ByVal price3 As Decimal,  _
                    ByVal qty4 As Decimal,  _
                    ByVal price4 As Decimal,  _
                    ByVal qty5 As Decimal,  _
                    ByVal price5 As Decimal,  _
                    ByVal qty6 As Decimal,  _
                    ByVal price6 As Decimal,  _
                    ByVal stock As Decimal,  _
                    ByVal caseqty As Decimal,  _
                    ByVal min As Decimal,  _
                    ByVal max As Decimal,  _
                    ByVal _stop As Decimal,  _
                    ByVal mixmatch As Decimal,  _
                    ByVal pshift1 As Decimal,  _
                    ByVal pshift2 As Decimal,  _
                    ByVal pshift3 As Decimal,  _
                    ByVal pshift4 As Decimal,  _
                    ByVal pshift5 As Decimal,  _
                    ByVal pshift6 As Decimal,  _
                    ByVal followon As String,  _
                    ByVal bonus As Decimal,  _
                    ByVal kitchen As Decimal,  _
                    ByVal opalert As Decimal,  _
                    ByVal prnalert As Decimal,  _
                    ByVal comment1 As String,  _
                    ByVal comment2 As String,  _
                    ByVal comment3 As String,  _
                    ByVal location As String,  _
                    ByVal condiment1 As Decimal,  _
                    ByVal condiment2 As Decimal,  _
                    ByVal condiment3 As Decimal,  _
                    ByVal qtydes1 As String,  _
                    ByVal qtydes2 As String,  _
                    ByVal qtydes3 As String,  _
                    ByVal qtydes4 As String,  _
                    ByVal qtydes5 As String,  _
                    ByVal qtydes6 As String,  _
                    ByVal lastsold As Date,  _
                    ByVal lastrece As Date,  _
                    ByVal lastorder As Date,  _
                    ByVal serialmin As Decimal,  _
                    ByVal serialmax As Decimal,  _
                    ByVal opcomment As String,  _
                    ByVal question1 As Decimal,  _
                    ByVal question2 As Decimal,  _
                    ByVal question3 As Decimal,  _
                    ByVal comprece As Boolean,  _
                    ByVal opening As Decimal,  _
                    ByVal stockin As Decimal,  _
                    ByVal stockout As Decimal,  _
                    ByVal avgcost As Decimal,  _
                    ByVal lasttake As Date,  _
                    ByVal maxdisc As Decimal,  _
                    ByVal loypoints As Decimal,  _
                    ByVal compstock As Boolean,  _
                    ByVal postsale As Boolean,  _
                    ByVal takeout As Boolean,  _
                    ByVal nonstock As Boolean,  _
                    ByVal custpts As Decimal,  _
                    ByVal photo As String,  _
                    ByVal remtext1 As String,  _
                    ByVal remtext2 As String,  _
                    ByVal loyex As Boolean,  _
                    ByVal redonrem As Boolean,  _
                    ByVal shelf_lab As Boolean,  _
                    ByVal prod_lab As Boolean,  _
                    ByVal sales_qty As Decimal,  _
                    ByVal casecost As Decimal,  _
                    ByVal saleslabel As String,  _
                    ByVal labelprn As String,  _
                    ByVal cwmgroup As String,  _
                    ByVal cwmplu As String,  _
                    ByVal nuovqty As Decimal,  _
                    ByVal cuovlabel As String,  _
                    ByVal nweight As Decimal,  _
                    ByVal lweighable As Boolean,  _
                    ByVal cgroupid As String,  _
                    ByVal cuniqueid As String,  _
                    ByVal nonorder As Decimal,  _
                    ByVal lghost As Boolean,  _
                    ByVal nghostsell As Decimal,  _
                    ByVal nghostmsel As Decimal,  _
                    ByVal cmasterplu As String,  _
                    ByVal lmodifier As Boolean,  _
                    ByVal cdefloc As String,  _
                    ByVal letopup As Boolean,  _
                    ByVal lrecipe As Boolean,  _
                    ByVal lonfly As Boolean,  _
                    ByVal luncexport As Boolean,  _
                    ByVal ltracking As Boolean,  _
                    ByVal ndcstubs As Decimal,  _
                    ByVal lrepair As Boolean,  _
                    ByVal nrepmargin As Decimal,  _
                    ByVal ldcmeasure As Boolean,  _
                    ByVal nwsfcolour As Decimal,  _
                    ByVal nwsbcolour As Decimal,  _
                    ByVal lwsexclude As Boolean,  _
                    ByVal lsageexcl As Boolean,  _
                    ByVal nwsseq As Decimal,  _
                    ByVal lusepict As Boolean,  _
                    ByVal lnontax As Boolean,  _
                    ByVal ltrainee As Boolean,  _
                    ByVal lnoreturn As Boolean,  _
                    ByVal lwsconsol As Boolean,  _
                    ByVal lascondi As Boolean,  _
                    ByVal lusedmm As Boolean,  _
                    ByVal ctheme As String,  _
                    ByVal nrcpremote As Decimal,  _
                    ByVal mrcpinst As String,  _
                    ByVal lrcpdispla As Boolean,  _
                    ByVal lrcpdtrain As Boolean,  _
                    ByVal nthfcolour As Decimal,  _
                    ByVal lvoucher As Boolean,  _
                    ByVal lvchaccnt As Boolean,  _
                    ByVal lvchticket As Boolean,  _
                    ByVal lvchserial As Boolean,  _
                    ByVal lfreqplu As Boolean,  _
                    ByVal ifrequency As Integer,  _
                    ByVal ldelivery As Boolean,  _
                    ByVal ilabwareid As Integer,  _
                    ByVal lpackage As Boolean,  _
                    ByVal nthbcolour As Decimal,  _
                    ByVal linsurance As Boolean,  _
                    ByVal nonorderu As Decimal,  _
                    ByVal dtlastedit As Date,  _
                    ByVal leodprint As Boolean) As Integer
            If (plu Is Nothing) Then
                Throw New Global.System.ArgumentNullException("plu")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(plu,String)
            End If
            If (desc Is Nothing) Then
                Throw New Global.System.ArgumentNullException("desc")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(desc,String)
            End If
            If (dept Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dept")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(dept,String)
            End If
            If (supp Is Nothing) Then
                Throw New Global.System.ArgumentNullException("supp")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(supp,String)
            End If
            If (suppcode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("suppcode")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(suppcode,String)
            End If
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(cost,Decimal)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(vatcode,Decimal)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(vatrate,Decimal)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(qty1,Decimal)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(price1,Decimal)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(qty2,Decimal)
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(price2,Decimal)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(qty3,Decimal)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(price3,Decimal)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(qty4,Decimal)
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(price4,Decimal)
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(qty5,Decimal)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(price5,Decimal)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(qty6,Decimal)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(price6,Decimal)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(stock,Decimal)
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(caseqty,Decimal)
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(min,Decimal)
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(max,Decimal)
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(_stop,Decimal)
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(mixmatch,Decimal)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(pshift1,Decimal)
            Me.Adapter.InsertCommand.Parameters(27).Value = CType(pshift2,Decimal)
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(pshift3,Decimal)
            Me.Adapter.InsertCommand.Parameters(29).Value = CType(pshift4,Decimal)
            Me.Adapter.InsertCommand.Parameters(30).Value = CType(pshift5,Decimal)
            Me.Adapter.InsertCommand.Parameters(31).Value = CType(pshift6,Decimal)
            If (followon Is Nothing) Then
                Throw New Global.System.ArgumentNullException("followon")
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(followon,String)
            End If
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(bonus,Decimal)
            Me.Adapter.InsertCommand.Parameters(34).Value = CType(kitchen,Decimal)
            Me.Adapter.InsertCommand.Parameters(35).Value = CType(opalert,Decimal)
            Me.Adapter.InsertCommand.Parameters(36).Value = CType(prnalert,Decimal)
            If (comment1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("comment1")
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(comment1,String)
            End If
            If (comment2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("comment2")
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(comment2,String)
            End If
            If (comment3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("comment3")
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(comment3,String)
            End If
            If (location Is Nothing) Then
                Throw New Global.System.ArgumentNullException("location")
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(location,String)
            End If
            Me.Adapter.InsertCommand.Parameters(41).Value = CType(condiment1,Decimal)
            Me.Adapter.InsertCommand.Parameters(42).Value = CType(condiment2,Decimal)
            Me.Adapter.InsertCommand.Parameters(43).Value = CType(condiment3,Decimal)
            If (qtydes1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qtydes1")
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(qtydes1,String)
            End If
            If (qtydes2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qtydes2")
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(qtydes2,String)
            End If
            If (qtydes3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qtydes3")
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(qtydes3,String)
            End If
            If (qtydes4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qtydes4")
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(qtydes4,String)
            End If
            If (qtydes5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qtydes5")
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(qtydes5,String)
            End If
            If (qtydes6 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qtydes6")
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(qtydes6,String)
            End If
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(lastsold,Date)
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(lastrece,Date)
            Me.Adapter.InsertCommand.Parameters(52).Value = CType(lastorder,Date)
            Me.Adapter.InsertCommand.Parameters(53).Value = CType(serialmin,Decimal)
            Me.Adapter.InsertCommand.Parameters(54).Value = CType(serialmax,Decimal)
            If (opcomment Is Nothing) Then
                Throw New Global.System.ArgumentNullException("opcomment")
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(opcomment,String)
            End If
            Me.Adapter.InsertCommand.Parameters(56).Value = CType(question1,Decimal)
            Me.Adapter.InsertCommand.Parameters(57).Value = CType(question2,Decimal)
            Me.Adapter.InsertCommand.Parameters(58).Value = CType(question3,Decimal)
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(comprece,Boolean)
            Me.Adapter.InsertCommand.Parameters(60).Value = CType(opening,Decimal)
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(stockin,Decimal)
            Me.Adapter.InsertCommand.Parameters(62).Value = CType(stockout,Decimal)
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(avgcost,Decimal)
            Me.Adapter.InsertCommand.Parameters(64).Value = CType(lasttake,Date)
            Me.Adapter.InsertCommand.Parameters(65).Value = CType(maxdisc,Decimal)
            Me.Adapter.InsertCommand.Parameters(66).Value = CType(loypoints,Decimal)
            Me.Adapter.InsertCommand.Parameters(67).Value = CType(compstock,Boolean)
            Me.Adapter.InsertCommand.Parameters(68).Value = CType(postsale,Boolean)
            Me.Adapter.InsertCommand.Parameters(69).Value = CType(takeout,Boolean)
            Me.Adapter.InsertCommand.Parameters(70).Value = CType(nonstock,Boolean)
            Me.Adapter.InsertCommand.Parameters(71).Value = CType(custpts,Decimal)
            If (photo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("photo")
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(photo,String)
            End If
            If (remtext1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("remtext1")
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(remtext1,String)
            End If
            If (remtext2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("remtext2")
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(remtext2,String)
            End If
            Me.Adapter.InsertCommand.Parameters(75).Value = CType(loyex,Boolean)
            Me.Adapter.InsertCommand.Parameters(76).Value = CType(redonrem,Boolean)
            Me.Adapter.InsertCommand.Parameters(77).Value = CType(shelf_lab,Boolean)
            Me.Adapter.InsertCommand.Parameters(78).Value = CType(prod_lab,Boolean)
            Me.Adapter.InsertCommand.Parameters(79).Value = CType(sales_qty,Decimal)
            Me.Adapter.InsertCommand.Parameters(80).Value = CType(casecost,Decimal)
            If (saleslabel Is Nothing) Then
                Throw New Global.System.ArgumentNullException("saleslabel")
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(saleslabel,String)
            End If
            If (labelprn Is Nothing) Then
                Throw New Global.System.ArgumentNullException("labelprn")
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(labelprn,String)
            End If
            If (cwmgroup Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cwmgroup")
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(cwmgroup,String)
            End If
            If (cwmplu Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cwmplu")
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(cwmplu,String)
            End If
            Me.Adapter.InsertCommand.Parameters(85).Value = CType(nuovqty,Decimal)
            If (cuovlabel Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cuovlabel")
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(cuovlabel,String)
            End If
            Me.Adapter.InsertCommand.Parameters(87).Value = CType(nweight,Decimal)
            Me.Adapter.InsertCommand.Parameters(88).Value = CType(lweighable,Boolean)
            If (cgroupid Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cgroupid")
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(cgroupid,String)
            End If
            If (cuniqueid Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cuniqueid")
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(cuniqueid,String)
            End If
            Me.Adapter.InsertCommand.Parameters(91).Value = CType(nonorder,Decimal)
            Me.Adapter.InsertCommand.Parameters(92).Value = CType(lghost,Boolean)
            Me.Adapter.InsertCommand.Parameters(93).Value = CType(nghostsell,Decimal)
            Me.Adapter.InsertCommand.Parameters(94).Value = CType(nghostmsel,Decimal)
            If (cmasterplu Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cmasterplu")
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(cmasterplu,String)
            End If
            Me.Adapter.InsertCommand.Parameters(96).Value = CType(lmodifier,Boolean)
            If (cdefloc Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cdefloc")
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(cdefloc,String)
            End If
            Me.Adapter.InsertCommand.Parameters(98).Value = CType(letopup,Boolean)
            Me.Adapter.InsertCommand.Parameters(99).Value = CType(lrecipe,Boolean)
            Me.Adapter.InsertCommand.Parameters(100).Value = CType(lonfly,Boolean)
            Me.Adapter.InsertCommand.Parameters(101).Value = CType(luncexport,Boolean)
            Me.Adapter.InsertCommand.Parameters(102).Value = CType(ltracking,Boolean)
            Me.Adapter.InsertCommand.Parameters(103).Value = CType(ndcstubs,Decimal)
            Me.Adapter.InsertCommand.Parameters(104).Value = CType(lrepair,Boolean)
            Me.Adapter.InsertCommand.Parameters(105).Value = CType(nrepmargin,Decimal)
            Me.Adapter.InsertCommand.Parameters(106).Value = CType(ldcmeasure,Boolean)
            Me.Adapter.InsertCommand.Parameters(107).Value = CType(nwsfcolour,Decimal)
            Me.Adapter.InsertCommand.Parameters(108).Value = CType(nwsbcolour,Decimal)
            Me.Adapter.InsertCommand.Parameters(109).Value = CType(lwsexclude,Boolean)
            Me.Adapter.InsertCommand.Parameters(110).Value = CType(lsageexcl,Boolean)
            Me.Adapter.InsertCommand.Parameters(111).Value = CType(nwsseq,Decimal)
            Me.Adapter.InsertCommand.Parameters(112).Value = CType(lusepict,Boolean)
            Me.Adapter.InsertCommand.Parameters(113).Value = CType(lnontax,Boolean)
            Me.Adapter.InsertCommand.Parameters(114).Value = CType(ltrainee,Boolean)
            Me.Adapter.InsertCommand.Parameters(115).Value = CType(lnoreturn,Boolean)
            Me.Adapter.InsertCommand.Parameters(116).Value = CType(lwsconsol,Boolean)
            Me.Adapter.InsertCommand.Parameters(117).Value = CType(lascondi,Boolean)
            Me.Adapter.InsertCommand.Parameters(118).Value = CType(lusedmm,Boolean)
            If (ctheme Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ctheme")
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(ctheme,String)
            End If
            Me.Adapter.InsertCommand.Parameters(120).Value = CType(nrcpremote,Decimal)
            If (mrcpinst Is Nothing) Then
                Throw New Global.System.ArgumentNullException("mrcpinst")
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(mrcpinst,String)
            End If
            Me.Adapter.InsertCommand.Parameters(122).Value = CType(lrcpdispla,Boolean)
            Me.Adapter.InsertCommand.Parameters(123).Value = CType(lrcpdtrain,Boolean)
            Me.Adapter.InsertCommand.Parameters(124).Value = CType(nthfcolour,Decimal)
            Me.Adapter.InsertCommand.Parameters(125).Value = CType(lvoucher,Boolean)
            Me.Adapter.InsertCommand.Parameters(126).Value = CType(lvchaccnt,Boolean)
            Me.Adapter.InsertCommand.Parameters(127).Value = CType(lvchticket,Boolean)
            Me.Adapter.InsertCommand.Parameters(128).Value = CType(lvchserial,Boolean)
            Me.Adapter.InsertCommand.Parameters(129).Value = CType(lfreqplu,Boolean)
            Me.Adapter.InsertCommand.Parameters(130).Value = CType(ifrequency,Integer)
            Me.Adapter.InsertCommand.Parameters(131).Value = CType(ldelivery,Boolean)
            Me.Adapter.InsertCommand.Parameters(132).Value = CType(ilabwareid,Integer)
            Me.Adapter.InsertCommand.Parameters(133).Value = CType(lpackage,Boolean)
            Me.Adapter.InsertCommand.Parameters(134).Value = CType(nthbcolour,Decimal)
            Me.Adapter.InsertCommand.Parameters(135).Value = CType(linsurance,Boolean)
            Me.Adapter.InsertCommand.Parameters(136).Value = CType(nonorderu,Decimal)
            Me.Adapter.InsertCommand.Parameters(137).Value = CType(dtlastedit,Date)
            Me.Adapter.InsertCommand.Parameters(138).Value = CType(leodprint,Boolean)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
