<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTime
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
        Me.workcode_master = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.timeoff_types = New System.Data.DataTable()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimeIn = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimeOut = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboWorkcode = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboTimeOff = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextHours = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextNote = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextReason = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.workcode_master, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timeoff_types, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.Tables.AddRange(New System.Data.DataTable() {Me.workcode_master, Me.timeoff_types})
        '
        'workcode_master
        '
        Me.workcode_master.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.workcode_master.TableName = "workcode_master"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "wm_wcid"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "wm_desc"
        Me.DataColumn2.DefaultValue = ""
        '
        'timeoff_types
        '
        Me.timeoff_types.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3, Me.DataColumn4})
        Me.timeoff_types.TableName = "timeoff_types"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "tt_toid"
        Me.DataColumn3.DataType = GetType(Integer)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "tt_desc"
        Me.DataColumn4.DefaultValue = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DateTimeIn)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DateTimeOut)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboWorkcode)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboTimeOff)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextHours)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextNote)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(10)
        Me.GroupBox1.Size = New System.Drawing.Size(276, 190)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Time Details"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "In:"
        '
        'DateTimeIn
        '
        Me.DateTimeIn.CustomFormat = "MM/dd/yyyy hh:mm tt"
        Me.DateTimeIn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimeIn.Location = New System.Drawing.Point(90, 22)
        Me.DateTimeIn.Name = "DateTimeIn"
        Me.DateTimeIn.ShowCheckBox = True
        Me.DateTimeIn.Size = New System.Drawing.Size(170, 20)
        Me.DateTimeIn.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Out:"
        '
        'DateTimeOut
        '
        Me.DateTimeOut.CustomFormat = "MM/dd/yyyy hh:mm tt"
        Me.DateTimeOut.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimeOut.Location = New System.Drawing.Point(90, 48)
        Me.DateTimeOut.Name = "DateTimeOut"
        Me.DateTimeOut.ShowCheckBox = True
        Me.DateTimeOut.Size = New System.Drawing.Size(170, 20)
        Me.DateTimeOut.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Work Code:"
        '
        'ComboWorkcode
        '
        Me.ComboWorkcode.DataSource = Me.workcode_master
        Me.ComboWorkcode.DisplayMember = "wm_desc"
        Me.ComboWorkcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboWorkcode.FormattingEnabled = True
        Me.ComboWorkcode.Location = New System.Drawing.Point(90, 74)
        Me.ComboWorkcode.Name = "ComboWorkcode"
        Me.ComboWorkcode.Size = New System.Drawing.Size(170, 21)
        Me.ComboWorkcode.TabIndex = 5
        Me.ComboWorkcode.ValueMember = "wm_wcid"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Time Off:"
        '
        'ComboTimeOff
        '
        Me.ComboTimeOff.DataSource = Me.timeoff_types
        Me.ComboTimeOff.DisplayMember = "tt_desc"
        Me.ComboTimeOff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTimeOff.FormattingEnabled = True
        Me.ComboTimeOff.Location = New System.Drawing.Point(90, 100)
        Me.ComboTimeOff.Name = "ComboTimeOff"
        Me.ComboTimeOff.Size = New System.Drawing.Size(170, 21)
        Me.ComboTimeOff.TabIndex = 7
        Me.ComboTimeOff.ValueMember = "tt_toid"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Hours:"
        '
        'TextHours
        '
        Me.TextHours.Location = New System.Drawing.Point(90, 126)
        Me.TextHours.Name = "TextHours"
        Me.TextHours.Size = New System.Drawing.Size(60, 20)
        Me.TextHours.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Note:"
        '
        'TextNote
        '
        Me.TextNote.Location = New System.Drawing.Point(90, 152)
        Me.TextNote.MaxLength = 250
        Me.TextNote.Name = "TextNote"
        Me.TextNote.Size = New System.Drawing.Size(170, 20)
        Me.TextNote.TabIndex = 11
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextReason)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 208)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(8)
        Me.GroupBox2.Size = New System.Drawing.Size(276, 74)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Reason for change"
        '
        'TextReason
        '
        Me.TextReason.Location = New System.Drawing.Point(11, 19)
        Me.TextReason.MaxLength = 255
        Me.TextReason.Multiline = True
        Me.TextReason.Name = "TextReason"
        Me.TextReason.Size = New System.Drawing.Size(254, 41)
        Me.TextReason.TabIndex = 0
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(102, 292)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(90, 23)
        Me.ButtonOK.TabIndex = 2
        Me.ButtonOK.Text = "&OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(198, 292)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(90, 23)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "&Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'EditTime
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(300, 327)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditTime"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EditTime"
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.workcode_master, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timeoff_types, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Data As System.Data.DataSet
    Friend WithEvents workcode_master As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents timeoff_types As System.Data.DataTable
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimeIn As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimeOut As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboWorkcode As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboTimeOff As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextHours As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextNote As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextReason As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
