<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeOff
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
        Me.Data = New System.Data.DataSet()
        Me.timeoff_types = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboTimeOff = New System.Windows.Forms.ComboBox()
        Me.DateTimeStart = New System.Windows.Forms.DateTimePicker()
        Me.DateTimeEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextHours = New System.Windows.Forms.TextBox()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextReason = New System.Windows.Forms.TextBox()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timeoff_types, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.Tables.AddRange(New System.Data.DataTable() {Me.timeoff_types})
        '
        'timeoff_types
        '
        Me.timeoff_types.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.timeoff_types.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"tt_toid"}, True)})
        Me.timeoff_types.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn1}
        Me.timeoff_types.TableName = "timeoff_types"
        '
        'DataColumn1
        '
        Me.DataColumn1.AllowDBNull = False
        Me.DataColumn1.ColumnName = "tt_toid"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "tt_desc"
        Me.DataColumn2.DefaultValue = ""
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(88, 237)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(90, 23)
        Me.ButtonOK.TabIndex = 7
        Me.ButtonOK.Text = "&OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboTimeOff)
        Me.GroupBox1.Controls.Add(Me.DateTimeStart)
        Me.GroupBox1.Controls.Add(Me.DateTimeEnd)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextHours)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(10)
        Me.GroupBox1.Size = New System.Drawing.Size(262, 132)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Time Off Details"
        '
        'ComboTimeOff
        '
        Me.ComboTimeOff.DataSource = Me.timeoff_types
        Me.ComboTimeOff.DisplayMember = "tt_desc"
        Me.ComboTimeOff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTimeOff.FormattingEnabled = True
        Me.ComboTimeOff.Location = New System.Drawing.Point(14, 26)
        Me.ComboTimeOff.Name = "ComboTimeOff"
        Me.ComboTimeOff.Size = New System.Drawing.Size(235, 21)
        Me.ComboTimeOff.TabIndex = 0
        Me.ComboTimeOff.ValueMember = "tt_toid"
        '
        'DateTimeStart
        '
        Me.DateTimeStart.CustomFormat = "MMM dd, yyyy"
        Me.DateTimeStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimeStart.Location = New System.Drawing.Point(14, 55)
        Me.DateTimeStart.Name = "DateTimeStart"
        Me.DateTimeStart.Size = New System.Drawing.Size(102, 20)
        Me.DateTimeStart.TabIndex = 1
        '
        'DateTimeEnd
        '
        Me.DateTimeEnd.CustomFormat = "MMM dd, yyyy"
        Me.DateTimeEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimeEnd.Location = New System.Drawing.Point(147, 55)
        Me.DateTimeEnd.Name = "DateTimeEnd"
        Me.DateTimeEnd.Size = New System.Drawing.Size(102, 20)
        Me.DateTimeEnd.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(124, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "to"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(122, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Hours Per Day:"
        '
        'TextHours
        '
        Me.TextHours.Location = New System.Drawing.Point(207, 99)
        Me.TextHours.Name = "TextHours"
        Me.TextHours.Size = New System.Drawing.Size(42, 20)
        Me.TextHours.TabIndex = 5
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(184, 237)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(90, 23)
        Me.ButtonCancel.TabIndex = 8
        Me.ButtonCancel.Text = "&Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextReason)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 150)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(8)
        Me.GroupBox2.Size = New System.Drawing.Size(262, 74)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Reason for change"
        '
        'TextReason
        '
        Me.TextReason.Location = New System.Drawing.Point(11, 19)
        Me.TextReason.Multiline = True
        Me.TextReason.Name = "TextReason"
        Me.TextReason.Size = New System.Drawing.Size(238, 41)
        Me.TextReason.TabIndex = 0
        '
        'TimeOff
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(286, 272)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TimeOff"
        Me.Text = "TimeOff"
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timeoff_types, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Data As System.Data.DataSet
    Friend WithEvents timeoff_types As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboTimeOff As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimeStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimeEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextHours As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextReason As System.Windows.Forms.TextBox
End Class
