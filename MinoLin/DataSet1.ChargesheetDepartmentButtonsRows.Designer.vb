Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class chargesheetbuttonsRow
        Inherits Global.System.Data.DataRow
        
        Private tablechargesheetbuttons As chargesheetbuttonsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablechargesheetbuttons = CType(Me.Table,chargesheetbuttonsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lbold() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablechargesheetbuttons.lboldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lbold' in table 'chargesheetbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablechargesheetbuttons.lboldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property litalic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablechargesheetbuttons.litalicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'litalic' in table 'chargesheetbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablechargesheetbuttons.litalicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvisible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablechargesheetbuttons.lvisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvisible' in table 'chargesheetbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablechargesheetbuttons.lvisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cphoto() As String
            Get
                Try 
                    Return CType(Me(Me.tablechargesheetbuttons.cphotoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cphoto' in table 'chargesheetbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablechargesheetbuttons.cphotoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cpassword() As String
            Get
                Try 
                    Return CType(Me(Me.tablechargesheetbuttons.cpasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cpassword' in table 'chargesheetbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablechargesheetbuttons.cpasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nbuttonno() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablechargesheetbuttons.nbuttonnoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nbuttonno' in table 'chargesheetbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablechargesheetbuttons.nbuttonnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dupdated() As Date
            Get
                Try 
                    Return CType(Me(Me.tablechargesheetbuttons.dupdatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dupdated' in table 'chargesheetbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablechargesheetbuttons.dupdatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nwidth() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablechargesheetbuttons.nwidthColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nwidth' in table 'chargesheetbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablechargesheetbuttons.nwidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ctheme() As String
            Get
                Try 
                    Return CType(Me(Me.tablechargesheetbuttons.cthemeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ctheme' in table 'chargesheetbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablechargesheetbuttons.cthemeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscuniqueidNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.cuniqueidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcuniqueidNull()
            Me(Me.tablechargesheetbuttons.cuniqueidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscactionNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.cactionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcactionNull()
            Me(Me.tablechargesheetbuttons.cactionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsforecolourNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.forecolourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetforecolourNull()
            Me(Me.tablechargesheetbuttons.forecolourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsbackcolourNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.backcolourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetbackcolourNull()
            Me(Me.tablechargesheetbuttons.backcolourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsccaptionNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.ccaptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetccaptionNull()
            Me(Me.tablechargesheetbuttons.ccaptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscfontNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.cfontColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcfontNull()
            Me(Me.tablechargesheetbuttons.cfontColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsnfontsizeNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.nfontsizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetnfontsizeNull()
            Me(Me.tablechargesheetbuttons.nfontsizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IslboldNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.lboldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetlboldNull()
            Me(Me.tablechargesheetbuttons.lboldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IslitalicNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.litalicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetlitalicNull()
            Me(Me.tablechargesheetbuttons.litalicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IslvisibleNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.lvisibleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetlvisibleNull()
            Me(Me.tablechargesheetbuttons.lvisibleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscphotoNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.cphotoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcphotoNull()
            Me(Me.tablechargesheetbuttons.cphotoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscpasswordNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.cpasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcpasswordNull()
            Me(Me.tablechargesheetbuttons.cpasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsnbuttonnoNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.nbuttonnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetnbuttonnoNull()
            Me(Me.tablechargesheetbuttons.nbuttonnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdupdatedNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.dupdatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdupdatedNull()
            Me(Me.tablechargesheetbuttons.dupdatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsnwidthNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.nwidthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetnwidthNull()
            Me(Me.tablechargesheetbuttons.nwidthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscthemeNull() As Boolean
            Return Me.IsNull(Me.tablechargesheetbuttons.cthemeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcthemeNull()
            Me(Me.tablechargesheetbuttons.cthemeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class departmentbuttonsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledepartmentbuttons As departmentbuttonsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledepartmentbuttons = CType(Me.Table,departmentbuttonsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cuniqueid() As String
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.cuniqueidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cuniqueid' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.cuniqueidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property caction() As String
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.cactionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caction' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.cactionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property forecolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.forecolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'forecolour' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.forecolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property backcolour() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.backcolourColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'backcolour' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.backcolourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ccaption() As String
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.ccaptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ccaption' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.ccaptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cfont() As String
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.cfontColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cfont' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.cfontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nfontsize() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.nfontsizeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nfontsize' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.nfontsizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lbold() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.lboldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lbold' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.lboldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property litalic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.litalicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'litalic' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.litalicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lvisible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.lvisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvisible' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.lvisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cphoto() As String
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.cphotoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cphoto' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.cphotoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cpassword() As String
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.cpasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cpassword' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.cpasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nbuttonno() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.nbuttonnoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nbuttonno' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.nbuttonnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dupdated() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.dupdatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dupdated' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.dupdatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nwidth() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledepartmentbuttons.nwidthColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nwidth' in table 'departmentbuttons' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledepartmentbuttons.nwidthColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
