<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoTimeOff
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
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.DataGridPayPeriods = New System.Windows.Forms.DataGridView()
        Me.DataSet = New System.Data.DataSet()
        Me.TimeOffDates = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimeStart = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StraightLine2 = New LineControls.Microsoft.Samples.StraightLine()
        Me.ButtonSet = New System.Windows.Forms.Button()
        Me.ButtonAutoPopulate = New System.Windows.Forms.Button()
        Me.ButtonAddToList = New System.Windows.Forms.Button()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.active = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridPayPeriods, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeOffDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(421, 219)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(90, 23)
        Me.ButtonClose.TabIndex = 11
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'DataGridPayPeriods
        '
        Me.DataGridPayPeriods.AllowUserToAddRows = False
        Me.DataGridPayPeriods.AutoGenerateColumns = False
        Me.DataGridPayPeriods.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridPayPeriods.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.active, Me.DtDataGridViewTextBoxColumn, Me.hours})
        Me.DataGridPayPeriods.DataMember = "TimeOffDates"
        Me.DataGridPayPeriods.DataSource = Me.DataSet
        Me.DataGridPayPeriods.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridPayPeriods.Location = New System.Drawing.Point(286, 12)
        Me.DataGridPayPeriods.Name = "DataGridPayPeriods"
        Me.DataGridPayPeriods.ReadOnly = True
        Me.DataGridPayPeriods.RowHeadersVisible = False
        Me.DataGridPayPeriods.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridPayPeriods.Size = New System.Drawing.Size(294, 201)
        Me.DataGridPayPeriods.TabIndex = 10
        '
        'DataSet
        '
        Me.DataSet.DataSetName = "NewDataSet"
        Me.DataSet.Tables.AddRange(New System.Data.DataTable() {Me.TimeOffDates})
        '
        'TimeOffDates
        '
        Me.TimeOffDates.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3})
        Me.TimeOffDates.TableName = "TimeOffDates"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "date"
        Me.DataColumn1.ColumnName = "dt"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "active"
        Me.DataColumn2.DataType = GetType(Boolean)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Set Days Off"
        '
        'DateTimeStart
        '
        Me.DateTimeStart.CustomFormat = "ddd, MMM dd yyyy"
        Me.DateTimeStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimeStart.Location = New System.Drawing.Point(51, 39)
        Me.DateTimeStart.Name = "DateTimeStart"
        Me.DateTimeStart.Size = New System.Drawing.Size(133, 20)
        Me.DateTimeStart.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Date:"
        '
        'StraightLine2
        '
        Me.StraightLine2.AntiAlias = True
        Me.StraightLine2.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine2.ForeColor = System.Drawing.Color.Silver
        Me.StraightLine2.LineType = LineControls.Microsoft.Samples.StraightLineTypes.DoubleLine
        Me.StraightLine2.Location = New System.Drawing.Point(12, 15)
        Me.StraightLine2.Name = "StraightLine2"
        Me.StraightLine2.Size = New System.Drawing.Size(190, 11)
        Me.StraightLine2.TabIndex = 0
        Me.StraightLine2.Text = "StraightLine2"
        Me.StraightLine2.Thickness = 1
        '
        'ButtonSet
        '
        Me.ButtonSet.Location = New System.Drawing.Point(147, 101)
        Me.ButtonSet.Name = "ButtonSet"
        Me.ButtonSet.Size = New System.Drawing.Size(90, 23)
        Me.ButtonSet.TabIndex = 7
        Me.ButtonSet.Text = "&Set"
        Me.ButtonSet.UseVisualStyleBackColor = True
        '
        'ButtonAutoPopulate
        '
        Me.ButtonAutoPopulate.Location = New System.Drawing.Point(12, 101)
        Me.ButtonAutoPopulate.Name = "ButtonAutoPopulate"
        Me.ButtonAutoPopulate.Size = New System.Drawing.Size(90, 23)
        Me.ButtonAutoPopulate.TabIndex = 12
        Me.ButtonAutoPopulate.Text = "&Auto Load"
        Me.ButtonAutoPopulate.UseVisualStyleBackColor = True
        '
        'ButtonAddToList
        '
        Me.ButtonAddToList.Location = New System.Drawing.Point(190, 36)
        Me.ButtonAddToList.Name = "ButtonAddToList"
        Me.ButtonAddToList.Size = New System.Drawing.Size(90, 23)
        Me.ButtonAddToList.TabIndex = 13
        Me.ButtonAddToList.Text = "&Add to List"
        Me.ButtonAddToList.UseVisualStyleBackColor = True
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "hours"
        Me.DataColumn3.ColumnName = "hours"
        Me.DataColumn3.DataType = GetType(Double)
        Me.DataColumn3.DefaultValue = 0
        '
        'active
        '
        Me.active.DataPropertyName = "active"
        Me.active.HeaderText = "Active"
        Me.active.Name = "active"
        Me.active.ReadOnly = True
        '
        'DtDataGridViewTextBoxColumn
        '
        Me.DtDataGridViewTextBoxColumn.DataPropertyName = "dt"
        Me.DtDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.DtDataGridViewTextBoxColumn.Name = "DtDataGridViewTextBoxColumn"
        Me.DtDataGridViewTextBoxColumn.ReadOnly = True
        '
        'hours
        '
        Me.hours.DataPropertyName = "hours"
        Me.hours.HeaderText = "Hours"
        Me.hours.Name = "hours"
        Me.hours.ReadOnly = True
        '
        'AutoTimeOff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 284)
        Me.Controls.Add(Me.ButtonAddToList)
        Me.Controls.Add(Me.ButtonAutoPopulate)
        Me.Controls.Add(Me.ButtonSet)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimeStart)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.DataGridPayPeriods)
        Me.Controls.Add(Me.StraightLine2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AutoTimeOff"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Time Off Days"
        CType(Me.DataGridPayPeriods, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeOffDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridPayPeriods As DataGridView
    Friend WithEvents ButtonClose As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents DateTimeStart As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents StraightLine2 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents ButtonSet As Button
    Friend WithEvents DataSet As DataSet
    Friend WithEvents TimeOffDates As DataTable
    Friend WithEvents DataColumn1 As DataColumn
    Friend WithEvents DataColumn2 As DataColumn
    Friend WithEvents ButtonAutoPopulate As Button
    Friend WithEvents ButtonAddToList As Button
    Friend WithEvents active As DataGridViewCheckBoxColumn
    Friend WithEvents DtDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents hours As DataGridViewTextBoxColumn
    Friend WithEvents DataColumn3 As DataColumn
End Class
