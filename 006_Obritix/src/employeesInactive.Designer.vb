<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class employeesInactive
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1Number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New DataCache.Data()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridView1Number, Me.DataGridView1Name})
        Me.DataGridView1.DataMember = "employee_master"
        Me.DataGridView1.DataSource = Me.Data
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(360, 337)
        Me.DataGridView1.TabIndex = 0
        '
        'DataGridView1Number
        '
        Me.DataGridView1Number.DataPropertyName = "em_export"
        Me.DataGridView1Number.HeaderText = "Number"
        Me.DataGridView1Number.Name = "DataGridView1Number"
        Me.DataGridView1Number.ReadOnly = True
        Me.DataGridView1Number.Width = 70
        '
        'DataGridView1Name
        '
        Me.DataGridView1Name.DataPropertyName = "em_name"
        Me.DataGridView1Name.HeaderText = "Name"
        Me.DataGridView1Name.Name = "DataGridView1Name"
        Me.DataGridView1Name.ReadOnly = True
        Me.DataGridView1Name.Width = 250
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'employeesInactive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 361)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "employeesInactive"
        Me.Text = "Inactive Employees"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As DataCache.Data
End Class
