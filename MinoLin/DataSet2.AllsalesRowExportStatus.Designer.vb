Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Touch_AllsalesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Q2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.Q2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Q2' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.Q2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Q3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.Q3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Q3' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.Q3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QTYDES() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.QTYDESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QTYDES' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.QTYDESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRICECHG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.PRICECHGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRICECHG' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.PRICECHGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CD_NO() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CD_NOColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CD_NO' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CD_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EXPORT1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.EXPORT1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXPORT1' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.EXPORT1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EXPORT2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.EXPORT2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXPORT2' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.EXPORT2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RATE_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.RATE_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RATE_START' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.RATE_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LEXPORT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.LEXPORTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEXPORT' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.LEXPORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSTDPRICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NSTDPRICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NSTDPRICE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NSTDPRICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISTATUS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.ISTATUSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISTATUS' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.ISTATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNSREASON() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NNSREASONColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NNSREASON' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NNSREASONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LUNCEXPORT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.LUNCEXPORTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LUNCEXPORT' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.LUNCEXPORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DDYSLDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.DDYSLDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DDYSLDATE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.DDYSLDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NCASHBACK() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NCASHBACKColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NCASHBACK' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NCASHBACKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NROUNDING() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NROUNDINGColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NROUNDING' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NROUNDINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LPRINTED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.LPRINTEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LPRINTED' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.LPRINTEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NVOREASON() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NVOREASONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NVOREASON' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NVOREASONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CUOV() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CUOVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CUOV' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CUOVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CTRANSREF() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CTRANSREFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CTRANSREF' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CTRANSREFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LSHIFT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.LSHIFTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LSHIFT' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.LSHIFTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLINENO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NLINENOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NLINENO' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NLINENOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRICELVL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.IPRICELVLColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IPRICELVL' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.IPRICELVLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LCOMPLETED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.LCOMPLETEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LCOMPLETED' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.LCOMPLETEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMMQTY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NMMQTYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NMMQTY' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NMMQTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LFLAG() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.LFLAGColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LFLAG' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.LFLAGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CMMATCHID() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CMMATCHIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CMMATCHID' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CMMATCHIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NDEPOSIT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NDEPOSITColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NDEPOSIT' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NDEPOSITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LRECIPE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.LRECIPEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LRECIPE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.LRECIPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSEAT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NSEATColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NSEAT' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NSEATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NCOURSE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NCOURSEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NCOURSE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NCOURSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCERTNO() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CCERTNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCERTNO' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CCERTNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LRECHEAD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.LRECHEADColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LRECHEAD' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.LRECHEADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CGENERIC() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CGENERICColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGENERIC' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CGENERICColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NPLUSPER() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NPLUSPERColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPLUSPER' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NPLUSPERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CUNIQUEID() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CUNIQUEIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CUNIQUEID' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CUNIQUEIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NORDERLINE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.NORDERLINEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NORDERLINE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.NORDERLINEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
