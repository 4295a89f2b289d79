Namespace DataSet2TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class Touch_AllsalesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Touch_Allsales"
            tableMapping.ColumnMappings.Add("TillIdx", "TillIdx")
            tableMapping.ColumnMappings.Add("TYPE", "TYPE")
            tableMapping.ColumnMappings.Add("BRANCH", "BRANCH")
            tableMapping.ColumnMappings.Add("TERMINAL", "TERMINAL")
            tableMapping.ColumnMappings.Add("TRANSNO", "TRANSNO")
            tableMapping.ColumnMappings.Add("OPERATOR", "OPERATOR")
            tableMapping.ColumnMappings.Add("DATE", "DATE")
            tableMapping.ColumnMappings.Add("TIME", "TIME")
            tableMapping.ColumnMappings.Add("PLU", "PLU")
            tableMapping.ColumnMappings.Add("DESC", "DESC")
            tableMapping.ColumnMappings.Add("QTY", "QTY")
            tableMapping.ColumnMappings.Add("UNITQTY", "UNITQTY")
            tableMapping.ColumnMappings.Add("COST", "COST")
            tableMapping.ColumnMappings.Add("VATCODE", "VATCODE")
            tableMapping.ColumnMappings.Add("VATAMOUNT", "VATAMOUNT")
            tableMapping.ColumnMappings.Add("UNITPRICE", "UNITPRICE")
            tableMapping.ColumnMappings.Add("TOTALPRICE", "TOTALPRICE")
            tableMapping.ColumnMappings.Add("REFDREASON", "REFDREASON")
            tableMapping.ColumnMappings.Add("DISCAMOUNT", "DISCAMOUNT")
            tableMapping.ColumnMappings.Add("DISCREASON", "DISCREASON")
            tableMapping.ColumnMappings.Add("MIXAMOUNT", "MIXAMOUNT")
            tableMapping.ColumnMappings.Add("MIXMATCH", "MIXMATCH")
            tableMapping.ColumnMappings.Add("SHIFTDISC", "SHIFTDISC")
            tableMapping.ColumnMappings.Add("SHIFTTABLE", "SHIFTTABLE")
            tableMapping.ColumnMappings.Add("FREETEXT1", "FREETEXT1")
            tableMapping.ColumnMappings.Add("FREETEXT2", "FREETEXT2")
            tableMapping.ColumnMappings.Add("FREETEXT3", "FREETEXT3")
            tableMapping.ColumnMappings.Add("CHANGE", "CHANGE")
            tableMapping.ColumnMappings.Add("TENDER1", "TENDER1")
            tableMapping.ColumnMappings.Add("TENDER2", "TENDER2")
            tableMapping.ColumnMappings.Add("TENDER3", "TENDER3")
            tableMapping.ColumnMappings.Add("TENDER4", "TENDER4")
            tableMapping.ColumnMappings.Add("TENDER5", "TENDER5")
            tableMapping.ColumnMappings.Add("TENDER6", "TENDER6")
            tableMapping.ColumnMappings.Add("TENDER7", "TENDER7")
            tableMapping.ColumnMappings.Add("TENDER8", "TENDER8")
            tableMapping.ColumnMappings.Add("TENDER9", "TENDER9")
            tableMapping.ColumnMappings.Add("TENDER10", "TENDER10")
            tableMapping.ColumnMappings.Add("TENDER11", "TENDER11")
            tableMapping.ColumnMappings.Add("TENDER12", "TENDER12")
            tableMapping.ColumnMappings.Add("ACCCODE", "ACCCODE")
            tableMapping.ColumnMappings.Add("ACCREF", "ACCREF")
            tableMapping.ColumnMappings.Add("CUSTCODE", "CUSTCODE")
            tableMapping.ColumnMappings.Add("CADDRESSID", "CADDRESSID")
            tableMapping.ColumnMappings.Add("LOYPOINTS", "LOYPOINTS")
            tableMapping.ColumnMappings.Add("CHARGE", "CHARGE")
            tableMapping.ColumnMappings.Add("SHEET", "SHEET")
            tableMapping.ColumnMappings.Add("CONDIMENT1", "CONDIMENT1")
            tableMapping.ColumnMappings.Add("CONDIMENT2", "CONDIMENT2")
            tableMapping.ColumnMappings.Add("CONDIMENT3", "CONDIMENT3")
            tableMapping.ColumnMappings.Add("REMOTEPRN", "REMOTEPRN")
            tableMapping.ColumnMappings.Add("PRINTED", "PRINTED")
            tableMapping.ColumnMappings.Add("FIRST", "FIRST")
            tableMapping.ColumnMappings.Add("REPORTDATE", "REPORTDATE")
            tableMapping.ColumnMappings.Add("COVERS", "COVERS")
            tableMapping.ColumnMappings.Add("SERIALNUM", "SERIALNUM")
            tableMapping.ColumnMappings.Add("Q1", "Q1")
            tableMapping.ColumnMappings.Add("Q2", "Q2")
            tableMapping.ColumnMappings.Add("Q3", "Q3")
            tableMapping.ColumnMappings.Add("QTYDES", "QTYDES")
            tableMapping.ColumnMappings.Add("PRICECHG", "PRICECHG")
            tableMapping.ColumnMappings.Add("CD_NO", "CD_NO")
            tableMapping.ColumnMappings.Add("EXPORT1", "EXPORT1")
            tableMapping.ColumnMappings.Add("EXPORT2", "EXPORT2")
            tableMapping.ColumnMappings.Add("RATE_START", "RATE_START")
            tableMapping.ColumnMappings.Add("LEXPORT", "LEXPORT")
            tableMapping.ColumnMappings.Add("NSTDPRICE", "NSTDPRICE")
            tableMapping.ColumnMappings.Add("ISTATUS", "ISTATUS")
            tableMapping.ColumnMappings.Add("NNSREASON", "NNSREASON")
            tableMapping.ColumnMappings.Add("LUNCEXPORT", "LUNCEXPORT")
            tableMapping.ColumnMappings.Add("DDYSLDATE", "DDYSLDATE")
            tableMapping.ColumnMappings.Add("NCASHBACK", "NCASHBACK")
            tableMapping.ColumnMappings.Add("NROUNDING", "NROUNDING")
            tableMapping.ColumnMappings.Add("LPRINTED", "LPRINTED")
            tableMapping.ColumnMappings.Add("NVOREASON", "NVOREASON")
            tableMapping.ColumnMappings.Add("CUOV", "CUOV")
            tableMapping.ColumnMappings.Add("CTRANSREF", "CTRANSREF")
            tableMapping.ColumnMappings.Add("LSHIFT", "LSHIFT")
            tableMapping.ColumnMappings.Add("NLINENO", "NLINENO")
            tableMapping.ColumnMappings.Add("IPRICELVL", "IPRICELVL")
            tableMapping.ColumnMappings.Add("LCOMPLETED", "LCOMPLETED")
            tableMapping.ColumnMappings.Add("NMMQTY", "NMMQTY")
            tableMapping.ColumnMappings.Add("LFLAG", "LFLAG")
            tableMapping.ColumnMappings.Add("CMMATCHID", "CMMATCHID")
            tableMapping.ColumnMappings.Add("NDEPOSIT", "NDEPOSIT")
            tableMapping.ColumnMappings.Add("LRECIPE", "LRECIPE")
            tableMapping.ColumnMappings.Add("NSEAT", "NSEAT")
            tableMapping.ColumnMappings.Add("NCOURSE", "NCOURSE")
            tableMapping.ColumnMappings.Add("CCERTNO", "CCERTNO")
            tableMapping.ColumnMappings.Add("LRECHEAD", "LRECHEAD")
            tableMapping.ColumnMappings.Add("CGENERIC", "CGENERIC")
            tableMapping.ColumnMappings.Add("NPLUSPER", "NPLUSPER")
            tableMapping.ColumnMappings.Add("CUNIQUEID", "CUNIQUEID")
            tableMapping.ColumnMappings.Add("NORDERLINE", "NORDERLINE")
            tableMapping.ColumnMappings.Add("NWIDTH", "NWIDTH")
            tableMapping.ColumnMappings.Add("NLENGTH", "NLENGTH")
            tableMapping.ColumnMappings.Add("CTAXCODES", "CTAXCODES")
            tableMapping.ColumnMappings.Add("CDEPOREF", "CDEPOREF")
            tableMapping.ColumnMappings.Add("NREDMPTS", "NREDMPTS")
            tableMapping.ColumnMappings.Add("LMARKUP", "LMARKUP")
            tableMapping.ColumnMappings.Add("DTFINAL", "DTFINAL")
            tableMapping.ColumnMappings.Add("DTLASTEDIT", "DTLASTEDIT")
            tableMapping.ColumnMappings.Add("CUKEY", "CUKEY")
            tableMapping.ColumnMappings.Add("CTSUFFIX", "CTSUFFIX")
            tableMapping.ColumnMappings.Add("CEODID", "CEODID")
            tableMapping.ColumnMappings.Add("LRECITEM", "LRECITEM")
            tableMapping.ColumnMappings.Add("NTAXSHIFT", "NTAXSHIFT")
            tableMapping.ColumnMappings.Add("LREFUNDED", "LREFUNDED")
            tableMapping.ColumnMappings.Add("LOYCODE", "LOYCODE")
            tableMapping.ColumnMappings.Add("LSTKUPDTD", "LSTKUPDTD")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Touch_Allsales] ([TillIdx], [TYPE], [BRANCH], [TERMINAL], [TRANSNO]"& _ 
                ", [OPERATOR], [DATE], [TIME], [PLU], [DESC], [QTY], [UNITQTY], [COST], [VATCODE]"& _ 
                ", [VATAMOUNT], [UNITPRICE], [TOTALPRICE], [REFDREASON], [DISCAMOUNT], [DISCREASO"& _ 
                "N], [MIXAMOUNT], [MIXMATCH], [SHIFTDISC], [SHIFTTABLE], [FREETEXT1], [FREETEXT2]"& _ 
                ", [FREETEXT3], [CHANGE], [TENDER1], [TENDER2], [TENDER3], [TENDER4], [TENDER5], "& _ 
                "[TENDER6], [TENDER7], [TENDER8], [TENDER9], [TENDER10], [TENDER11], [TENDER12], "& _ 
                "[ACCCODE], [ACCREF], [CUSTCODE], [CADDRESSID], [LOYPOINTS], [CHARGE], [SHEET], ["& _ 
                "CONDIMENT1], [CONDIMENT2], [CONDIMENT3], [REMOTEPRN], [PRINTED], [FIRST], [REPOR"& _ 
                "TDATE], [COVERS], [SERIALNUM], [Q1], [Q2], [Q3], [QTYDES], [PRICECHG], [CD_NO], "& _ 
                "[EXPORT1], [EXPORT2], [RATE_START], [LEXPORT], [NSTDPRICE], [ISTATUS], [NNSREASO"& _ 
                "N], [LUNCEXPORT], [DDYSLDATE], [NCASHBACK], [NROUNDING], [LPRINTED], [NVOREASON]"& _ 
                ", [CUOV], [CTRANSREF], [LSHIFT], [NLINENO], [IPRICELVL], [LCOMPLETED], [NMMQTY],"& _ 
                " [LFLAG], [CMMATCHID], [NDEPOSIT], [LRECIPE], [NSEAT], [NCOURSE], [CCERTNO], [LR"& _ 
                "ECHEAD], [CGENERIC], [NPLUSPER], [CUNIQUEID], [NORDERLINE], [NWIDTH], [NLENGTH],"& _ 
                " [CTAXCODES], [CDEPOREF], [NREDMPTS], [LMARKUP], [DTFINAL], [DTLASTEDIT], [CUKEY"& _ 
                "], [CTSUFFIX], [CEODID], [LRECITEM], [NTAXSHIFT], [LREFUNDED], [LOYCODE], [LSTKU"& _ 
                "PDTD]) VALUES (@TillIdx, @TYPE, @BRANCH, @TERMINAL, @TRANSNO, @OPERATOR, @DATE, "& _ 
                "@TIME, @PLU, @DESC, @QTY, @UNITQTY, @COST, @VATCODE, @VATAMOUNT, @UNITPRICE, @TO"& _ 
                "TALPRICE, @REFDREASON, @DISCAMOUNT, @DISCREASON, @MIXAMOUNT, @MIXMATCH, @SHIFTDI"& _ 
                "SC, @SHIFTTABLE, @FREETEXT1, @FREETEXT2, @FREETEXT3, @CHANGE, @TENDER1, @TENDER2"& _ 
                ", @TENDER3, @TENDER4, @TENDER5, @TENDER6, @TENDER7, @TENDER8, @TENDER9, @TENDER1"& _ 
                "0, @TENDER11, @TENDER12, @ACCCODE, @ACCREF, @CUSTCODE, @CADDRESSID, @LOYPOINTS, "& _ 
                "@CHARGE, @SHEET, @CONDIMENT1, @CONDIMENT2, @CONDIMENT3, @REMOTEPRN, @PRINTED, @F"& _ 
                "IRST, @REPORTDATE, @COVERS, @SERIALNUM, @Q1, @Q2, @Q3, @QTYDES, @PRICECHG, @CD_N"& _ 
                "O, @EXPORT1, @EXPORT2, @RATE_START, @LEXPORT, @NSTDPRICE, @ISTATUS, @NNSREASON, "& _ 
                "@LUNCEXPORT, @DDYSLDATE, @NCASHBACK, @NROUNDING, @LPRINTED, @NVOREASON, @CUOV, @"& _ 
                "CTRANSREF, @LSHIFT, @NLINENO, @IPRICELVL, @LCOMPLETED, @NMMQTY, @LFLAG, @CMMATCH"& _ 
                "ID, @NDEPOSIT, @LRECIPE, @NSEAT, @NCOURSE, @CCERTNO, @LRECHEAD, @CGENERIC, @NPLU"& _ 
                "SPER, @CUNIQUEID, @NORDERLINE, @NWIDTH, @NLENGTH, @CTAXCODES, @CDEPOREF, @NREDMP"& _ 
                "TS, @LMARKUP, @DTFINAL, @DTLASTEDIT, @CUKEY, @CTSUFFIX, @CEODID, @LRECITEM, @NTA"& _ 
                "XSHIFT, @LREFUNDED, @LOYCODE, @LSTKUPDTD)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TillIdx", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TillIdx", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TYPE", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TYPE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@BRANCH", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "BRANCH", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TERMINAL", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TERMINAL", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TRANSNO", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TRANSNO", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OPERATOR", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OPERATOR", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DATE", Global.System.Data.SqlDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DATE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TIME", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TIME", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PLU", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PLU", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DESC", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DESC", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@QTY", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 4, "QTY", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UNITQTY", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 4, "UNITQTY", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@COST", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 12, 4, "COST", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@VATCODE", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "VATCODE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@VATAMOUNT", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 12, 2, "VATAMOUNT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UNITPRICE", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 12, 2, "UNITPRICE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TOTALPRICE", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 12, 2, "TOTALPRICE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@REFDREASON", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "REFDREASON", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DISCAMOUNT", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "DISCAMOUNT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DISCREASON", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DISCREASON", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MIXAMOUNT", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "MIXAMOUNT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MIXMATCH", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MIXMATCH", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFTDISC", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "SHIFTDISC", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFTTABLE", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTTABLE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FREETEXT1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FREETEXT1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FREETEXT2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FREETEXT2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FREETEXT3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FREETEXT3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CHANGE", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "CHANGE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER1", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER3", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER4", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER5", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER6", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER7", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER8", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER9", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER10", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER11", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TENDER12", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "TENDER12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ACCCODE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ACCCODE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ACCREF", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ACCREF", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CUSTCODE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CUSTCODE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CADDRESSID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CADDRESSID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LOYPOINTS", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 10, 0, "LOYPOINTS", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CHARGE", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CHARGE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHEET", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHEET", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CONDIMENT1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CONDIMENT1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CONDIMENT2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CONDIMENT2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CONDIMENT3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CONDIMENT3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@REMOTEPRN", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "REMOTEPRN", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PRINTED", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PRINTED", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FIRST", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRST", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@REPORTDATE", Global.System.Data.SqlDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "REPORTDATE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@COVERS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "COVERS", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SERIALNUM", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SERIALNUM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Q1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Q1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Q2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Q2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Q3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Q3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@QTYDES", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "QTYDES", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PRICECHG", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PRICECHG", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CD_NO", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CD_NO", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EXPORT1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EXPORT1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EXPORT2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EXPORT2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RATE_START", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "RATE_START", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LEXPORT", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LEXPORT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NSTDPRICE", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 10, 2, "NSTDPRICE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISTATUS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISTATUS", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NNSREASON", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NNSREASON", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LUNCEXPORT", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LUNCEXPORT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DDYSLDATE", Global.System.Data.SqlDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DDYSLDATE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NCASHBACK", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 10, 2, "NCASHBACK", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NROUNDING", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 6, 2, "NROUNDING", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LPRINTED", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LPRINTED", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NVOREASON", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NVOREASON", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CUOV", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CUOV", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CTRANSREF", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CTRANSREF", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LSHIFT", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LSHIFT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NLINENO", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NLINENO", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IPRICELVL", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IPRICELVL", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LCOMPLETED", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LCOMPLETED", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NMMQTY", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NMMQTY", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LFLAG", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LFLAG", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CMMATCHID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CMMATCHID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NDEPOSIT", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "NDEPOSIT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LRECIPE", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LRECIPE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NSEAT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NSEAT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NCOURSE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NCOURSE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CCERTNO", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CCERTNO", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LRECHEAD", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LRECHEAD", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CGENERIC", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CGENERIC", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NPLUSPER", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NPLUSPER", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CUNIQUEID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CUNIQUEID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NORDERLINE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NORDERLINE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NWIDTH", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 7, 2, "NWIDTH", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NLENGTH", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 7, 2, "NLENGTH", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CTAXCODES", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CTAXCODES", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CDEPOREF", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CDEPOREF", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NREDMPTS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NREDMPTS", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LMARKUP", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LMARKUP", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DTFINAL", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DTFINAL", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DTLASTEDIT", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DTLASTEDIT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CUKEY", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CUKEY", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CTSUFFIX", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CTSUFFIX", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CEODID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CEODID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LRECITEM", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LRECITEM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NTAXSHIFT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NTAXSHIFT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LREFUNDED", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LREFUNDED", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LOYCODE", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LOYCODE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LSTKUPDTD", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LSTKUPDTD", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.MinoLin.My.MySettings.Default.InnoCentralConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        Touch_Allsales.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Touch_Allsales"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet2.Touch_AllsalesDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet2.Touch_AllsalesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet2.Touch_AllsalesDataTable = New DataSet2.Touch_AllsalesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet2.Touch_AllsalesDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet2) As Integer
            Return Me.Adapter.Update(dataSet, "Touch_Allsales")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal TillIdx As Global.System.Guid,  _
                    ByVal TYPE As String,  _
                    ByVal BRANCH As Global.System.Nullable(Of Short),  _
                    ByVal TERMINAL As Global.System.Nullable(Of Short),  _
                    ByVal TRANSNO As Global.System.Nullable(Of Long),  _
                    ByVal _OPERATOR As String,  _
                    ByVal _DATE As Global.System.Nullable(Of Date),  _
                    ByVal TIME As String,  _
                    ByVal PLU As String,  _
                    ByVal DESC As String,  _
                    ByVal QTY As Global.System.Nullable(Of Decimal),  _
                    ByVal UNITQTY As Global.System.Nullable(Of Decimal),  _
                    ByVal COST As Global.System.Nullable(Of Decimal),  _
                    ByVal VATCODE As Global.System.Nullable(Of Short),  _
                    ByVal VATAMOUNT As Global.System.Nullable(Of Decimal),  _
                    ByVal UNITPRICE As Global.System.Nullable(Of Decimal),  _
                    ByVal TOTALPRICE As Global.System.Nullable(Of Decimal),  _
                    ByVal REFDREASON As Global.System.Nullable(Of Short),  _
                    ByVal DISCAMOUNT As Global.System.Nullable(Of Decimal),  _
                    ByVal DISCREASON As Global.System.Nullable(Of Short),  _
                    ByVal MIXAMOUNT As Global.System.Nullable(Of Decimal),  _
                    ByVal MIXMATCH As Global.System.Nullable(Of Short),  _
                    ByVal SHIFTDISC As Global.System.Nullable(Of Decimal),  _
                    ByVal SHIFTTABLE As Global.System.Nullable(Of Short),  _
                    ByVal FREETEXT1 As String,  _
                    ByVal FREETEXT2 As String,  _
                    ByVal FREETEXT3 As String,  _
                    ByVal CHANGE As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER1 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER2 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER3 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER4 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER5 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER6 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER7 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER8 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER9 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER10 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER11 As Global.System.Nullable(Of Decimal),  _
                    ByVal TENDER12 As Global.System.Nullable(Of Decimal),  _
                    ByVal ACCCODE As String,  _
                    ByVal ACCREF As String,  _
                    ByVal CUSTCODE As String,  _
                    ByVal CADDRESSID As String,  _
                    ByVal LOYPOINTS As Global.System.Nullable(Of Decimal),  _
                    ByVal CHARGE As Global.System.Nullable(Of Short),  _
                    ByVal SHEET As Global.System.Nullable(Of Long),  _
                    ByVal CONDIMENT1 As String,  _
                    ByVal CONDIMENT2 As String,  _
                    ByVal CONDIMENT3 As String,  _
                    ByVal REMOTEPRN As Global.System.Nullable(Of Short),  _
                    ByVal PRINTED As Global.System.Nullable(Of Boolean),  _
                    ByVal FIRST As Global.System.Nullable(Of Boolean),  _
                    ByVal REPORTDATE As Global.System.Nullable(Of Date),  _
                    ByVal COVERS As Global.System.Nullable(Of Integer),  _
                    ByVal SERIALNUM As String,  _
                    ByVal Q1 As Global.System.Nullable(Of Integer),  _
                    ByVal Q2 As Global.System.Nullable(Of Integer),  _
                    ByVal Q3 As Global.System.Nullable(Of Integer),  _
                    ByVal QTYDES As String,  _
                    ByVal PRICECHG As Global.System.Nullable(Of Integer),  _
                    ByVal CD_NO As Global.System.Nullable(Of Short),  _
                    ByVal EXPORT1 As Global.System.Nullable(Of Date),  _
                    ByVal EXPORT2 As Global.System.Nullable(Of Date),  _
                    ByVal RATE_START As Global.System.Nullable(Of Date),  _
                    ByVal LEXPORT As Global.System.Nullable(Of Boolean),  _
                    ByVal NSTDPRICE As Global.System.Nullable(Of Decimal),  _
                    ByVal ISTATUS As Global.System.Nullable(Of Integer),  _
                    ByVal NNSREASON As Global.System.Nullable(Of Short),  _
                    ByVal LUNCEXPORT As Global.System.Nullable(Of Boolean),  _
                    ByVal DDYSLDATE As Global.System.Nullable(Of Date),  _
                    ByVal NCASHBACK As Global.System.Nullable(Of Decimal),  _
                    ByVal NROUNDING As Global.System.Nullable(Of Decimal),  _
                    ByVal LPRINTED As Global.System.Nullable(Of Boolean),  _
                    ByVal NVOREASON As Global.System.Nullable(Of Integer),  _
                    ByVal CUOV As String,  _
                    ByVal CTRANSREF As String,  _
                    ByVal LSHIFT As Global.System.Nullable(Of Boolean),  _
                    ByVal NLINENO As Global.System.Nullable(Of Integer),  _
                    ByVal IPRICELVL As Global.System.Nullable(Of Integer),  _
                    ByVal LCOMPLETED As Global.System.Nullable(Of Boolean),  _
                    ByVal NMMQTY As Global.System.Nullable(Of Integer),  _
                    ByVal LFLAG As Global.System.Nullable(Of Boolean),  _
                    ByVal CMMATCHID As String,  _
                    ByVal NDEPOSIT As Global.System.Nullable(Of Decimal),  _
                    ByVal LRECIPE As Global.System.Nullable(Of Boolean),  _
                    ByVal NSEAT As Global.System.Nullable(Of Integer),  _
                    ByVal NCOURSE As Global.System.Nullable(Of Integer),  _
                    ByVal CCERTNO As String,  _
                    ByVal LRECHEAD As Global.System.Nullable(Of Boolean),  _
                    ByVal CGENERIC As String,  _
                    ByVal NPLUSPER As Global.System.Nullable(Of Integer),  _
                    ByVal CUNIQUEID As String,  _
                    ByVal NORDERLINE As Global.System.Nullable(Of Integer),  _
                    ByVal NWIDTH As Global.System.Nullable(Of Decimal),  _
                    ByVal NLENGTH As Global.System.Nullable(Of Decimal),  _
                    ByVal CTAXCODES As String,  _
                    ByVal CDEPOREF As String,  _
                    ByVal NREDMPTS As Global.System.Nullable(Of Integer),  _
                    ByVal LMARKUP As Global.System.Nullable(Of Boolean),  _
                    ByVal DTFINAL As Global.System.Nullable(Of Date),  _
                    ByVal DTLASTEDIT As Global.System.Nullable(Of Date),  _
                    ByVal CUKEY As String,  _
                    ByVal CTSUFFIX As String,  _
                    ByVal CEODID As String,  _
                    ByVal LRECITEM As Global.System.Nullable(Of Boolean),  _
                    ByVal NTAXSHIFT As Global.System.Nullable(Of Integer),  _
                    ByVal LREFUNDED As Global.System.Nullable(Of Boolean),  _
                    ByVal LOYCODE As String,  _
                    ByVal LSTKUPDTD As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(TillIdx,System.Guid)
            If (TYPE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(TYPE,String)
            End If
            If (BRANCH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(BRANCH.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (TERMINAL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(TERMINAL.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (TRANSNO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(TRANSNO.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (_OPERATOR Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(_OPERATOR,String)
            End If
            If (_DATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(_DATE.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (TIME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(TIME,String)
            End If
            If (PLU Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(PLU,String)
            End If
            If (DESC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(DESC,String)
            End If
            If (QTY.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(QTY.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (UNITQTY.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(UNITQTY.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (COST.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(COST.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (VATCODE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(VATCODE.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (VATAMOUNT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(VATAMOUNT.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (UNITPRICE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(UNITPRICE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (TOTALPRICE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(TOTALPRICE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (REFDREASON.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(REFDREASON.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (DISCAMOUNT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(DISCAMOUNT.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (DISCREASON.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(DISCREASON.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (MIXAMOUNT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(MIXAMOUNT.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (MIXMATCH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(MIXMATCH.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (SHIFTDISC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(SHIFTDISC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (SHIFTTABLE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(SHIFTTABLE.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (FREETEXT1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(FREETEXT1,String)
            End If
            If (FREETEXT2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(FREETEXT2,String)
            End If
            If (FREETEXT3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(FREETEXT3,String)
            End If
            If (CHANGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(CHANGE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (TENDER1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(TENDER1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (TENDER2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(TENDER2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (TENDER3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(TENDER3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (TENDER4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(TENDER4.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (TENDER5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(TENDER5.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (TENDER6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(TENDER6.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (TENDER7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(TENDER7.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (TENDER8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(TENDER8.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (TENDER9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(TENDER9.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (TENDER10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(TENDER10.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (TENDER11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(TENDER11.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (TENDER12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(TENDER12.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (ACCCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(ACCCODE,String)
            End If
            If (ACCREF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ACCREF,String)
            End If
            If (CUSTCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(CUSTCODE,String)
            End If
            If (CADDRESSID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(CADDRESSID,String)
            End If
            If (LOYPOINTS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(LOYPOINTS.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (CHARGE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(CHARGE.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (SHEET.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(SHEET.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (CONDIMENT1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(CONDIMENT1,String)
            End If
            If (CONDIMENT2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(CONDIMENT2,String)
            End If
            If (CONDIMENT3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(CONDIMENT3,String)
            End If
            If (REMOTEPRN.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(REMOTEPRN.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (PRINTED.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(PRINTED.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (FIRST.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(FIRST.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (REPORTDATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(REPORTDATE.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (COVERS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(COVERS.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (SERIALNUM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(SERIALNUM,String)
            End If
            If (Q1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Q1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Q2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Q2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Q3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(Q3.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (QTYDES Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(QTYDES,String)
            End If
            If (PRICECHG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(PRICECHG.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (CD_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(CD_NO.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (EXPORT1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(EXPORT1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (EXPORT2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(EXPORT2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (RATE_START.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(RATE_START.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (LEXPORT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(LEXPORT.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (NSTDPRICE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(NSTDPRICE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (ISTATUS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(ISTATUS.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (NNSREASON.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(NNSREASON.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (LUNCEXPORT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(LUNCEXPORT.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (DDYSLDATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(DDYSLDATE.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (NCASHBACK.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(NCASHBACK.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (NROUNDING.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(NROUNDING.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (LPRINTED.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(LPRINTED.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (NVOREASON.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(NVOREASON.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (CUOV Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(CUOV,String)
            End If
            If (CTRANSREF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(CTRANSREF,String)
            End If
            If (LSHIFT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(LSHIFT.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (NLINENO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(NLINENO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (IPRICELVL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(IPRICELVL.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (LCOMPLETED.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(LCOMPLETED.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (NMMQTY.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(NMMQTY.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (LFLAG.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(LFLAG.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (CMMATCHID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(CMMATCHID,String)
            End If
            If (NDEPOSIT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(NDEPOSIT.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (LRECIPE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(LRECIPE.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (NSEAT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(NSEAT.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (NCOURSE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(NCOURSE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (CCERTNO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(CCERTNO,String)
            End If
            If (LRECHEAD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(LRECHEAD.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (CGENERIC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(CGENERIC,String)
            End If
            If (NPLUSPER.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(NPLUSPER.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (CUNIQUEID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(CUNIQUEID,String)
            End If
            If (NORDERLINE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(NORDERLINE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (NWIDTH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(NWIDTH.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (NLENGTH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(NLENGTH.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (CTAXCODES Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(CTAXCODES,String)
            End If
            If (CDEPOREF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(CDEPOREF,String)
            End If
            If (NREDMPTS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(NREDMPTS.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (LMARKUP.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(LMARKUP.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (DTFINAL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(DTFINAL.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (DTLASTEDIT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(DTLASTEDIT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (CUKEY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(CUKEY,String)
            End If
            If (CTSUFFIX Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(CTSUFFIX,String)
            End If
            If (CEODID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(CEODID,String)
            End If
            If (LRECITEM.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(LRECITEM.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (NTAXSHIFT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(NTAXSHIFT.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (LREFUNDED.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(LREFUNDED.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (LOYCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(LOYCODE,String)
            End If
            If (LSTKUPDTD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(LSTKUPDTD.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
