<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayPeriods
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
        Me.DataGridPayPeriods = New System.Windows.Forms.DataGridView()
        Me.Data = New DataCache.Data()
        Dim DateCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SdateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EdateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LockoutColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonLock = New System.Windows.Forms.Button()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        CType(Me.DataGridPayPeriods, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateCellStyle
        '
        DateCellStyle.Format = "MM/dd/yyyy"
        '
        'DataGridPayPeriods
        '
        Me.DataGridPayPeriods.AllowUserToAddRows = False
        Me.DataGridPayPeriods.AllowUserToDeleteRows = False
        Me.DataGridPayPeriods.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridPayPeriods.AutoGenerateColumns = False
        Me.DataGridPayPeriods.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridPayPeriods.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SdateColumn, Me.EdateColumn, Me.LockoutColumn})
        Me.DataGridPayPeriods.DataMember = "payroll_periods"
        Me.DataGridPayPeriods.DataSource = Me.Data
        Me.DataGridPayPeriods.Location = New System.Drawing.Point(12, 12)
        Me.DataGridPayPeriods.MultiSelect = False
        Me.DataGridPayPeriods.Name = "DataGridPayPeriods"
        Me.DataGridPayPeriods.RowHeadersVisible = False
        Me.DataGridPayPeriods.Size = New System.Drawing.Size(500, 260)
        Me.DataGridPayPeriods.TabIndex = 0
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SdateColumn
        '
        Me.SdateColumn.DataPropertyName = "pp_sdate"
        Me.SdateColumn.DefaultCellStyle = DateCellStyle
        Me.SdateColumn.HeaderText = "Start"
        Me.SdateColumn.Name = "SdateColumn"
        '
        'EdateColumn
        '
        Me.EdateColumn.DataPropertyName = "pp_edate"
        Me.EdateColumn.DefaultCellStyle = DateCellStyle
        Me.EdateColumn.HeaderText = "End"
        Me.EdateColumn.Name = "EdateColumn"
        '
        'LockoutColumn
        '
        Me.LockoutColumn.DataPropertyName = "pp_lockout"
        Me.LockoutColumn.HeaderText = "Locked"
        Me.LockoutColumn.Name = "LockoutColumn"
        Me.LockoutColumn.ReadOnly = True
        Me.LockoutColumn.Width = 60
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
        'ButtonLock
        '
        Me.ButtonLock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonLock.Location = New System.Drawing.Point(204, 281)
        Me.ButtonLock.Name = "ButtonLock"
        Me.ButtonLock.Size = New System.Drawing.Size(90, 23)
        Me.ButtonLock.TabIndex = 5
        Me.ButtonLock.Text = "&Lock/Unlock"
        Me.ButtonLock.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(326, 281)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(90, 23)
        Me.ButtonSave.TabIndex = 3
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.Location = New System.Drawing.Point(422, 281)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(90, 23)
        Me.ButtonClose.TabIndex = 4
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'PayPeriods
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 316)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonLock)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.DataGridPayPeriods)
        Me.Name = "PayPeriods"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Payroll Periods"
        CType(Me.DataGridPayPeriods, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridPayPeriods As DataGridView
    Friend WithEvents Data As DataCache.Data
    Friend WithEvents SdateColumn As DataGridViewTextBoxColumn
    Friend WithEvents EdateColumn As DataGridViewTextBoxColumn
    Friend WithEvents LockoutColumn As DataGridViewTextBoxColumn
    Friend WithEvents ButtonLock As Button
    Friend WithEvents ButtonAdd As Button
    Friend WithEvents ButtonDelete As Button
    Friend WithEvents ButtonSave As Button
    Friend WithEvents ButtonClose As Button
End Class
