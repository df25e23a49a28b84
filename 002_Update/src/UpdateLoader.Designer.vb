<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateLoader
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
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonDownloadUpdates = New System.Windows.Forms.Button()
        Me.ProgressStatus = New System.Windows.Forms.ProgressBar()
        Me.Data = New System.Data.DataSet()
        Me.version_updates = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataGridUpdates = New System.Windows.Forms.DataGridView()
        Me.VufileDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VudescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VudateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VuversionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VumajorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VuminorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VureleaseDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VubuildDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vu_size = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelStatus = New System.Windows.Forms.Label()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.version_updates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridUpdates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(517, 276)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(90, 23)
        Me.ButtonClose.TabIndex = 5
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ButtonDownloadUpdates
        '
        Me.ButtonDownloadUpdates.Location = New System.Drawing.Point(12, 276)
        Me.ButtonDownloadUpdates.Name = "ButtonDownloadUpdates"
        Me.ButtonDownloadUpdates.Size = New System.Drawing.Size(156, 23)
        Me.ButtonDownloadUpdates.TabIndex = 4
        Me.ButtonDownloadUpdates.Text = "&Download Updates"
        Me.ButtonDownloadUpdates.UseVisualStyleBackColor = True
        '
        'ProgressStatus
        '
        Me.ProgressStatus.Location = New System.Drawing.Point(12, 238)
        Me.ProgressStatus.Name = "ProgressStatus"
        Me.ProgressStatus.Size = New System.Drawing.Size(595, 23)
        Me.ProgressStatus.TabIndex = 3
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.Tables.AddRange(New System.Data.DataTable() {Me.version_updates})
        '
        'version_updates
        '
        Me.version_updates.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9})
        Me.version_updates.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"vu_file"}, True)})
        Me.version_updates.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn1}
        Me.version_updates.TableName = "version_updates"
        '
        'DataColumn1
        '
        Me.DataColumn1.AllowDBNull = False
        Me.DataColumn1.ColumnName = "vu_file"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "vu_description"
        Me.DataColumn2.DefaultValue = ""
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "vu_date"
        Me.DataColumn3.DataType = GetType(Date)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "vu_version"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "vu_major"
        Me.DataColumn5.DataType = GetType(Integer)
        Me.DataColumn5.DefaultValue = 0
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "vu_minor"
        Me.DataColumn6.DataType = GetType(Integer)
        Me.DataColumn6.DefaultValue = 0
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "vu_release"
        Me.DataColumn7.DataType = GetType(Integer)
        Me.DataColumn7.DefaultValue = 0
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "vu_build"
        Me.DataColumn8.DataType = GetType(Integer)
        Me.DataColumn8.DefaultValue = 0
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "vu_size"
        Me.DataColumn9.DataType = GetType(Long)
        Me.DataColumn9.DefaultValue = 0L
        '
        'DataGridUpdates
        '
        Me.DataGridUpdates.AllowUserToAddRows = False
        Me.DataGridUpdates.AllowUserToDeleteRows = False
        Me.DataGridUpdates.AutoGenerateColumns = False
        Me.DataGridUpdates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridUpdates.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VufileDataGridViewTextBoxColumn, Me.VudescriptionDataGridViewTextBoxColumn, Me.VudateDataGridViewTextBoxColumn, Me.VuversionDataGridViewTextBoxColumn, Me.VumajorDataGridViewTextBoxColumn, Me.VuminorDataGridViewTextBoxColumn, Me.VureleaseDataGridViewTextBoxColumn, Me.VubuildDataGridViewTextBoxColumn, Me.vu_size})
        Me.DataGridUpdates.DataMember = "version_updates"
        Me.DataGridUpdates.DataSource = Me.Data
        Me.DataGridUpdates.Enabled = False
        Me.DataGridUpdates.Location = New System.Drawing.Point(12, 12)
        Me.DataGridUpdates.Name = "DataGridUpdates"
        Me.DataGridUpdates.ReadOnly = True
        Me.DataGridUpdates.RowHeadersVisible = False
        Me.DataGridUpdates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridUpdates.Size = New System.Drawing.Size(595, 198)
        Me.DataGridUpdates.TabIndex = 0
        '
        'VufileDataGridViewTextBoxColumn
        '
        Me.VufileDataGridViewTextBoxColumn.DataPropertyName = "vu_file"
        Me.VufileDataGridViewTextBoxColumn.HeaderText = "vu_file"
        Me.VufileDataGridViewTextBoxColumn.Name = "VufileDataGridViewTextBoxColumn"
        Me.VufileDataGridViewTextBoxColumn.ReadOnly = True
        Me.VufileDataGridViewTextBoxColumn.Visible = False
        '
        'VudescriptionDataGridViewTextBoxColumn
        '
        Me.VudescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VudescriptionDataGridViewTextBoxColumn.DataPropertyName = "vu_description"
        Me.VudescriptionDataGridViewTextBoxColumn.HeaderText = "Component"
        Me.VudescriptionDataGridViewTextBoxColumn.Name = "VudescriptionDataGridViewTextBoxColumn"
        Me.VudescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'VudateDataGridViewTextBoxColumn
        '
        Me.VudateDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VudateDataGridViewTextBoxColumn.DataPropertyName = "vu_date"
        DataGridViewCellStyle1.Format = "MM/dd/yyyy"
        Me.VudateDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.VudateDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.VudateDataGridViewTextBoxColumn.HeaderText = "Release Date"
        Me.VudateDataGridViewTextBoxColumn.Name = "VudateDataGridViewTextBoxColumn"
        Me.VudateDataGridViewTextBoxColumn.ReadOnly = True
        '
        'VuversionDataGridViewTextBoxColumn
        '
        Me.VuversionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VuversionDataGridViewTextBoxColumn.DataPropertyName = "vu_version"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.VuversionDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.VuversionDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.VuversionDataGridViewTextBoxColumn.HeaderText = "Version"
        Me.VuversionDataGridViewTextBoxColumn.Name = "VuversionDataGridViewTextBoxColumn"
        Me.VuversionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'VumajorDataGridViewTextBoxColumn
        '
        Me.VumajorDataGridViewTextBoxColumn.DataPropertyName = "vu_major"
        Me.VumajorDataGridViewTextBoxColumn.HeaderText = "vu_major"
        Me.VumajorDataGridViewTextBoxColumn.Name = "VumajorDataGridViewTextBoxColumn"
        Me.VumajorDataGridViewTextBoxColumn.ReadOnly = True
        Me.VumajorDataGridViewTextBoxColumn.Visible = False
        '
        'VuminorDataGridViewTextBoxColumn
        '
        Me.VuminorDataGridViewTextBoxColumn.DataPropertyName = "vu_minor"
        Me.VuminorDataGridViewTextBoxColumn.HeaderText = "vu_minor"
        Me.VuminorDataGridViewTextBoxColumn.Name = "VuminorDataGridViewTextBoxColumn"
        Me.VuminorDataGridViewTextBoxColumn.ReadOnly = True
        Me.VuminorDataGridViewTextBoxColumn.Visible = False
        '
        'VureleaseDataGridViewTextBoxColumn
        '
        Me.VureleaseDataGridViewTextBoxColumn.DataPropertyName = "vu_release"
        Me.VureleaseDataGridViewTextBoxColumn.HeaderText = "vu_release"
        Me.VureleaseDataGridViewTextBoxColumn.Name = "VureleaseDataGridViewTextBoxColumn"
        Me.VureleaseDataGridViewTextBoxColumn.ReadOnly = True
        Me.VureleaseDataGridViewTextBoxColumn.Visible = False
        '
        'VubuildDataGridViewTextBoxColumn
        '
        Me.VubuildDataGridViewTextBoxColumn.DataPropertyName = "vu_build"
        Me.VubuildDataGridViewTextBoxColumn.HeaderText = "vu_build"
        Me.VubuildDataGridViewTextBoxColumn.Name = "VubuildDataGridViewTextBoxColumn"
        Me.VubuildDataGridViewTextBoxColumn.ReadOnly = True
        Me.VubuildDataGridViewTextBoxColumn.Visible = False
        '
        'vu_size
        '
        Me.vu_size.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.vu_size.DataPropertyName = "vu_size"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        Me.vu_size.DefaultCellStyle = DataGridViewCellStyle3
        Me.vu_size.FillWeight = 65.0!
        Me.vu_size.HeaderText = "Size (bytes)"
        Me.vu_size.Name = "vu_size"
        Me.vu_size.ReadOnly = True
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(12, 222)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(38, 13)
        Me.LabelStatus.TabIndex = 2
        Me.LabelStatus.Text = "Ready"
        '
        'UpdateLoader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(619, 315)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.DataGridUpdates)
        Me.Controls.Add(Me.ProgressStatus)
        Me.Controls.Add(Me.ButtonDownloadUpdates)
        Me.Controls.Add(Me.ButtonClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdateLoader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.version_updates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridUpdates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonClose As Button
    Friend WithEvents ButtonDownloadUpdates As Button
    Friend WithEvents ProgressStatus As ProgressBar
    Friend WithEvents Data As DataSet
    Friend WithEvents version_updates As DataTable
    Friend WithEvents DataColumn1 As DataColumn
    Friend WithEvents DataColumn2 As DataColumn
    Friend WithEvents DataColumn3 As DataColumn
    Friend WithEvents DataColumn4 As DataColumn
    Friend WithEvents DataColumn5 As DataColumn
    Friend WithEvents DataColumn6 As DataColumn
    Friend WithEvents DataColumn7 As DataColumn
    Friend WithEvents DataColumn8 As DataColumn
    Friend WithEvents DataGridUpdates As DataGridView
    Friend WithEvents LabelStatus As Label
    Friend WithEvents DataColumn9 As DataColumn
    Friend WithEvents VufileDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents VudescriptionDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents VudateDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents VuversionDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents VumajorDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents VuminorDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents VureleaseDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents VubuildDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents vu_size As DataGridViewTextBoxColumn
End Class
