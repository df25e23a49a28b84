<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PunchedIn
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
        Me.ButtonRefresh = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1Employee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1Workcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1Hours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New DataCache.Data()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonRefresh
        '
        Me.ButtonRefresh.Location = New System.Drawing.Point(12, 10)
        Me.ButtonRefresh.Name = "ButtonRefresh"
        Me.ButtonRefresh.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRefresh.TabIndex = 0
        Me.ButtonRefresh.Text = "&Refresh"
        Me.ButtonRefresh.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridView1Employee, Me.DataGridView1Workcode, Me.DataGridView1In, Me.DataGridView1Hours})
        Me.DataGridView1.DataMember = "punched_in"
        Me.DataGridView1.DataSource = Me.Data
        Me.DataGridView1.Location = New System.Drawing.Point(12, 45)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(576, 343)
        Me.DataGridView1.TabIndex = 1
        '
        'DataGridView1Employee
        '
        Me.DataGridView1Employee.DataPropertyName = "pi_name"
        Me.DataGridView1Employee.HeaderText = "Employee"
        Me.DataGridView1Employee.Name = "DataGridView1Employee"
        Me.DataGridView1Employee.ReadOnly = True
        Me.DataGridView1Employee.Width = 180
        '
        'DataGridView1Workcode
        '
        Me.DataGridView1Workcode.DataPropertyName = "pi_workcode"
        Me.DataGridView1Workcode.HeaderText = "Workcode"
        Me.DataGridView1Workcode.Name = "DataGridView1Workcode"
        Me.DataGridView1Workcode.ReadOnly = True
        Me.DataGridView1Workcode.Width = 150
        '
        'DataGridView1In
        '
        Me.DataGridView1In.DataPropertyName = "pi_in"
        Me.DataGridView1In.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "g"}
        Me.DataGridView1In.HeaderText = "In"
        Me.DataGridView1In.Name = "DataGridView1In"
        Me.DataGridView1In.ReadOnly = True
        Me.DataGridView1In.Width = 130
        '
        'DataGridView1Hours
        '
        Me.DataGridView1Hours.DataPropertyName = "pi_hours"
        Me.DataGridView1Hours.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "0.00"}
        Me.DataGridView1Hours.HeaderText = "Hours"
        Me.DataGridView1Hours.Name = "DataGridView1Hours"
        Me.DataGridView1Hours.ReadOnly = True
        Me.DataGridView1Hours.Width = 70
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PunchedIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonRefresh)
        Me.Name = "PunchedIn"
        Me.Text = "Punched In"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonRefresh As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1Employee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1Workcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1Hours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As DataCache.Data
End Class
