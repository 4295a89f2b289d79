' Init_Touch points the module at two Visual FoxPro data folders through OLE DB, one for the main
' Touch tables and one for the Livefeed sales folder. It then builds three identical counting
' queries that check whether a named field is recorded for a given table in the data-file
' header/detail tables. Finally it hands off to the per-area Init_* routines. The module-level
' fields are shared state for the rest of the Touch module: version numbers, pack counters,
' prepared commands, connection strings, a DataSet and a lockdown timer. Init_Touch must run
' before m_conn, m_connSales or the three version commands are used, because it is what creates
' them.
Partial Module Touch

    ''' <summary>
    ''' These three version numbers start at 0 and are not assigned by Init_Touch.
    ''' </summary>
    Public nTouchPluVersion As Integer = 0
    Public nTouchTenderVersion As Integer = 0
    Public nTouchOperatorVersion As Integer = 0

    Dim adodbConn As ADODB.Connection

    ''' <summary>
    ''' Every pack counter starts at -1, and nothing in Init_Touch changes them.
    ''' </summary>
    Dim packvatcodes As Integer = -1
    Dim packsupplier As Integer = -1
    Dim packdepart As Integer = -1
    Dim packgroups As Integer = -1
    Dim packstock As Integer = -1
    Dim packcondi As Integer = -1
    Dim packquestions As Integer = -1
    Dim packunitofsale As Integer = -1
    Dim packpriceshift As Integer = -1
    Dim packbutton As Integer = -1
    Dim packdepartmentbuttons As Integer = -1
    Dim packchargesheetbuttons As Integer = -1
    Dim packscreen_titles As Integer = -1
    Dim packopenprice As Integer = -1
    Dim packoperator As Integer = -1
    Dim packmixmatch As Integer = -1

    'Supplier Commands

    'Group Commands

    'Plu Commands
    Dim cmdPLUInsert As OleDb.OleDbCommand
    Dim cmdPLUUpdate As OleDb.OleDbCommand
    Dim cmdPLUUpdateID As OleDb.OleDbCommand

    '2.11.39 - new for old SM_Touch
    Dim cmdPLUInsertOld As OleDb.OleDbCommand
    Dim cmdPLUUpdateOld As OleDb.OleDbCommand
    Dim cmdPLUUpdateIDOld As OleDb.OleDbCommand

    Dim cmdPLUInsertV9 As OleDb.OleDbCommand
    Dim cmdPLUUpdateV9 As OleDb.OleDbCommand
    Dim cmdPLUUpdateIDV9 As OleDb.OleDbCommand

    'PRice Level Commands
    Dim cmdPriceLevelInsert As OleDb.OleDbCommand
    Dim cmdPriceLevelPurge As OleDb.OleDbCommand

    'Department Commands

    'Condiment Commasnd 

    'Question Commasnd 

    'Unit Of Sale Commands

    'Price Shift Commands

    'Button Commands

    'Department Button Commands

    'Sreen Titles Commands

    'Charge Commands

    'Open Price Commands

    'Operator Commands

    'Mix & Match Commands

    'Customer Group Commands

    'Customer Address Commands

    'Customer Populated Commands

    'Customer Card Commands

    'Customer Commands
    Dim cmdCustomerInsert As OleDb.OleDbCommand
    Dim cmdCustomerUpdate As OleDb.OleDbCommand
    Dim cmdCustomerUpdateID As OleDb.OleDbCommand

    'Customer Search Commands

    'Customer Search Full Commands

    'Location Commands

    'Level Commands

    'Hotcode Commands

    'Reason Commands

    'Currency Commands

    'Commission Commands

    'Loyalty Commands

    'Tender Commands

    'Postsale Commands

    'Chargesheet Commands
    Dim cmdChargesheetDelete As OleDb.OleDbCommand

    'Wavesoft Charge Sheet Buttons Commands

    'Enquiry Display

    'Stock Commands

    'Touch Menu Commands

    Dim m_ConnectionString As String
    Dim m_ConnectionStringSales As String
    Dim m_ds As New DataSet

    ''' <summary>
    ''' Declared WithEvents so that module handlers can attach to its Tick event with a Handles
    ''' clause; it is created here but not started.
    ''' </summary>
    Dim WithEvents LockdownTimer As New System.Windows.Forms.Timer
    Dim nLockdown As Integer = 0

    Dim m_strBeltarixTillCode As String

    ' DEfine the list

    Sub Init_Touch()

        ' Data Source names a folder, so the provider reads the tables held in that folder.
        ' Constructing the connection below does not open it.
        m_ConnectionString = "provider=vfpoledb.1;Data Source=""C:\Touch\Data"";Password=""""; Collating Sequence=MACHINE;NULL=NO;"
        m_conn = New OleDb.OleDbConnection(m_ConnectionString)


        '2.11.69 Set up another connection to Livefeed folder, for sales updates
        m_ConnectionStringSales = "provider=vfpoledb.1;Data Source=""C:\Touch\Beltarix\Livefeed"";Password=""""; Collating Sequence=MACHINE"
        m_connSales = New OleDb.OleDbConnection(m_ConnectionStringSales)


        ' The OleDb provider binds ? placeholders by position, not by name. The parameters must
        ' therefore be added in the same order as the placeholders: table name first, then field
        ' name.
        cmdPluVersion = New OleDb.OleDbCommand("SELECT COUNT(*) FROM `TouchDataFileDetails` " &
                            "INNER JOIN `TouchDataFileHeaders` ON TouchDataFileHeaders.`CUNIQUEID` = TouchDataFileDetails.`CTABLEID` " &
                            "WHERE TouchDataFileHeaders.CTABLENAME=? AND TouchDataFileDetails.`CFIELDNAME`=?", m_conn)

        ' A size of 0 leaves the length to the assigned value. Only the table name is fixed here;
        ' CFIELDNAME must be set before each execution. For example, with CFIELDNAME set to a
        ' field that STOCK has no detail row for, the join matches nothing and the count is 0.
        cmdPluVersion.Parameters.Add("CTABLENAME", OleDb.OleDbType.Char, 0)
        cmdPluVersion.Parameters.Add("CFIELDNAME", OleDb.OleDbType.Char, 0)
        cmdPluVersion.Parameters.Item("CTABLENAME").Value = "STOCK"

        ' This is the same SQL as cmdPluVersion, but it is kept as its own command so that its
        ' fixed table value, TENDERS, never has to be reset between uses.
        cmdTenderVersion = New OleDb.OleDbCommand("SELECT COUNT(*) FROM `TouchDataFileDetails` " &
                                    "INNER JOIN `TouchDataFileHeaders` ON TouchDataFileHeaders.`CUNIQUEID` = TouchDataFileDetails.`CTABLEID` " &
                                    "WHERE TouchDataFileHeaders.CTABLENAME=? AND TouchDataFileDetails.`CFIELDNAME`=?", m_conn)

        cmdTenderVersion.Parameters.Add("CTABLENAME", OleDb.OleDbType.Char, 0)
        cmdTenderVersion.Parameters.Add("CFIELDNAME", OleDb.OleDbType.Char, 0)
        cmdTenderVersion.Parameters.Item("CTABLENAME").Value = "TENDERS"

        ' This is the third copy of the query, with its table parameter fixed to OPERATOR.
        cmdOperatorVersion = New OleDb.OleDbCommand("SELECT COUNT(*) FROM `TouchDataFileDetails` " &
                                "INNER JOIN `TouchDataFileHeaders` ON TouchDataFileHeaders.`CUNIQUEID` = TouchDataFileDetails.`CTABLEID` " &
                                "WHERE TouchDataFileHeaders.CTABLENAME=? AND TouchDataFileDetails.`CFIELDNAME`=?", m_conn)

        cmdOperatorVersion.Parameters.Add("CTABLENAME", OleDb.OleDbType.Char, 0)
        cmdOperatorVersion.Parameters.Add("CFIELDNAME", OleDb.OleDbType.Char, 0)
        cmdOperatorVersion.Parameters.Item("CTABLENAME").Value = "OPERATOR"


        ' These routines run only after both connections and the version commands exist, so
        ' anything they build on m_conn or m_connSales refers to an already created connection
        ' object.
        Init_Tax_commands()
        Init_Supplier_commands()
        Init_Department_commands()
        Init_Group_commands()
        Init_PLU_Commands()
        Init_PLU_Commands_Old()
        Init_PLU_Commands_V9()
        Init_Condiment_commands()
        Init_Question_commands()
        Init_Unit_commands()
        Init_Shift_commands()
        Init_Button_commands()
        Init_Charge_Commands()
        Init_DeptButton_Commands()
        Init_Title_Commands()
        Init_OpenPrice_Commands()
        Init_Operator_Commands()
        Init_MixMatch_Commands()
        Init_CustomerAddress_Commands()
        Init_CustomerCard_Commands()
        Init_CustomerGroup_Commands()
        Init_CustomerPopulated_Commands()
        Init_Customer_Commands()
        Init_Location_Commands()
        Init_Level_Commands()
        Init_Hotcode_Commands()
        Init_Reason_Commands()
        Init_Currency_Commands()
        Init_Commission_Commands()
        Init_Loyalty_Commands()
        Init_Postsale_Commands()
        Init_ChargeSheet_commands()
        Init_EnquiryDisplay_Commands()
        Init_Menu_Commands()

    End Sub

End Module
