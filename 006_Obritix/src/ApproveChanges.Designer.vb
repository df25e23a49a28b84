<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ApproveChanges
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
        Me.ButtonApprove = New System.Windows.Forms.Button()
        Me.ButtonDeny = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1Employee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1OldIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1NewIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1OldOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1NewOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1OldType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1NewType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1OldHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1NewHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1Reason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1AskedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New DataCache.Data()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonApprove
        '
        Me.ButtonApprove.Location = New System.Drawing.Point(12, 10)
        Me.ButtonApprove.Name = "ButtonApprove"
        Me.ButtonApprove.Size = New System.Drawing.Size(75, 23)
        Me.ButtonApprove.TabIndex = 0
        Me.ButtonApprove.Text = "&Approve"
        Me.ButtonApprove.UseVisualStyleBackColor = True
        '
        'ButtonDeny
        '
        Me.ButtonDeny.Location = New System.Drawing.Point(93, 10)
        Me.ButtonDeny.Name = "ButtonDeny"
        Me.ButtonDeny.Size = New System.Drawing.Size(75, 23)
        Me.ButtonDeny.TabIndex = 1
        Me.ButtonDeny.Text = "&Deny"
        Me.ButtonDeny.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridView1Date, Me.DataGridView1Employee, Me.DataGridView1OldIn, Me.DataGridView1NewIn, Me.DataGridView1OldOut, Me.DataGridView1NewOut, Me.DataGridView1OldType, Me.DataGridView1NewType, Me.DataGridView1OldHours, Me.DataGridView1NewHours, Me.DataGridView1Reason, Me.DataGridView1AskedBy})
        Me.DataGridView1.DataMember = "time_changes"
        Me.DataGridView1.DataSource = Me.Data
        Me.DataGridView1.Location = New System.Drawing.Point(12, 45)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(776, 343)
        Me.DataGridView1.TabIndex = 2
        '
        'DataGridView1Date
        '
        Me.DataGridView1Date.DataPropertyName = "tc_date"
        Me.DataGridView1Date.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "d"}
        Me.DataGridView1Date.HeaderText = "Date"
        Me.DataGridView1Date.Name = "DataGridView1Date"
        Me.DataGridView1Date.ReadOnly = True
        Me.DataGridView1Date.Width = 75
        '
        'DataGridView1Employee
        '
        Me.DataGridView1Employee.DataPropertyName = "tc_ename"
        Me.DataGridView1Employee.HeaderText = "Employee"
        Me.DataGridView1Employee.Name = "DataGridView1Employee"
        Me.DataGridView1Employee.ReadOnly = True
        Me.DataGridView1Employee.Width = 120
        '
        'DataGridView1OldIn
        '
        Me.DataGridView1OldIn.DataPropertyName = "tc_oin"
        Me.DataGridView1OldIn.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "g"}
        Me.DataGridView1OldIn.HeaderText = "Old In"
        Me.DataGridView1OldIn.Name = "DataGridView1OldIn"
        Me.DataGridView1OldIn.ReadOnly = True
        Me.DataGridView1OldIn.Width = 110
        '
        'DataGridView1NewIn
        '
        Me.DataGridView1NewIn.DataPropertyName = "tc_nin"
        Me.DataGridView1NewIn.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "g"}
        Me.DataGridView1NewIn.HeaderText = "New In"
        Me.DataGridView1NewIn.Name = "DataGridView1NewIn"
        Me.DataGridView1NewIn.ReadOnly = True
        Me.DataGridView1NewIn.Width = 110
        '
        'DataGridView1OldOut
        '
        Me.DataGridView1OldOut.DataPropertyName = "tc_oout"
        Me.DataGridView1OldOut.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "g"}
        Me.DataGridView1OldOut.HeaderText = "Old Out"
        Me.DataGridView1OldOut.Name = "DataGridView1OldOut"
        Me.DataGridView1OldOut.ReadOnly = True
        Me.DataGridView1OldOut.Width = 110
        '
        'DataGridView1NewOut
        '
        Me.DataGridView1NewOut.DataPropertyName = "tc_nout"
        Me.DataGridView1NewOut.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "g"}
        Me.DataGridView1NewOut.HeaderText = "New Out"
        Me.DataGridView1NewOut.Name = "DataGridView1NewOut"
        Me.DataGridView1NewOut.ReadOnly = True
        Me.DataGridView1NewOut.Width = 110
        '
        'DataGridView1OldType
        '
        Me.DataGridView1OldType.DataPropertyName = "tc_otoid"
        Me.DataGridView1OldType.HeaderText = "Old Type"
        Me.DataGridView1OldType.Name = "DataGridView1OldType"
        Me.DataGridView1OldType.ReadOnly = True
        Me.DataGridView1OldType.Width = 80
        '
        'DataGridView1NewType
        '
        Me.DataGridView1NewType.DataPropertyName = "tc_ntoid"
        Me.DataGridView1NewType.HeaderText = "New Type"
        Me.DataGridView1NewType.Name = "DataGridView1NewType"
        Me.DataGridView1NewType.ReadOnly = True
        Me.DataGridView1NewType.Width = 80
        '
        'DataGridView1OldHours
        '
        Me.DataGridView1OldHours.DataPropertyName = "tc_ohours"
        Me.DataGridView1OldHours.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "0.00"}
        Me.DataGridView1OldHours.HeaderText = "Old Hours"
        Me.DataGridView1OldHours.Name = "DataGridView1OldHours"
        Me.DataGridView1OldHours.ReadOnly = True
        Me.DataGridView1OldHours.Width = 70
        '
        'DataGridView1NewHours
        '
        Me.DataGridView1NewHours.DataPropertyName = "tc_nhours"
        Me.DataGridView1NewHours.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "0.00"}
        Me.DataGridView1NewHours.HeaderText = "New Hours"
        Me.DataGridView1NewHours.Name = "DataGridView1NewHours"
        Me.DataGridView1NewHours.ReadOnly = True
        Me.DataGridView1NewHours.Width = 70
        '
        'DataGridView1Reason
        '
        Me.DataGridView1Reason.DataPropertyName = "tc_reason"
        Me.DataGridView1Reason.HeaderText = "Reason"
        Me.DataGridView1Reason.Name = "DataGridView1Reason"
        Me.DataGridView1Reason.ReadOnly = True
        Me.DataGridView1Reason.Width = 150
        '
        'DataGridView1AskedBy
        '
        Me.DataGridView1AskedBy.DataPropertyName = "tc_cename"
        Me.DataGridView1AskedBy.HeaderText = "Asked By"
        Me.DataGridView1AskedBy.Name = "DataGridView1AskedBy"
        Me.DataGridView1AskedBy.ReadOnly = True
        Me.DataGridView1AskedBy.Width = 120
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ApproveChanges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 400)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonDeny)
        Me.Controls.Add(Me.ButtonApprove)
        Me.Name = "ApproveChanges"
        Me.Text = "Approve Changes"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonApprove As System.Windows.Forms.Button
    Friend WithEvents ButtonDeny As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1Employee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1OldIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1NewIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1OldOut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1NewOut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1OldType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1NewType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1OldHours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1NewHours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1Reason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1AskedBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As DataCache.Data
End Class
