Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stockRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qty6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.qty6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty6' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.qty6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property price6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.price6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'price6' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.price6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property stock() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.stockColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stock' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.stockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property caseqty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.caseqtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caseqty' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.caseqtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property min() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.minColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'min' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.minColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property max() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.maxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'max' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.maxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _stop() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.stopColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stop' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.stopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mixmatch() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.mixmatchColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mixmatch' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.mixmatchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.pshift1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift1' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.pshift1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.pshift2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift2' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.pshift2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.pshift3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift3' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.pshift3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.pshift4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift4' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.pshift4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.pshift5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift5' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.pshift5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.pshift6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift6' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.pshift6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property followon() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.followonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'followon' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.followonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bonus() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.bonusColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bonus' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.bonusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kitchen() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.kitchenColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kitchen' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.kitchenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opalert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.opalertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'opalert' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.opalertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property prnalert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.prnalertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prnalert' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.prnalertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comment1() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.comment1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment1' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.comment1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comment2() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.comment2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment2' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.comment2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comment3() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.comment3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment3' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.comment3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property location() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.locationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'location' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.locationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condiment1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.condiment1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condiment1' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.condiment1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condiment2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.condiment2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condiment2' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.condiment2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condiment3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.condiment3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condiment3' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.condiment3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes1() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.qtydes1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes1' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.qtydes1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes2() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.qtydes2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes2' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.qtydes2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes3() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.qtydes3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes3' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.qtydes3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes4() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.qtydes4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes4' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.qtydes4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes5() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.qtydes5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes5' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.qtydes5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes6() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.qtydes6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes6' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.qtydes6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastsold() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock.lastsoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastsold' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lastsoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastrece() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock.lastreceColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastrece' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lastreceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastorder() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock.lastorderColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastorder' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lastorderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serialmin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.serialminColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serialmin' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.serialminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serialmax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.serialmaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serialmax' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.serialmaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opcomment() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.opcommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'opcomment' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.opcommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property question1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.question1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'question1' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.question1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property question2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.question2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'question2' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.question2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
