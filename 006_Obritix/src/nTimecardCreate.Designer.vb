<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class nTimecardCreate
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Data = New DataCache.Data()
        Me.Employee_masterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.CheckAllEmployees = New System.Windows.Forms.CheckBox()
        Me.ComboEmployee = New System.Windows.Forms.ComboBox()
        Me.CheckWorkCode = New System.Windows.Forms.CheckBox()
        Me.ComboWorkCode = New System.Windows.Forms.ComboBox()
        Me.ButtonViewTimeCards = New System.Windows.Forms.Button()
        Me.ButtonGenerate = New System.Windows.Forms.Button()
        Me.StraightLine1 = New LineControls.Microsoft.Samples.StraightLine()
        Me.ComboExportType = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextSystemI = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextCompanyLib = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboPRType = New System.Windows.Forms.ComboBox()
        Me.StraightLine2 = New LineControls.Microsoft.Samples.StraightLine()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextCompanyCode = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBatchNumber = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextTimeOffCode = New System.Windows.Forms.TextBox()
        Me.StraightLine3 = New LineControls.Microsoft.Samples.StraightLine()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.StraightLine4 = New LineControls.Microsoft.Samples.StraightLine()
        Me.ButtonExportTimeCards = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ExportTimeCardsBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Employee_masterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Employee_masterBindingSource
        '
        Me.Employee_masterBindingSource.DataMember = "employee_master"
        Me.Employee_masterBindingSource.DataSource = Me.Data
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Pay Period"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(120, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker1.TabIndex = 1
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(225, 12)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker2.TabIndex = 2
        '
        'CheckAllEmployees
        '
        Me.CheckAllEmployees.AutoSize = True
        Me.CheckAllEmployees.Location = New System.Drawing.Point(12, 44)
        Me.CheckAllEmployees.Name = "CheckAllEmployees"
        Me.CheckAllEmployees.Size = New System.Drawing.Size(90, 17)
        Me.CheckAllEmployees.TabIndex = 3
        Me.CheckAllEmployees.Text = "All Employees"
        Me.CheckAllEmployees.UseVisualStyleBackColor = True
        '
        'ComboEmployee
        '
        Me.ComboEmployee.DataSource = Me.Employee_masterBindingSource
        Me.ComboEmployee.DisplayMember = "em_name"
        Me.ComboEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboEmployee.FormattingEnabled = True
        Me.ComboEmployee.Location = New System.Drawing.Point(120, 42)
        Me.ComboEmployee.Name = "ComboEmployee"
        Me.ComboEmployee.Size = New System.Drawing.Size(200, 21)
        Me.ComboEmployee.TabIndex = 4
        Me.ComboEmployee.ValueMember = "em_eid"
        '
        'CheckWorkCode
        '
        Me.CheckWorkCode.AutoSize = True
        Me.CheckWorkCode.Location = New System.Drawing.Point(12, 73)
        Me.CheckWorkCode.Name = "CheckWorkCode"
        Me.CheckWorkCode.Size = New System.Drawing.Size(77, 17)
        Me.CheckWorkCode.TabIndex = 5
        Me.CheckWorkCode.Text = "Work Code"
        Me.CheckWorkCode.UseVisualStyleBackColor = True
        '
        'ComboWorkCode
        '
        Me.ComboWorkCode.DataSource = Me.Data.workcode_master
        Me.ComboWorkCode.DisplayMember = "wm_desc"
        Me.ComboWorkCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboWorkCode.Enabled = False
        Me.ComboWorkCode.FormattingEnabled = True
        Me.ComboWorkCode.Location = New System.Drawing.Point(120, 71)
        Me.ComboWorkCode.Name = "ComboWorkCode"
        Me.ComboWorkCode.Size = New System.Drawing.Size(200, 21)
        Me.ComboWorkCode.TabIndex = 6
        Me.ComboWorkCode.ValueMember = "wm_wcid"
        '
        'ButtonViewTimeCards
        '
        Me.ButtonViewTimeCards.Location = New System.Drawing.Point(340, 11)
        Me.ButtonViewTimeCards.Name = "ButtonViewTimeCards"
        Me.ButtonViewTimeCards.Size = New System.Drawing.Size(160, 23)
        Me.ButtonViewTimeCards.TabIndex = 7
        Me.ButtonViewTimeCards.Text = "&View Time Cards"
        Me.ButtonViewTimeCards.UseVisualStyleBackColor = True
        '
        'ButtonGenerate
        '
        Me.ButtonGenerate.Location = New System.Drawing.Point(340, 41)
        Me.ButtonGenerate.Name = "ButtonGenerate"
        Me.ButtonGenerate.Size = New System.Drawing.Size(160, 23)
        Me.ButtonGenerate.TabIndex = 8
        Me.ButtonGenerate.Text = "&Print Time Cards"
        Me.ButtonGenerate.UseVisualStyleBackColor = True
        '
        'StraightLine1
        '
        Me.StraightLine1.AntiAlias = True
        Me.StraightLine1.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine1.ForeColor = System.Drawing.Color.Silver
        Me.StraightLine1.LineType = LineControls.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine1.Location = New System.Drawing.Point(12, 100)
        Me.StraightLine1.Name = "StraightLine1"
        Me.StraightLine1.Size = New System.Drawing.Size(488, 10)
        Me.StraightLine1.TabIndex = 9
        Me.StraightLine1.Text = "StraightLine1"
        Me.StraightLine1.Thickness = 1
        '
        'ComboExportType
        '
        Me.ComboExportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboExportType.FormattingEnabled = True
        Me.ComboExportType.Items.AddRange(New Object() {"AgVantage", "ADP"})
        Me.ComboExportType.Location = New System.Drawing.Point(12, 116)
        Me.ComboExportType.Name = "ComboExportType"
        Me.ComboExportType.Size = New System.Drawing.Size(150, 21)
        Me.ComboExportType.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "System i"
        '
        'TextSystemI
        '
        Me.TextSystemI.Location = New System.Drawing.Point(120, 147)
        Me.TextSystemI.Name = "TextSystemI"
        Me.TextSystemI.Size = New System.Drawing.Size(120, 20)
        Me.TextSystemI.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Company Library"
        '
        'TextCompanyLib
        '
        Me.TextCompanyLib.Location = New System.Drawing.Point(120, 174)
        Me.TextCompanyLib.Name = "TextCompanyLib"
        Me.TextCompanyLib.Size = New System.Drawing.Size(120, 20)
        Me.TextCompanyLib.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Payroll Type"
        '
        'ComboPRType
        '
        Me.ComboPRType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPRType.FormattingEnabled = True
        Me.ComboPRType.Items.AddRange(New Object() {"Bi-Weekly", "Semi-Monthly", "Weekly"})
        Me.ComboPRType.Location = New System.Drawing.Point(120, 201)
        Me.ComboPRType.Name = "ComboPRType"
        Me.ComboPRType.Size = New System.Drawing.Size(120, 21)
        Me.ComboPRType.TabIndex = 16
        '
        'StraightLine2
        '
        Me.StraightLine2.AntiAlias = True
        Me.StraightLine2.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine2.ForeColor = System.Drawing.Color.Silver
        Me.StraightLine2.LineType = LineControls.Microsoft.Samples.StraightLineTypes.Vertical
        Me.StraightLine2.Location = New System.Drawing.Point(250, 145)
        Me.StraightLine2.Name = "StraightLine2"
        Me.StraightLine2.Size = New System.Drawing.Size(10, 80)
        Me.StraightLine2.TabIndex = 17
        Me.StraightLine2.Text = "StraightLine2"
        Me.StraightLine2.Thickness = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(270, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Company Code"
        '
        'TextCompanyCode
        '
        Me.TextCompanyCode.Location = New System.Drawing.Point(380, 147)
        Me.TextCompanyCode.Name = "TextCompanyCode"
        Me.TextCompanyCode.Size = New System.Drawing.Size(120, 20)
        Me.TextCompanyCode.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(270, 177)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Batch Number"
        '
        'TextBatchNumber
        '
        Me.TextBatchNumber.Location = New System.Drawing.Point(380, 174)
        Me.TextBatchNumber.Name = "TextBatchNumber"
        Me.TextBatchNumber.Size = New System.Drawing.Size(120, 20)
        Me.TextBatchNumber.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(270, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Time Off Code"
        '
        'TextTimeOffCode
        '
        Me.TextTimeOffCode.Location = New System.Drawing.Point(380, 201)
        Me.TextTimeOffCode.Name = "TextTimeOffCode"
        Me.TextTimeOffCode.Size = New System.Drawing.Size(120, 20)
        Me.TextTimeOffCode.TabIndex = 23
        '
        'StraightLine3
        '
        Me.StraightLine3.AntiAlias = True
        Me.StraightLine3.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine3.ForeColor = System.Drawing.Color.Silver
        Me.StraightLine3.LineType = LineControls.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine3.Location = New System.Drawing.Point(12, 232)
        Me.StraightLine3.Name = "StraightLine3"
        Me.StraightLine3.Size = New System.Drawing.Size(488, 10)
        Me.StraightLine3.TabIndex = 24
        Me.StraightLine3.Text = "StraightLine3"
        Me.StraightLine3.Thickness = 1
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(12, 248)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(488, 18)
        Me.ProgressBar.TabIndex = 25
        '
        'StraightLine4
        '
        Me.StraightLine4.AntiAlias = True
        Me.StraightLine4.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine4.ForeColor = System.Drawing.Color.Silver
        Me.StraightLine4.LineType = LineControls.Microsoft.Samples.StraightLineTypes.DoubleLine
        Me.StraightLine4.Location = New System.Drawing.Point(12, 272)
        Me.StraightLine4.Name = "StraightLine4"
        Me.StraightLine4.Size = New System.Drawing.Size(488, 11)
        Me.StraightLine4.TabIndex = 26
        Me.StraightLine4.Text = "StraightLine4"
        Me.StraightLine4.Thickness = 1
        '
        'ButtonExportTimeCards
        '
        Me.ButtonExportTimeCards.Location = New System.Drawing.Point(12, 289)
        Me.ButtonExportTimeCards.Name = "ButtonExportTimeCards"
        Me.ButtonExportTimeCards.Size = New System.Drawing.Size(250, 23)
        Me.ButtonExportTimeCards.TabIndex = 27
        Me.ButtonExportTimeCards.Text = "&Export Time Cards"
        Me.ButtonExportTimeCards.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(425, 289)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClose.TabIndex = 28
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ExportTimeCardsBackgroundWorker
        '
        Me.ExportTimeCardsBackgroundWorker.WorkerReportsProgress = True
        '
        'nTimecardCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(512, 324)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonExportTimeCards)
        Me.Controls.Add(Me.StraightLine4)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.StraightLine3)
        Me.Controls.Add(Me.TextTimeOffCode)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBatchNumber)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextCompanyCode)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.StraightLine2)
        Me.Controls.Add(Me.ComboPRType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextCompanyLib)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextSystemI)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboExportType)
        Me.Controls.Add(Me.StraightLine1)
        Me.Controls.Add(Me.ButtonGenerate)
        Me.Controls.Add(Me.ButtonViewTimeCards)
        Me.Controls.Add(Me.ComboWorkCode)
        Me.Controls.Add(Me.CheckWorkCode)
        Me.Controls.Add(Me.ComboEmployee)
        Me.Controls.Add(Me.CheckAllEmployees)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "nTimecardCreate"
        Me.Text = "nTimecardCreate"
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Employee_masterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
