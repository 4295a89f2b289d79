<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfigLinkages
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConfigLinkages))
        Me.butOk = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.BranchDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Till = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TIllIdx = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.BeltarixTillsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New MinoLin.DataSet1()
        Me.TillLinksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BeltarixTillsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TillLinksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butOk
        '
        Me.butOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOk.Location = New System.Drawing.Point(93, 259)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(94, 49)
        Me.butOk.TabIndex = 4
        Me.butOk.Text = "SAVE CHANGES"
        Me.butOk.UseVisualStyleBackColor = False
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.butCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancel.Location = New System.Drawing.Point(274, 259)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(95, 49)
        Me.butCancel.TabIndex = 5
        Me.butCancel.Text = "CANCEL"
        Me.butCancel.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BranchDataGridViewTextBoxColumn, Me.Till, Me.TIllIdx})
        Me.DataGridView1.DataSource = Me.TillLinksBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(462, 253)
        Me.DataGridView1.TabIndex = 6
        '
        'BranchDataGridViewTextBoxColumn
        '
        Me.BranchDataGridViewTextBoxColumn.DataPropertyName = "Branch"
        Me.BranchDataGridViewTextBoxColumn.HeaderText = "Branch"
        Me.BranchDataGridViewTextBoxColumn.Name = "BranchDataGridViewTextBoxColumn"
        Me.BranchDataGridViewTextBoxColumn.Width = 50
        '
        'Till
        '
        Me.Till.DataPropertyName = "Till"
        Me.Till.HeaderText = "Till"
        Me.Till.MaxInputLength = 3
        Me.Till.Name = "Till"
        Me.Till.Width = 50
        '
        'TIllIdx
        '
        Me.TIllIdx.DataPropertyName = "TIllIdx"
        Me.TIllIdx.DataSource = Me.BeltarixTillsBindingSource
        Me.TIllIdx.DisplayMember = "Description"
        Me.TIllIdx.HeaderText = "Touch POS Linkage"
        Me.TIllIdx.Name = "TIllIdx"
        Me.TIllIdx.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TIllIdx.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.TIllIdx.ValueMember = "TIllIdx"
        Me.TIllIdx.Width = 300
        '
        'BeltarixTillsBindingSource
        '
        Me.BeltarixTillsBindingSource.DataMember = "BeltarixTills"
        Me.BeltarixTillsBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TillLinksBindingSource
        '
        Me.TillLinksBindingSource.DataMember = "TillLinks"
        Me.TillLinksBindingSource.DataSource = Me.DataSet1
        '
        'FormConfigLinkages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(462, 312)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConfigLinkages"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "POS Linkages"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BeltarixTillsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TillLinksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataSet1 As MinoLin.DataSet1
    Friend WithEvents BeltarixTillsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TillLinksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BeltarixCodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents BranchDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Till As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TIllIdx As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
