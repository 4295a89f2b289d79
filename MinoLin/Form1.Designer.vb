<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSql = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFoxpro = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuLinkages = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuRecover = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSales = New System.Windows.Forms.Timer(Me.components)
        Me.TimerStock = New System.Windows.Forms.Timer(Me.components)
        Me.TimerHeartbeat = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Beltarix Pos Integration"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuGeneral, Me.menuSql, Me.menuFoxpro, Me.menuLinkages, Me.menuEmail, Me.menuRecover, Me.ToolStripSeparator1, Me.menuExit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'menuGeneral
        '
        Me.menuGeneral.Name = "menuGeneral"
        Me.menuGeneral.Text = "General Settings"
        '
        'menuSql
        '
        Me.menuSql.Name = "menuSql"
        Me.menuSql.Text = "SQL Connection Settings"
        '
        'menuFoxpro
        '
        Me.menuFoxpro.Name = "menuFoxpro"
        Me.menuFoxpro.Text = "Touch POS Settings"
        '
        'menuLinkages
        '
        Me.menuLinkages.Name = "menuLinkages"
        Me.menuLinkages.Text = "POS Linkages"
        '
        'menuEmail
        '
        Me.menuEmail.Name = "menuEmail"
        Me.menuEmail.Text = "Email Configuration"
        '
        'menuRecover
        '
        Me.menuRecover.Name = "menuRecover"
        Me.menuRecover.Text = "Recover Failed Sales Files"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'menuExit
        '
        Me.menuExit.Name = "menuExit"
        Me.menuExit.Text = "Exit"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(10, 10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0.0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSql As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFoxpro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuLinkages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuRecover As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerUpdate As System.Windows.Forms.Timer
    Friend WithEvents TimerSales As System.Windows.Forms.Timer
    Friend WithEvents TimerStock As System.Windows.Forms.Timer
    Friend WithEvents TimerHeartbeat As System.Windows.Forms.Timer

End Class
