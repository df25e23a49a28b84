<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditReallocations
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
        Me.reallocations = New System.Data.DataTable()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.LabelEntry = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboWorkcode = New System.Windows.Forms.ComboBox()
        Me.TextPercent = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.DataGridReallocations = New System.Windows.Forms.DataGridView()
        Me.ta_wcid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wm_desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ta_percent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ta_hours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.workcode_master, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.reallocations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridReallocations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.Tables.AddRange(New System.Data.DataTable() {Me.workcode_master, Me.reallocations})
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
        'reallocations
        '
        Me.reallocations.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6})
        Me.reallocations.TableName = "reallocations"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "ta_wcid"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "wm_desc"
        Me.DataColumn4.DefaultValue = ""
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "ta_percent"
        Me.DataColumn5.DataType = GetType(Double)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "ta_hours"
        Me.DataColumn6.DataType = GetType(Double)
        '
        'LabelEntry
        '
        Me.LabelEntry.AutoSize = True
        Me.LabelEntry.Location = New System.Drawing.Point(12, 12)
        Me.LabelEntry.Name = "LabelEntry"
        Me.LabelEntry.Size = New System.Drawing.Size(31, 13)
        Me.LabelEntry.TabIndex = 0
        Me.LabelEntry.Text = "Entry"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboWorkcode)
        Me.GroupBox1.Controls.Add(Me.TextPercent)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ButtonAdd)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 34)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(10)
        Me.GroupBox1.Size = New System.Drawing.Size(376, 58)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Move hours to (0 % takes a work code off)"
        '
        'ComboWorkcode
        '
        Me.ComboWorkcode.DataSource = Me.workcode_master
        Me.ComboWorkcode.DisplayMember = "wm_desc"
        Me.ComboWorkcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboWorkcode.FormattingEnabled = True
        Me.ComboWorkcode.Location = New System.Drawing.Point(14, 24)
        Me.ComboWorkcode.Name = "ComboWorkcode"
        Me.ComboWorkcode.Size = New System.Drawing.Size(170, 21)
        Me.ComboWorkcode.TabIndex = 0
        Me.ComboWorkcode.ValueMember = "wm_wcid"
        '
        'TextPercent
        '
        Me.TextPercent.Location = New System.Drawing.Point(196, 24)
        Me.TextPercent.Name = "TextPercent"
        Me.TextPercent.Size = New System.Drawing.Size(50, 20)
        Me.TextPercent.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(250, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "%"
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(272, 23)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(90, 23)
        Me.ButtonAdd.TabIndex = 3
        Me.ButtonAdd.Text = "&Add"
        Me.ButtonAdd.UseVisualStyleBackColor = True
        '
        'DataGridReallocations
        '
        Me.DataGridReallocations.AllowUserToAddRows = False
        Me.DataGridReallocations.AllowUserToDeleteRows = False
        Me.DataGridReallocations.AutoGenerateColumns = False
        Me.DataGridReallocations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridReallocations.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ta_wcid, Me.wm_desc, Me.ta_percent, Me.ta_hours})
        Me.DataGridReallocations.DataSource = Me.reallocations
        Me.DataGridReallocations.Location = New System.Drawing.Point(12, 100)
        Me.DataGridReallocations.Name = "DataGridReallocations"
        Me.DataGridReallocations.ReadOnly = True
        Me.DataGridReallocations.RowHeadersVisible = False
        Me.DataGridReallocations.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridReallocations.Size = New System.Drawing.Size(376, 130)
        Me.DataGridReallocations.TabIndex = 2
        '
        'ta_wcid
        '
        Me.ta_wcid.DataPropertyName = "ta_wcid"
        Me.ta_wcid.HeaderText = "Work Code"
        Me.ta_wcid.Name = "ta_wcid"
        Me.ta_wcid.ReadOnly = True
        Me.ta_wcid.Width = 80
        '
        'wm_desc
        '
        Me.wm_desc.DataPropertyName = "wm_desc"
        Me.wm_desc.HeaderText = "Description"
        Me.wm_desc.Name = "wm_desc"
        Me.wm_desc.ReadOnly = True
        Me.wm_desc.Width = 150
        '
        'ta_percent
        '
        Me.ta_percent.DataPropertyName = "ta_percent"
        Me.ta_percent.HeaderText = "Percent"
        Me.ta_percent.Name = "ta_percent"
        Me.ta_percent.ReadOnly = True
        Me.ta_percent.Width = 65
        '
        'ta_hours
        '
        Me.ta_hours.DataPropertyName = "ta_hours"
        Me.ta_hours.HeaderText = "Hours"
        Me.ta_hours.Name = "ta_hours"
        Me.ta_hours.ReadOnly = True
        Me.ta_hours.Width = 65
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(202, 240)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(90, 23)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "&OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(298, 240)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(90, 23)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "&Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'EditReallocations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(400, 275)
        Me.Controls.Add(Me.LabelEntry)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridReallocations)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditReallocations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EditReallocations"
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.workcode_master, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.reallocations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridReallocations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Data As System.Data.DataSet
    Friend WithEvents workcode_master As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents reallocations As System.Data.DataTable
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents LabelEntry As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboWorkcode As System.Windows.Forms.ComboBox
    Friend WithEvents TextPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents DataGridReallocations As System.Windows.Forms.DataGridView
    Friend WithEvents ta_wcid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents wm_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ta_percent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ta_hours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
