Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stockRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property question3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.question3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'question3' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.question3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comprece() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.compreceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comprece' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.compreceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opening() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.openingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'opening' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.openingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property stockin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.stockinColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stockin' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.stockinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property stockout() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.stockoutColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stockout' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.stockoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property avgcost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.avgcostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'avgcost' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.avgcostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lasttake() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock.lasttakeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lasttake' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lasttakeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property maxdisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.maxdiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'maxdisc' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.maxdiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property loypoints() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.loypointsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loypoints' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.loypointsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property compstock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.compstockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'compstock' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.compstockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property postsale() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.postsaleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'postsale' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.postsaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property takeout() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.takeoutColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'takeout' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.takeoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nonstock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.nonstockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nonstock' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nonstockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property custpts() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.custptsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'custpts' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.custptsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property photo() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.photoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'photo' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.photoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property remtext1() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.remtext1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remtext1' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.remtext1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property remtext2() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.remtext2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remtext2' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.remtext2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property loyex() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.loyexColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loyex' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.loyexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property redonrem() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.redonremColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'redonrem' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.redonremColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shelf_lab() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.shelf_labColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'shelf_lab' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.shelf_labColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property prod_lab() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.prod_labColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prod_lab' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.prod_labColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sales_qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.sales_qtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sales_qty' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.sales_qtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property casecost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.casecostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'casecost' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.casecostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property saleslabel() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.saleslabelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saleslabel' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.saleslabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property labelprn() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.labelprnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'labelprn' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.labelprnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cwmgroup() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.cwmgroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cwmgroup' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.cwmgroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cwmplu() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.cwmpluColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cwmplu' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.cwmpluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nuovqty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nuovqtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nuovqty' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nuovqtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cuovlabel() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.cuovlabelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cuovlabel' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.cuovlabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nweight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nweightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nweight' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nweightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lweighable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lweighableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lweighable' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lweighableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cgroupid() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.cgroupidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cgroupid' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.cgroupidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cuniqueid() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.cuniqueidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cuniqueid' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.cuniqueidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nonorder() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nonorderColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nonorder' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nonorderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lghost() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lghostColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lghost' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lghostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nghostsell() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nghostsellColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nghostsell' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nghostsellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nghostmsel() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nghostmselColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nghostmsel' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nghostmselColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cmasterplu() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.cmasterpluColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cmasterplu' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.cmasterpluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lmodifier() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lmodifierColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lmodifier' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lmodifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cdefloc() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.cdeflocColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cdefloc' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.cdeflocColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
