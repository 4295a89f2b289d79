Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stock1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qty6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.qty6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty6' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.qty6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property price6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.price6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'price6' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.price6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property stock() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.stockColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stock' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.stockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property caseqty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.caseqtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caseqty' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.caseqtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property min() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.minColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'min' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.minColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property max() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.maxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'max' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.maxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _stop() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.stopColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'stop' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.stopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mixmatch() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.mixmatchColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mixmatch' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.mixmatchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.pshift1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift1' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.pshift1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.pshift2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift2' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.pshift2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.pshift3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift3' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.pshift3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.pshift4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift4' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.pshift4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.pshift5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift5' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.pshift5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pshift6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.pshift6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pshift6' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.pshift6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property followon() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.followonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'followon' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.followonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bonus() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.bonusColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bonus' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.bonusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kitchen() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.kitchenColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kitchen' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.kitchenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opalert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.opalertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'opalert' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.opalertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property prnalert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.prnalertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prnalert' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.prnalertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comment1() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.comment1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment1' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.comment1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comment2() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.comment2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment2' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.comment2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property comment3() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.comment3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment3' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.comment3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property location() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.locationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'location' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.locationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condiment1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.condiment1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condiment1' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.condiment1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condiment2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.condiment2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condiment2' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.condiment2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property condiment3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.condiment3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'condiment3' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.condiment3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes1() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.qtydes1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes1' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.qtydes1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes2() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.qtydes2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes2' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.qtydes2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes3() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.qtydes3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes3' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.qtydes3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes4() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.qtydes4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes4' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.qtydes4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes5() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.qtydes5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes5' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.qtydes5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtydes6() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.qtydes6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtydes6' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.qtydes6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastsold() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lastsoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastsold' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lastsoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastrece() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lastreceColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastrece' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lastreceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastorder() As Date
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lastorderColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastorder' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lastorderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serialmin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.serialminColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serialmin' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.serialminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property serialmax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.serialmaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serialmax' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.serialmaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opcomment() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.opcommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'opcomment' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.opcommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property question1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.question1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'question1' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.question1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property question2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.question2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'question2' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.question2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
