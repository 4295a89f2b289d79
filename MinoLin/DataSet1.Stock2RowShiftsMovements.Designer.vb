Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stock2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.pshift2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift2' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.pshift2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.pshift3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift3' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.pshift3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.pshift4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift4' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.pshift4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.pshift5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift5' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.pshift5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.pshift6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift6' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.pshift6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property followon() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.followonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'followon' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.followonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bonus() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.bonusColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bonus' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.bonusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kitchen() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.kitchenColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kitchen' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.kitchenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opalert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.opalertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'opalert' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.opalertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property prnalert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.prnalertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prnalert' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.prnalertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comment1() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.comment1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment1' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.comment1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comment2() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.comment2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment2' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.comment2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comment3() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.comment3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment3' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.comment3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property location() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.locationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'location' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.locationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condiment1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.condiment1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condiment1' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.condiment1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condiment2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.condiment2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condiment2' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.condiment2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condiment3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.condiment3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condiment3' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.condiment3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes1() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.qtydes1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes1' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.qtydes1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes2() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.qtydes2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes2' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.qtydes2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes3() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.qtydes3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes3' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.qtydes3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes4() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.qtydes4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes4' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.qtydes4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes5() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.qtydes5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes5' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.qtydes5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes6() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.qtydes6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes6' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.qtydes6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastsold() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lastsoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastsold' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lastsoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastrece() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lastreceColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastrece' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lastreceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastorder() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lastorderColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastorder' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lastorderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serialmin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.serialminColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serialmin' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.serialminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serialmax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.serialmaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serialmax' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.serialmaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opcomment() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock2.opcommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'opcomment' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.opcommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property question1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.question1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'question1' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.question1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property question2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.question2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'question2' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.question2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property question3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.question3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'question3' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.question3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comprece() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock2.compreceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comprece' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.compreceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opening() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.openingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'opening' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.openingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property stockin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.stockinColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stockin' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.stockinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property stockout() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.stockoutColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stockout' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.stockoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property avgcost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.avgcostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'avgcost' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.avgcostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lasttake() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock2.lasttakeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lasttake' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.lasttakeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property maxdisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.maxdiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'maxdisc' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.maxdiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property loypoints() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock2.loypointsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loypoints' in table 'stock2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock2.loypointsColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
