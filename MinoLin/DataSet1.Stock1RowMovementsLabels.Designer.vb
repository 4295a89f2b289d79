Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stock1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property question3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.question3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'question3' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.question3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comprece() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.compreceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comprece' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.compreceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opening() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.openingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'opening' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.openingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property stockin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.stockinColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stockin' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.stockinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property stockout() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.stockoutColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stockout' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.stockoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property avgcost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.avgcostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'avgcost' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.avgcostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lasttake() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lasttakeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lasttake' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lasttakeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property maxdisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.maxdiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'maxdisc' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.maxdiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property loypoints() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.loypointsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loypoints' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.loypointsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property compstock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.compstockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'compstock' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.compstockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property postsale() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.postsaleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'postsale' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.postsaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property takeout() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.takeoutColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'takeout' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.takeoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nonstock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nonstockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nonstock' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nonstockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property custpts() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.custptsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'custpts' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.custptsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property photo() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.photoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'photo' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.photoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property remtext1() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.remtext1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remtext1' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.remtext1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property remtext2() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.remtext2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remtext2' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.remtext2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property loyex() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.loyexColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loyex' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.loyexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property redonrem() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.redonremColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'redonrem' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.redonremColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property shelf_lab() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.shelf_labColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'shelf_lab' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.shelf_labColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property prod_lab() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.prod_labColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prod_lab' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.prod_labColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sales_qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.sales_qtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sales_qty' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.sales_qtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property casecost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.casecostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'casecost' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.casecostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property saleslabel() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.saleslabelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saleslabel' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.saleslabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property labelprn() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.labelprnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'labelprn' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.labelprnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cwmgroup() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.cwmgroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cwmgroup' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.cwmgroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cwmplu() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.cwmpluColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cwmplu' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.cwmpluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nuovqty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nuovqtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nuovqty' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nuovqtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cuovlabel() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.cuovlabelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cuovlabel' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.cuovlabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nweight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nweightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nweight' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nweightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lweighable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lweighableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lweighable' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lweighableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cgroupid() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.cgroupidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cgroupid' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.cgroupidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cuniqueid() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.cuniqueidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cuniqueid' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.cuniqueidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nonorder() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nonorderColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nonorder' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nonorderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lghost() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lghostColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lghost' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lghostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nghostsell() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nghostsellColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nghostsell' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nghostsellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nghostmsel() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nghostmselColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nghostmsel' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nghostmselColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cmasterplu() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.cmasterpluColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cmasterplu' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.cmasterpluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lmodifier() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lmodifierColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lmodifier' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lmodifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cdefloc() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.cdeflocColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cdefloc' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.cdeflocColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
