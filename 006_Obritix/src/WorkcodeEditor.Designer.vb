<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkcodeEditor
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
        Me.DataGridWorkcodes = New System.Windows.Forms.DataGridView()
        Me.Data = New DataCache.Data()
        Me.WcidColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LunchColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoursColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        CType(Me.DataGridWorkcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridWorkcodes
        '
        Me.DataGridWorkcodes.AllowUserToAddRows = False
        Me.DataGridWorkcodes.AllowUserToDeleteRows = False
        Me.DataGridWorkcodes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridWorkcodes.AutoGenerateColumns = False
        Me.DataGridWorkcodes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridWorkcodes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.WcidColumn, Me.DescColumn, Me.StatusColumn, Me.LunchColumn, Me.HoursColumn})
        Me.DataGridWorkcodes.DataMember = "workcode_master"
        Me.DataGridWorkcodes.DataSource = Me.Data
        Me.DataGridWorkcodes.Location = New System.Drawing.Point(12, 12)
        Me.DataGridWorkcodes.MultiSelect = False
        Me.DataGridWorkcodes.Name = "DataGridWorkcodes"
        Me.DataGridWorkcodes.RowHeadersVisible = False
        Me.DataGridWorkcodes.Size = New System.Drawing.Size(520, 260)
        Me.DataGridWorkcodes.TabIndex = 0
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'WcidColumn
        '
        Me.WcidColumn.DataPropertyName = "wm_wcid"
        Me.WcidColumn.HeaderText = "Code"
        Me.WcidColumn.Name = "WcidColumn"
        Me.WcidColumn.ReadOnly = True
        '
        'DescColumn
        '
        Me.DescColumn.DataPropertyName = "wm_desc"
        Me.DescColumn.HeaderText = "Description"
        Me.DescColumn.Name = "DescColumn"
        Me.DescColumn.Width = 180
        '
        'StatusColumn
        '
        Me.StatusColumn.DataPropertyName = "wm_status"
        Me.StatusColumn.HeaderText = "Status"
        Me.StatusColumn.Name = "StatusColumn"
        Me.StatusColumn.Width = 60
        '
        'LunchColumn
        '
        Me.LunchColumn.DataPropertyName = "wm_lunch"
        Me.LunchColumn.HeaderText = "Lunch"
        Me.LunchColumn.Name = "LunchColumn"
        Me.LunchColumn.Width = 60
        '
        'HoursColumn
        '
        Me.HoursColumn.DataPropertyName = "wm_hours"
        Me.HoursColumn.HeaderText = "Hours"
        Me.HoursColumn.Name = "HoursColumn"
        Me.HoursColumn.Width = 60
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAdd.Location = New System.Drawing.Point(12, 281)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(90, 23)
        Me.ButtonAdd.TabIndex = 1
        Me.ButtonAdd.Text = "&Add..."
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
        Me.ButtonSave.Location = New System.Drawing.Point(346, 281)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(90, 23)
        Me.ButtonSave.TabIndex = 3
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.Location = New System.Drawing.Point(442, 281)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(90, 23)
        Me.ButtonClose.TabIndex = 4
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'WorkcodeEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 316)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.DataGridWorkcodes)
        Me.Name = "WorkcodeEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Work Codes"
        CType(Me.DataGridWorkcodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridWorkcodes As DataGridView
    Friend WithEvents Data As DataCache.Data
    Friend WithEvents WcidColumn As DataGridViewTextBoxColumn
    Friend WithEvents DescColumn As DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As DataGridViewTextBoxColumn
    Friend WithEvents LunchColumn As DataGridViewTextBoxColumn
    Friend WithEvents HoursColumn As DataGridViewTextBoxColumn
    Friend WithEvents ButtonAdd As Button
    Friend WithEvents ButtonDelete As Button
    Friend WithEvents ButtonSave As Button
    Friend WithEvents ButtonClose As Button
End Class
