Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stock1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property letopup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.letopupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'letopup' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.letopupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrecipe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lrecipeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrecipe' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lrecipeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lonfly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lonflyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lonfly' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lonflyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property luncexport() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.luncexportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'luncexport' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.luncexportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ltracking() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.ltrackingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ltracking' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.ltrackingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ndcstubs() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.ndcstubsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ndcstubs' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.ndcstubsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrepair() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lrepairColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrepair' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lrepairColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrepmargin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nrepmarginColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrepmargin' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nrepmarginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ldcmeasure() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.ldcmeasureColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ldcmeasure' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.ldcmeasureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nwsfcolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nwsfcolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nwsfcolour' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nwsfcolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nwsbcolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nwsbcolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nwsbcolour' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nwsbcolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lwsexclude() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lwsexcludeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lwsexclude' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lwsexcludeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lsageexcl() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lsageexclColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lsageexcl' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lsageexclColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nwsseq() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nwsseqColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nwsseq' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nwsseqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lusepict() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lusepictColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lusepict' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lusepictColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lnontax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lnontaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnontax' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lnontaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ltrainee() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.ltraineeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ltrainee' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.ltraineeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lnoreturn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lnoreturnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnoreturn' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lnoreturnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lwsconsol() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lwsconsolColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lwsconsol' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lwsconsolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lascondi() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lascondiColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lascondi' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lascondiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lusedmm() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lusedmmColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lusedmm' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lusedmmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ctheme() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.cthemeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctheme' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.cthemeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrcpremote() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nrcpremoteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrcpremote' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nrcpremoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mrcpinst() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock1.mrcpinstColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mrcpinst' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.mrcpinstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrcpdispla() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lrcpdisplaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrcpdispla' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lrcpdisplaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrcpdtrain() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lrcpdtrainColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrcpdtrain' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lrcpdtrainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nthfcolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nthfcolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nthfcolour' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nthfcolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvoucher() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lvoucherColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvoucher' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lvoucherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvchaccnt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lvchaccntColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvchaccnt' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lvchaccntColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvchticket() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lvchticketColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvchticket' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lvchticketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvchserial() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lvchserialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvchserial' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lvchserialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lfreqplu() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lfreqpluColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lfreqplu' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lfreqpluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ifrequency() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablestock1.ifrequencyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ifrequency' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.ifrequencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ldelivery() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.ldeliveryColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ldelivery' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.ldeliveryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ilabwareid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablestock1.ilabwareidColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ilabwareid' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.ilabwareidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lpackage() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.lpackageColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lpackage' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.lpackageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nthbcolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nthbcolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nthbcolour' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nthbcolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property linsurance() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock1.linsuranceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'linsurance' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.linsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nonorderu() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock1.nonorderuColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nonorderu' in table 'stock1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock1.nonorderuColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
