<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeOffReport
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
        Me.GridEmployees = New System.Windows.Forms.DataGridView()
        Me.GridEmployeesNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridEmployeesName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTimeOff = New System.Windows.Forms.DataGridView()
        Me.GridTimeOffDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTimeOffType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTimeOffHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTimeOffNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.components = New System.ComponentModel.Container()
        Me.Data = New DataCache.Data()
        Me.EmployeesBinding = New System.Windows.Forms.BindingSource(Me.components)
        Me.TimeOffBinding = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.GridEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTimeOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeesBinding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeOffBinding, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'GridEmployees
        '
        Me.GridEmployees.AllowUserToAddRows = False
        Me.GridEmployees.AllowUserToDeleteRows = False
        Me.GridEmployees.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.GridEmployees.AutoGenerateColumns = False
        Me.GridEmployees.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridEmployees.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GridEmployeesNumber, Me.GridEmployeesName})
        Me.GridEmployees.DataSource = Me.EmployeesBinding
        Me.GridEmployees.Location = New System.Drawing.Point(12, 45)
        Me.GridEmployees.Name = "GridEmployees"
        Me.GridEmployees.ReadOnly = True
        Me.GridEmployees.RowHeadersVisible = False
        Me.GridEmployees.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridEmployees.Size = New System.Drawing.Size(230, 343)
        Me.GridEmployees.TabIndex = 7
        '
        'GridEmployeesNumber
        '
        Me.GridEmployeesNumber.DataPropertyName = "em_export"
        Me.GridEmployeesNumber.HeaderText = "Number"
        Me.GridEmployeesNumber.Name = "GridEmployeesNumber"
        Me.GridEmployeesNumber.ReadOnly = True
        Me.GridEmployeesNumber.Width = 60
        '
        'GridEmployeesName
        '
        Me.GridEmployeesName.DataPropertyName = "em_name"
        Me.GridEmployeesName.HeaderText = "Name"
        Me.GridEmployeesName.Name = "GridEmployeesName"
        Me.GridEmployeesName.ReadOnly = True
        Me.GridEmployeesName.Width = 160
        '
        'GridTimeOff
        '
        Me.GridTimeOff.AllowUserToAddRows = False
        Me.GridTimeOff.AllowUserToDeleteRows = False
        Me.GridTimeOff.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridTimeOff.AutoGenerateColumns = False
        Me.GridTimeOff.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTimeOff.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GridTimeOffDate, Me.GridTimeOffType, Me.GridTimeOffHours, Me.GridTimeOffNote})
        Me.GridTimeOff.DataSource = Me.TimeOffBinding
        Me.GridTimeOff.Location = New System.Drawing.Point(248, 45)
        Me.GridTimeOff.Name = "GridTimeOff"
        Me.GridTimeOff.ReadOnly = True
        Me.GridTimeOff.RowHeadersVisible = False
        Me.GridTimeOff.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTimeOff.Size = New System.Drawing.Size(440, 343)
        Me.GridTimeOff.TabIndex = 8
        '
        'GridTimeOffDate
        '
        Me.GridTimeOffDate.DataPropertyName = "to_date"
        Me.GridTimeOffDate.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "d"}
        Me.GridTimeOffDate.HeaderText = "Date"
        Me.GridTimeOffDate.Name = "GridTimeOffDate"
        Me.GridTimeOffDate.ReadOnly = True
        Me.GridTimeOffDate.Width = 80
        '
        'GridTimeOffType
        '
        Me.GridTimeOffType.DataPropertyName = "to_desc"
        Me.GridTimeOffType.HeaderText = "Type"
        Me.GridTimeOffType.Name = "GridTimeOffType"
        Me.GridTimeOffType.ReadOnly = True
        Me.GridTimeOffType.Width = 120
        '
        'GridTimeOffHours
        '
        Me.GridTimeOffHours.DataPropertyName = "to_hours"
        Me.GridTimeOffHours.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "0.00"}
        Me.GridTimeOffHours.HeaderText = "Hours"
        Me.GridTimeOffHours.Name = "GridTimeOffHours"
        Me.GridTimeOffHours.ReadOnly = True
        Me.GridTimeOffHours.Width = 70
        '
        'GridTimeOffNote
        '
        Me.GridTimeOffNote.DataPropertyName = "to_note"
        Me.GridTimeOffNote.HeaderText = "Note"
        Me.GridTimeOffNote.Name = "GridTimeOffNote"
        Me.GridTimeOffNote.ReadOnly = True
        Me.GridTimeOffNote.Width = 180
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmployeesBinding
        '
        Me.EmployeesBinding.DataMember = "employee_master"
        Me.EmployeesBinding.DataSource = Me.Data
        '
        'TimeOffBinding
        '
        Me.TimeOffBinding.DataMember = "time_off"
        Me.TimeOffBinding.DataSource = Me.Data
        Me.TimeOffBinding.Filter = "to_eid = 0"
        '
        'TimeOffReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 400)
        Me.Controls.Add(Me.GridTimeOff)
        Me.Controls.Add(Me.GridEmployees)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonView)
        Me.Controls.Add(Me.ComboPRType)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.LabelTo)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.LabelFrom)
        Me.Name = "TimeOffReport"
        Me.Text = "Time Off Report"
        CType(Me.GridEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTimeOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeesBinding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeOffBinding, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents GridEmployees As System.Windows.Forms.DataGridView
    Friend WithEvents GridTimeOff As System.Windows.Forms.DataGridView
    Friend WithEvents GridEmployeesNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridEmployeesName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridTimeOffDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridTimeOffType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridTimeOffHours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridTimeOffNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As DataCache.Data
    Friend WithEvents EmployeesBinding As System.Windows.Forms.BindingSource
    Friend WithEvents TimeOffBinding As System.Windows.Forms.BindingSource
End Class
