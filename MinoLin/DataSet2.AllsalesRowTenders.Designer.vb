Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Touch_AllsalesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MIXAMOUNT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.MIXAMOUNTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MIXAMOUNT' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.MIXAMOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MIXMATCH() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.MIXMATCHColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MIXMATCH' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.MIXMATCHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SHIFTDISC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.SHIFTDISCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SHIFTDISC' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.SHIFTDISCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SHIFTTABLE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.SHIFTTABLEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SHIFTTABLE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.SHIFTTABLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FREETEXT1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.FREETEXT1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FREETEXT1' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.FREETEXT1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FREETEXT2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.FREETEXT2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FREETEXT2' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.FREETEXT2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FREETEXT3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.FREETEXT3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FREETEXT3' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.FREETEXT3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHANGE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CHANGEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHANGE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CHANGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER1' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER2' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER3' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER4' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER5' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER6' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER7' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER8' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER9' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER10' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER11' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TENDER12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.TENDER12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TENDER12' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.TENDER12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ACCCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.ACCCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACCCODE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.ACCCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ACCREF() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.ACCREFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACCREF' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.ACCREFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CUSTCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CUSTCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CUSTCODE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CUSTCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CADDRESSID() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CADDRESSIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CADDRESSID' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CADDRESSIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LOYPOINTS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.LOYPOINTSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LOYPOINTS' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.LOYPOINTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARGE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CHARGEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARGE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CHARGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SHEET() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.SHEETColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SHEET' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.SHEETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONDIMENT1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CONDIMENT1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONDIMENT1' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CONDIMENT1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONDIMENT2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CONDIMENT2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONDIMENT2' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CONDIMENT2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONDIMENT3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.CONDIMENT3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONDIMENT3' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.CONDIMENT3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMOTEPRN() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.REMOTEPRNColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REMOTEPRN' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.REMOTEPRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRINTED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.PRINTEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRINTED' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.PRINTEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FIRST() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.FIRSTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIRST' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.FIRSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REPORTDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.REPORTDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REPORTDATE' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.REPORTDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COVERS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.COVERSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COVERS' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.COVERSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SERIALNUM() As String
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.SERIALNUMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SERIALNUM' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.SERIALNUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Q1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTouch_Allsales.Q1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Q1' in table 'Touch_Allsales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTouch_Allsales.Q1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
