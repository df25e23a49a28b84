<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CombinedHoursReport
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
        Me.ButtonView = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1Number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1Employee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1Worked = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1TimeOff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'ButtonView
        '
        Me.ButtonView.Location = New System.Drawing.Point(295, 10)
        Me.ButtonView.Name = "ButtonView"
        Me.ButtonView.Size = New System.Drawing.Size(75, 23)
        Me.ButtonView.TabIndex = 4
        Me.ButtonView.Text = "&View"
        Me.ButtonView.UseVisualStyleBackColor = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Location = New System.Drawing.Point(376, 10)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPrint.TabIndex = 5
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridView1Number, Me.DataGridView1Employee, Me.DataGridView1Worked, Me.DataGridView1TimeOff, Me.DataGridView1Total})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 45)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(576, 343)
        Me.DataGridView1.TabIndex = 6
        '
        'DataGridView1Number
        '
        Me.DataGridView1Number.DataPropertyName = "em_export"
        Me.DataGridView1Number.HeaderText = "Number"
        Me.DataGridView1Number.Name = "DataGridView1Number"
        Me.DataGridView1Number.ReadOnly = True
        Me.DataGridView1Number.Width = 70
        '
        'DataGridView1Employee
        '
        Me.DataGridView1Employee.DataPropertyName = "em_name"
        Me.DataGridView1Employee.HeaderText = "Employee"
        Me.DataGridView1Employee.Name = "DataGridView1Employee"
        Me.DataGridView1Employee.ReadOnly = True
        Me.DataGridView1Employee.Width = 200
        '
        'DataGridView1Worked
        '
        Me.DataGridView1Worked.DataPropertyName = "worked"
        Me.DataGridView1Worked.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "0.00"}
        Me.DataGridView1Worked.HeaderText = "Worked"
        Me.DataGridView1Worked.Name = "DataGridView1Worked"
        Me.DataGridView1Worked.ReadOnly = True
        Me.DataGridView1Worked.Width = 80
        '
        'DataGridView1TimeOff
        '
        Me.DataGridView1TimeOff.DataPropertyName = "timeoff"
        Me.DataGridView1TimeOff.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "0.00"}
        Me.DataGridView1TimeOff.HeaderText = "Time Off"
        Me.DataGridView1TimeOff.Name = "DataGridView1TimeOff"
        Me.DataGridView1TimeOff.ReadOnly = True
        Me.DataGridView1TimeOff.Width = 80
        '
        'DataGridView1Total
        '
        Me.DataGridView1Total.DataPropertyName = "total"
        Me.DataGridView1Total.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "0.00"}
        Me.DataGridView1Total.HeaderText = "Total"
        Me.DataGridView1Total.Name = "DataGridView1Total"
        Me.DataGridView1Total.ReadOnly = True
        Me.DataGridView1Total.Width = 80
        '
        'CombinedHoursReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonView)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.LabelTo)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.LabelFrom)
        Me.Name = "CombinedHoursReport"
        Me.Text = "Combined Report"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelFrom As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelTo As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonView As System.Windows.Forms.Button
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1Employee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1Worked As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1TimeOff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1Total As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
