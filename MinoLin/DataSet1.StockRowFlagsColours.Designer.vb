Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stockRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property letopup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.letopupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'letopup' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.letopupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrecipe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lrecipeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrecipe' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lrecipeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lonfly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lonflyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lonfly' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lonflyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property luncexport() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.luncexportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'luncexport' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.luncexportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ltracking() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.ltrackingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ltracking' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.ltrackingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ndcstubs() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.ndcstubsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ndcstubs' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.ndcstubsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrepair() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lrepairColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrepair' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lrepairColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrepmargin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nrepmarginColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrepmargin' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nrepmarginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ldcmeasure() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.ldcmeasureColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ldcmeasure' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.ldcmeasureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nwsfcolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nwsfcolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nwsfcolour' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nwsfcolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nwsbcolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nwsbcolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nwsbcolour' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nwsbcolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lwsexclude() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lwsexcludeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lwsexclude' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lwsexcludeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lsageexcl() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lsageexclColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lsageexcl' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lsageexclColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nwsseq() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nwsseqColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nwsseq' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nwsseqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lusepict() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lusepictColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lusepict' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lusepictColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lnontax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lnontaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnontax' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lnontaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ltrainee() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.ltraineeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ltrainee' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.ltraineeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lnoreturn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lnoreturnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnoreturn' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lnoreturnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lwsconsol() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lwsconsolColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lwsconsol' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lwsconsolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lascondi() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lascondiColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lascondi' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lascondiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lusedmm() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lusedmmColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lusedmm' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lusedmmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ctheme() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.cthemeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctheme' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.cthemeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nrcpremote() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nrcpremoteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nrcpremote' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nrcpremoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mrcpinst() As String
            Get
                Try 
                    Return CType(Me(Me.tablestock.mrcpinstColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mrcpinst' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.mrcpinstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrcpdispla() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lrcpdisplaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrcpdispla' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lrcpdisplaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lrcpdtrain() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lrcpdtrainColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lrcpdtrain' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lrcpdtrainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nthfcolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nthfcolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nthfcolour' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nthfcolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvoucher() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lvoucherColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvoucher' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lvoucherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvchaccnt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lvchaccntColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvchaccnt' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lvchaccntColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvchticket() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lvchticketColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvchticket' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lvchticketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvchserial() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lvchserialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvchserial' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lvchserialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lfreqplu() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lfreqpluColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lfreqplu' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lfreqpluColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ifrequency() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablestock.ifrequencyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ifrequency' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.ifrequencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ldelivery() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.ldeliveryColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ldelivery' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.ldeliveryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ilabwareid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablestock.ilabwareidColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ilabwareid' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.ilabwareidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lpackage() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.lpackageColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lpackage' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.lpackageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nthbcolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nthbcolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nthbcolour' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nthbcolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property linsurance() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablestock.linsuranceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'linsurance' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.linsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nonorderu() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablestock.nonorderuColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nonorderu' in table 'stock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablestock.nonorderuColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
