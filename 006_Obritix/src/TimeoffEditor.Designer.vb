<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeoffEditor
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
        Me.DataGridTimeoff = New System.Windows.Forms.DataGridView()
        Me.Data = New DataCache.Data()
        Me.ToidColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OvertimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        CType(Me.DataGridTimeoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridTimeoff
        '
        Me.DataGridTimeoff.AllowUserToAddRows = False
        Me.DataGridTimeoff.AllowUserToDeleteRows = False
        Me.DataGridTimeoff.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridTimeoff.AutoGenerateColumns = False
        Me.DataGridTimeoff.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridTimeoff.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ToidColumn, Me.DescColumn, Me.StatusColumn, Me.OvertimeColumn, Me.TypeColumn})
        Me.DataGridTimeoff.DataMember = "timeoff_types"
        Me.DataGridTimeoff.DataSource = Me.Data
        Me.DataGridTimeoff.Location = New System.Drawing.Point(12, 12)
        Me.DataGridTimeoff.MultiSelect = False
        Me.DataGridTimeoff.Name = "DataGridTimeoff"
        Me.DataGridTimeoff.RowHeadersVisible = False
        Me.DataGridTimeoff.Size = New System.Drawing.Size(580, 260)
        Me.DataGridTimeoff.TabIndex = 0
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToidColumn
        '
        Me.ToidColumn.DataPropertyName = "tt_toid"
        Me.ToidColumn.HeaderText = "ID"
        Me.ToidColumn.Name = "ToidColumn"
        Me.ToidColumn.ReadOnly = True
        Me.ToidColumn.Width = 50
        '
        'DescColumn
        '
        Me.DescColumn.DataPropertyName = "tt_desc"
        Me.DescColumn.HeaderText = "Description"
        Me.DescColumn.Name = "DescColumn"
        Me.DescColumn.Width = 180
        '
        'StatusColumn
        '
        Me.StatusColumn.DataPropertyName = "tt_status"
        Me.StatusColumn.HeaderText = "Status"
        Me.StatusColumn.Name = "StatusColumn"
        Me.StatusColumn.Width = 60
        '
        'OvertimeColumn
        '
        Me.OvertimeColumn.DataPropertyName = "tt_overtime"
        Me.OvertimeColumn.HeaderText = "Overtime"
        Me.OvertimeColumn.Name = "OvertimeColumn"
        Me.OvertimeColumn.Width = 60
        '
        'TypeColumn
        '
        Me.TypeColumn.DataPropertyName = "tt_type"
        Me.TypeColumn.HeaderText = "Type (0 Vacation, 1 Sick, 9 Other)"
        Me.TypeColumn.Name = "TypeColumn"
        Me.TypeColumn.Width = 150
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAdd.Location = New System.Drawing.Point(12, 281)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(90, 23)
        Me.ButtonAdd.TabIndex = 1
        Me.ButtonAdd.Text = "&Add"
        Me.ButtonAdd.UseVisualStyleBackColor = True
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonDelete.Location = New System.Drawing.Point(108, 281)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(90, 23)
        Me.ButtonDelete.TabIndex = 2
        Me.ButtonDelete.Text = "&Delete"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(406, 281)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(90, 23)
        Me.ButtonSave.TabIndex = 3
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.Location = New System.Drawing.Point(502, 281)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(90, 23)
        Me.ButtonClose.TabIndex = 4
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'TimeoffEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 316)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.DataGridTimeoff)
        Me.Name = "TimeoffEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Time Off Types"
        CType(Me.DataGridTimeoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridTimeoff As DataGridView
    Friend WithEvents Data As DataCache.Data
    Friend WithEvents ToidColumn As DataGridViewTextBoxColumn
    Friend WithEvents DescColumn As DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As DataGridViewTextBoxColumn
    Friend WithEvents OvertimeColumn As DataGridViewTextBoxColumn
    Friend WithEvents TypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents ButtonAdd As Button
    Friend WithEvents ButtonDelete As Button
    Friend WithEvents ButtonSave As Button
    Friend WithEvents ButtonClose As Button
End Class
