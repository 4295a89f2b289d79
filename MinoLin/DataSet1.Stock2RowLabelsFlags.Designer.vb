Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stock2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property compstock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.compstockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'compstock' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.compstockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property postsale() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.postsaleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'postsale' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.postsaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property takeout() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.takeoutColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'takeout' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.takeoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nonstock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.nonstockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nonstock' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.nonstockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property custpts() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.custptsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'custpts' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.custptsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property photo() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.photoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'photo' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.photoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property remtext1() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.remtext1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remtext1' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.remtext1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property remtext2() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.remtext2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remtext2' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.remtext2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property loyex() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.loyexColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loyex' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.loyexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property redonrem() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.redonremColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'redonrem' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.redonremColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shelf_lab() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.shelf_labColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'shelf_lab' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.shelf_labColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property prod_lab() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.prod_labColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prod_lab' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.prod_labColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sales_qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.sales_qtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sales_qty' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.sales_qtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property casecost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.casecostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'casecost' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.casecostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property saleslabel() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.saleslabelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saleslabel' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.saleslabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property labelprn() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.labelprnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'labelprn' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.labelprnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cwmgroup() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.cwmgroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cwmgroup' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.cwmgroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cwmplu() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.cwmpluColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cwmplu' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.cwmpluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nuovqty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.nuovqtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nuovqty' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.nuovqtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cuovlabel() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.cuovlabelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cuovlabel' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.cuovlabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nweight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.nweightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nweight' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.nweightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lweighable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lweighableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lweighable' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lweighableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cgroupid() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.cgroupidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cgroupid' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.cgroupidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cuniqueid() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.cuniqueidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cuniqueid' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.cuniqueidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nonorder() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.nonorderColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nonorder' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.nonorderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lghost() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lghostColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lghost' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lghostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nghostsell() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.nghostsellColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nghostsell' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.nghostsellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nghostmsel() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.nghostmselColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nghostmsel' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.nghostmselColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cmasterplu() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.cmasterpluColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cmasterplu' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.cmasterpluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lmodifier() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lmodifierColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lmodifier' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lmodifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cdefloc() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.cdeflocColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cdefloc' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.cdeflocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property letopup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.letopupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'letopup' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.letopupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrecipe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lrecipeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrecipe' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lrecipeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lonfly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lonflyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lonfly' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lonflyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property luncexport() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.luncexportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'luncexport' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.luncexportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ltracking() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.ltrackingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ltracking' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.ltrackingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ndcstubs() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.ndcstubsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ndcstubs' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.ndcstubsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrepair() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lrepairColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrepair' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lrepairColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrepmargin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.nrepmarginColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrepmargin' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.nrepmarginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ldcmeasure() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.ldcmeasureColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ldcmeasure' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.ldcmeasureColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
