<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfigGeneral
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConfigGeneral))
        Me.Label1 = New System.Windows.Forms.Label
        Me.butOk = New System.Windows.Forms.Button
        Me.butCancel = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.editUpdateFrequency = New System.Windows.Forms.NumericUpDown
        Me.editTimeout = New System.Windows.Forms.NumericUpDown
        Me.editSalesFrequency = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.editDays = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkMessages = New System.Windows.Forms.CheckBox
        Me.chkAlternate = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.editStockFrequency = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.chkEmailService = New System.Windows.Forms.CheckBox
        Me.editEmail = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkExclusive = New System.Windows.Forms.CheckBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        CType(Me.editUpdateFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.editTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.editSalesFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.editDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.editStockFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Update Frequency (seconds)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'butOk
        '
        Me.butOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOk.Location = New System.Drawing.Point(25, 304)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(94, 49)
        Me.butOk.TabIndex = 22
        Me.butOk.Text = "SAVE CHANGES"
        Me.butOk.UseVisualStyleBackColor = False
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancel.Location = New System.Drawing.Point(206, 304)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(95, 49)
        Me.butCancel.TabIndex = 23
        Me.butCancel.Text = "CANCEL"
        Me.butCancel.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(31, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Heartbeat Timer"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'editUpdateFrequency
        '
        Me.editUpdateFrequency.Location = New System.Drawing.Point(158, 7)
        Me.editUpdateFrequency.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.editUpdateFrequency.Minimum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.editUpdateFrequency.Name = "editUpdateFrequency"
        Me.editUpdateFrequency.Size = New System.Drawing.Size(52, 20)
        Me.editUpdateFrequency.TabIndex = 1
        Me.editUpdateFrequency.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'editTimeout
        '
        Me.editTimeout.Location = New System.Drawing.Point(158, 59)
        Me.editTimeout.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.editTimeout.Minimum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.editTimeout.Name = "editTimeout"
        Me.editTimeout.Size = New System.Drawing.Size(52, 20)
        Me.editTimeout.TabIndex = 7
        Me.editTimeout.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'editSalesFrequency
        '
        Me.editSalesFrequency.Location = New System.Drawing.Point(158, 33)
        Me.editSalesFrequency.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.editSalesFrequency.Minimum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.editSalesFrequency.Name = "editSalesFrequency"
        Me.editSalesFrequency.Size = New System.Drawing.Size(52, 20)
        Me.editSalesFrequency.TabIndex = 4
        Me.editSalesFrequency.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Sales Frequency"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'editDays
        '
        Me.editDays.Location = New System.Drawing.Point(158, 110)
        Me.editDays.Minimum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.editDays.Name = "editDays"
        Me.editDays.Size = New System.Drawing.Size(52, 20)
        Me.editDays.TabIndex = 13
        Me.editDays.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(31, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Purge Logs older than"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(212, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "days"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(212, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "seconds"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(212, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "seconds"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(212, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "seconds"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkMessages
        '
        Me.chkMessages.AutoSize = True
        Me.chkMessages.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMessages.Location = New System.Drawing.Point(31, 138)
        Me.chkMessages.Name = "chkMessages"
        Me.chkMessages.Size = New System.Drawing.Size(139, 17)
        Me.chkMessages.TabIndex = 15
        Me.chkMessages.Text = "Configuration Messages"
        Me.chkMessages.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMessages.UseVisualStyleBackColor = True
        '
        'chkAlternate
        '
        Me.chkAlternate.AutoSize = True
        Me.chkAlternate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAlternate.Location = New System.Drawing.Point(47, 161)
        Me.chkAlternate.Name = "chkAlternate"
        Me.chkAlternate.Size = New System.Drawing.Size(123, 17)
        Me.chkAlternate.TabIndex = 16
        Me.chkAlternate.Text = "Alternate Sales Date"
        Me.chkAlternate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAlternate.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(212, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "seconds"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'editStockFrequency
        '
        Me.editStockFrequency.Location = New System.Drawing.Point(158, 84)
        Me.editStockFrequency.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.editStockFrequency.Minimum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.editStockFrequency.Name = "editStockFrequency"
        Me.editStockFrequency.Size = New System.Drawing.Size(52, 20)
        Me.editStockFrequency.TabIndex = 10
        Me.editStockFrequency.Value = New Decimal(New Integer() {900, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(31, 86)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Stock Frequency"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkEmailService
        '
        Me.chkEmailService.AutoSize = True
        Me.chkEmailService.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailService.Location = New System.Drawing.Point(64, 281)
        Me.chkEmailService.Name = "chkEmailService"
        Me.chkEmailService.Size = New System.Drawing.Size(112, 17)
        Me.chkEmailService.TabIndex = 21
        Me.chkEmailService.Text = "Use Email Service"
        Me.chkEmailService.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailService.UseVisualStyleBackColor = True
        '
        'editEmail
        '
        Me.editEmail.Location = New System.Drawing.Point(7, 258)
        Me.editEmail.Name = "editEmail"
        Me.editEmail.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.editEmail.Size = New System.Drawing.Size(320, 20)
        Me.editEmail.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(4, 238)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(334, 17)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Notification Email Addresses (separate each email address with a ';')"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkExclusive
        '
        Me.chkExclusive.AutoSize = True
        Me.chkExclusive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExclusive.Location = New System.Drawing.Point(45, 185)
        Me.chkExclusive.Name = "chkExclusive"
        Me.chkExclusive.Size = New System.Drawing.Size(125, 17)
        Me.chkExclusive.TabIndex = 17
        Me.chkExclusive.Text = "TAX Exclusive Mode"
        Me.chkExclusive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExclusive.UseVisualStyleBackColor = True
        Me.chkExclusive.Visible = False
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCustomer.Location = New System.Drawing.Point(62, 208)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(108, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "Customers Active"
        Me.chkCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'FormConfigGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(333, 380)
        Me.Controls.Add(Me.chkCustomer)
        Me.Controls.Add(Me.chkExclusive)
        Me.Controls.Add(Me.chkEmailService)
        Me.Controls.Add(Me.editEmail)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.editStockFrequency)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.chkAlternate)
        Me.Controls.Add(Me.chkMessages)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.editDays)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.editSalesFrequency)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.editTimeout)
        Me.Controls.Add(Me.editUpdateFrequency)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConfigGeneral"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "General Settings"
        CType(Me.editUpdateFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editSalesFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editStockFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents editUpdateFrequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents editTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents editSalesFrequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents editDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkMessages As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlternate As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents editStockFrequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkEmailService As System.Windows.Forms.CheckBox
    Friend WithEvents editEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkExclusive As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
End Class
