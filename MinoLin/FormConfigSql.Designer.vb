<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfigSql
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConfigSql))
        Me.Label1 = New System.Windows.Forms.Label
        Me.comboServer = New System.Windows.Forms.ComboBox
        Me.chkTrusted = New System.Windows.Forms.CheckBox
        Me.groupAuthentication = New System.Windows.Forms.GroupBox
        Me.editPassword = New System.Windows.Forms.TextBox
        Me.editUser = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.comboDatabase = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.butOk = New System.Windows.Forms.Button
        Me.butCancel = New System.Windows.Forms.Button
        Me.butTest = New System.Windows.Forms.Button
        Me.groupAuthentication.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Database Server Address"
        '
        'comboServer
        '
        Me.comboServer.FormattingEnabled = True
        Me.comboServer.Location = New System.Drawing.Point(15, 25)
        Me.comboServer.Name = "comboServer"
        Me.comboServer.Size = New System.Drawing.Size(306, 21)
        Me.comboServer.TabIndex = 1
        '
        'chkTrusted
        '
        Me.chkTrusted.AutoSize = True
        Me.chkTrusted.Location = New System.Drawing.Point(15, 52)
        Me.chkTrusted.Name = "chkTrusted"
        Me.chkTrusted.Size = New System.Drawing.Size(141, 17)
        Me.chkTrusted.TabIndex = 2
        Me.chkTrusted.Text = "Use Trusted Connection"
        Me.chkTrusted.UseVisualStyleBackColor = True
        '
        'groupAuthentication
        '
        Me.groupAuthentication.Controls.Add(Me.editPassword)
        Me.groupAuthentication.Controls.Add(Me.editUser)
        Me.groupAuthentication.Controls.Add(Me.Label3)
        Me.groupAuthentication.Controls.Add(Me.Label2)
        Me.groupAuthentication.Location = New System.Drawing.Point(12, 71)
        Me.groupAuthentication.Name = "groupAuthentication"
        Me.groupAuthentication.Size = New System.Drawing.Size(309, 71)
        Me.groupAuthentication.TabIndex = 3
        Me.groupAuthentication.TabStop = False
        '
        'editPassword
        '
        Me.editPassword.Location = New System.Drawing.Point(74, 41)
        Me.editPassword.Name = "editPassword"
        Me.editPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.editPassword.Size = New System.Drawing.Size(214, 20)
        Me.editPassword.TabIndex = 3
        '
        'editUser
        '
        Me.editUser.Location = New System.Drawing.Point(74, 16)
        Me.editUser.Name = "editUser"
        Me.editUser.Size = New System.Drawing.Size(214, 20)
        Me.editUser.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Password"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Usename"
        '
        'comboDatabase
        '
        Me.comboDatabase.FormattingEnabled = True
        Me.comboDatabase.Location = New System.Drawing.Point(12, 169)
        Me.comboDatabase.Name = "comboDatabase"
        Me.comboDatabase.Size = New System.Drawing.Size(309, 21)
        Me.comboDatabase.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Database Name"
        '
        'butOk
        '
        Me.butOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOk.Location = New System.Drawing.Point(12, 196)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(94, 49)
        Me.butOk.TabIndex = 6
        Me.butOk.Text = "SAVE CHANGES"
        Me.butOk.UseVisualStyleBackColor = False
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancel.Location = New System.Drawing.Point(112, 196)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(95, 49)
        Me.butCancel.TabIndex = 7
        Me.butCancel.Text = "CANCEL"
        Me.butCancel.UseVisualStyleBackColor = False
        '
        'butTest
        '
        Me.butTest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTest.Location = New System.Drawing.Point(213, 196)
        Me.butTest.Name = "butTest"
        Me.butTest.Size = New System.Drawing.Size(108, 49)
        Me.butTest.TabIndex = 8
        Me.butTest.Text = "TEST CONNECTION"
        Me.butTest.UseVisualStyleBackColor = False
        '
        'FormConfigSql
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(333, 247)
        Me.Controls.Add(Me.butTest)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.comboDatabase)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.groupAuthentication)
        Me.Controls.Add(Me.chkTrusted)
        Me.Controls.Add(Me.comboServer)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConfigSql"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Beltarix Connection Settings"
        Me.groupAuthentication.ResumeLayout(False)
        Me.groupAuthentication.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboServer As System.Windows.Forms.ComboBox
    Friend WithEvents chkTrusted As System.Windows.Forms.CheckBox
    Friend WithEvents groupAuthentication As System.Windows.Forms.GroupBox
    Friend WithEvents editPassword As System.Windows.Forms.TextBox
    Friend WithEvents editUser As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comboDatabase As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butTest As System.Windows.Forms.Button
End Class
