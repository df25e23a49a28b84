<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HoursWorkedReport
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
        Me.LabelFrom = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.LabelTo = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.ComboPRType = New System.Windows.Forms.ComboBox()
        Me.ButtonView = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1Employee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1Hours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New DataCache.Data()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelFrom
        '
        Me.LabelFrom.AutoSize = True
        Me.LabelFrom.Location = New System.Drawing.Point(12, 16)
        Me.LabelFrom.Name = "LabelFrom"
        Me.LabelFrom.Size = New System.Drawing.Size(33, 13)
        Me.LabelFrom.TabIndex = 0
        Me.LabelFrom.Text = "From:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(51, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker1.TabIndex = 1
        '
        'LabelTo
        '
        Me.LabelTo.AutoSize = True
        Me.LabelTo.Location = New System.Drawing.Point(156, 16)
        Me.LabelTo.Name = "LabelTo"
        Me.LabelTo.Size = New System.Drawing.Size(23, 13)
        Me.LabelTo.TabIndex = 2
        Me.LabelTo.Text = "To:"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(185, 12)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker2.TabIndex = 3
        '
        'ComboPRType
        '
        Me.ComboPRType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPRType.FormattingEnabled = True
        Me.ComboPRType.Items.AddRange(New Object() {"Bi-Weekly", "Semi-Monthly", "Weekly"})
        Me.ComboPRType.Location = New System.Drawing.Point(295, 12)
        Me.ComboPRType.Name = "ComboPRType"
        Me.ComboPRType.Size = New System.Drawing.Size(100, 21)
        Me.ComboPRType.TabIndex = 4
        '
        'ButtonView
        '
        Me.ButtonView.Location = New System.Drawing.Point(405, 10)
        Me.ButtonView.Name = "ButtonView"
        Me.ButtonView.Size = New System.Drawing.Size(75, 23)
        Me.ButtonView.TabIndex = 5
        Me.ButtonView.Text = "&View"
        Me.ButtonView.UseVisualStyleBackColor = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Location = New System.Drawing.Point(486, 10)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPrint.TabIndex = 6
        Me.ButtonPrint.Text = "&Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridView1Employee, Me.DataGridView1Hours})
        Me.DataGridView1.DataMember = "totals_employee"
        Me.DataGridView1.DataSource = Me.Data
        Me.DataGridView1.Location = New System.Drawing.Point(12, 45)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(576, 343)
        Me.DataGridView1.TabIndex = 7
        '
        'DataGridView1Employee
        '
        Me.DataGridView1Employee.DataPropertyName = "te_name"
        Me.DataGridView1Employee.HeaderText = "Employee"
        Me.DataGridView1Employee.Name = "DataGridView1Employee"
        Me.DataGridView1Employee.ReadOnly = True
        Me.DataGridView1Employee.Width = 250
        '
        'DataGridView1Hours
        '
        Me.DataGridView1Hours.DataPropertyName = "te_hours"
        Me.DataGridView1Hours.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "0.00"}
        Me.DataGridView1Hours.HeaderText = "Hours"
        Me.DataGridView1Hours.Name = "DataGridView1Hours"
        Me.DataGridView1Hours.ReadOnly = True
        Me.DataGridView1Hours.Width = 80
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'HoursWorkedReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonView)
        Me.Controls.Add(Me.ComboPRType)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.LabelTo)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.LabelFrom)
        Me.Name = "HoursWorkedReport"
        Me.Text = "Hours Worked"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelFrom As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelTo As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboPRType As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonView As System.Windows.Forms.Button
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1Employee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1Hours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As DataCache.Data
End Class
