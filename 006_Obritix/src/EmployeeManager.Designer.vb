Partial Class EmployeeManager
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridEmployees As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents StraightLine1 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents ErrorPro As System.Windows.Forms.ErrorProvider
    Friend WithEvents em_eid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents em_export As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents em_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TdeidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TdwcidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TdhoursDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TextSickRemaining As System.Windows.Forms.TextBox
    Friend WithEvents TextVacationRemaining As System.Windows.Forms.TextBox
    Friend WithEvents TextTotalHours As System.Windows.Forms.TextBox
    Friend WithEvents TextOvertime As System.Windows.Forms.TextBox
    Friend WithEvents TextRegHours As System.Windows.Forms.TextBox
    Friend WithEvents LabelVSRemaining As System.Windows.Forms.Label
    Friend WithEvents ButtonRefresh As System.Windows.Forms.Button
    Friend WithEvents StraightLine6 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents ButtonTimeoff As Button
    Friend WithEvents ButtonManualEntry As Button
    Friend WithEvents StraightLine5 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents ButtonMarkInactive As System.Windows.Forms.Button
    Friend WithEvents ButtonMarkActive As System.Windows.Forms.Button
    Friend WithEvents ButtonEditTransaction As Button
    Friend WithEvents StraightLine3 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents DateTimeEnd As DateTimePicker
    Friend WithEvents DateTimeStart As DateTimePicker
    Friend WithEvents DataGridTimecard As DataGridView
    Friend WithEvents StraightLine4 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents CheckHR As CheckBox
    Friend WithEvents ButtonClearDefaults As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents StraightLine7 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents DataGridTimeDefault As DataGridView
    Friend WithEvents CheckAllowEdit As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TextCardNumber As TextBox
    Friend WithEvents TextEmployeeID As TextBox
    Friend WithEvents TextLastName As TextBox
    Friend WithEvents TextFirstName As TextBox
    Friend WithEvents TextPassword1 As TextBox
    Friend WithEvents TextEmailAddress As TextBox
    Friend WithEvents ComboDefaultWorkcode As ComboBox
    Friend WithEvents LabelDefaultWorkcode As Label
    Friend WithEvents ButtonPermission As Button
    Friend WithEvents StraightLine2 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents CheckSuperUser As CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Data = New DataCache.Data()
        Me.DS1 = New System.Data.DataSet()
        Me.employeeList = New System.Data.DataTable()
        Me.timeoffList = New System.Data.DataTable()
        Me.Employee_masterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TimeOffBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Workcode_masterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Employee_subordinateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorPro = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.EmpMastBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.EmpInfoBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.EmpSubsBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.TextEmployeeFilter = New System.Windows.Forms.TextBox()
        Me.ButtonFilterEmployees = New System.Windows.Forms.Button()
        Me.DataGridEmployees = New System.Windows.Forms.DataGridView()
        Me.LabelEmpID = New System.Windows.Forms.Label()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.PictureBusy = New System.Windows.Forms.PictureBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimeStart = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimeEnd = New System.Windows.Forms.DateTimePicker()
        Me.ButtonRefresh = New System.Windows.Forms.Button()
        Me.ButtonLockPR = New System.Windows.Forms.Button()
        Me.CheckApproved = New System.Windows.Forms.CheckBox()
        Me.DataGridTimecard = New System.Windows.Forms.DataGridView()
        Me.DataGridtimeoff = New System.Windows.Forms.DataGridView()
        Me.ButtonEditTransaction = New System.Windows.Forms.Button()
        Me.ButtonMarkInactive = New System.Windows.Forms.Button()
        Me.ButtonMarkActive = New System.Windows.Forms.Button()
        Me.ButtonReallocate = New System.Windows.Forms.Button()
        Me.ButtonManualEntry = New System.Windows.Forms.Button()
        Me.ButtonTimeoff = New System.Windows.Forms.Button()
        Me.ButtonLunch = New System.Windows.Forms.Button()
        Me.ButtonApprove = New System.Windows.Forms.Button()
        Me.ButtonAutoHolidays = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextRegHours = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextOvertime = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextTotalHours = New System.Windows.Forms.TextBox()
        Me.LabelVSRemaining = New System.Windows.Forms.Label()
        Me.TextVacationRemaining = New System.Windows.Forms.TextBox()
        Me.TextSickRemaining = New System.Windows.Forms.TextBox()
        Me.LabelFirstname = New System.Windows.Forms.Label()
        Me.TextFirstName = New System.Windows.Forms.TextBox()
        Me.LabelLastname = New System.Windows.Forms.Label()
        Me.TextLastName = New System.Windows.Forms.TextBox()
        Me.LabelEmployeeID = New System.Windows.Forms.Label()
        Me.TextEmployeeID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextCardNumber = New System.Windows.Forms.TextBox()
        Me.LabelEmailAddress = New System.Windows.Forms.Label()
        Me.TextEmailAddress = New System.Windows.Forms.TextBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.TextPassword1 = New System.Windows.Forms.TextBox()
        Me.LabelDOH = New System.Windows.Forms.Label()
        Me.DateTimeHire = New System.Windows.Forms.DateTimePicker()
        Me.LabelDefaultWorkcode = New System.Windows.Forms.Label()
        Me.ComboDefaultWorkcode = New System.Windows.Forms.ComboBox()
        Me.LabelManager = New System.Windows.Forms.Label()
        Me.CheckEnabled = New System.Windows.Forms.CheckBox()
        Me.CheckAdmin = New System.Windows.Forms.CheckBox()
        Me.CheckSuperUser = New System.Windows.Forms.CheckBox()
        Me.CheckHR = New System.Windows.Forms.CheckBox()
        Me.CheckAllowEdit = New System.Windows.Forms.CheckBox()
        Me.CheckRemoteAccess = New System.Windows.Forms.CheckBox()
        Me.CheckWorkCodeADP = New System.Windows.Forms.CheckBox()
        Me.CheckNoPunchIO = New System.Windows.Forms.CheckBox()
        Me.CheckPreventActivation = New System.Windows.Forms.CheckBox()
        Me.CheckAutoTimeOff = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextHoursAllowed = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboEmployeePR = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextEmpPayType = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextFullTime = New System.Windows.Forms.TextBox()
        Me.GroupiSeriesUser = New System.Windows.Forms.GroupBox()
        Me.TextiSeriesUser = New System.Windows.Forms.TextBox()
        Me.GroupPRid = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextExportID = New System.Windows.Forms.TextBox()
        Me.GroupASiADP = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextVacationPolicy = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextSickPolicy = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridTimeDefault = New System.Windows.Forms.DataGridView()
        Me.ButtonClrDefaults = New System.Windows.Forms.Button()
        Me.ButtonPermission = New System.Windows.Forms.Button()
        Me.LabelSubordinates = New System.Windows.Forms.Label()
        Me.TextEmployeeSubordinateFilter = New System.Windows.Forms.TextBox()
        Me.ButtonFilterSubordinates = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.DataGridSubordinates = New System.Windows.Forms.DataGridView()
        Me.employee_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.employee_export = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.employee_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.time_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TmeidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TmdateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TminDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TmoutDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TmhoursDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TmwcidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tm_desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tm_note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tm_status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TmmgrchkDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TmmgrtsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tm_lockout = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tm_error = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tm_computerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.timeoff_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_eid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_toid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_date1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_desc1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_hours1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_mgrchk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_mgrts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_lockout = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.to_error = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.td_eid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.es_eid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.es_subordinate = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.es_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Employee_masterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeOffBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Workcode_masterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Employee_subordinateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBusy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridTimecard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridtimeoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridTimeDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridSubordinates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupiSeriesUser.SuspendLayout()
        Me.GroupPRid.SuspendLayout()
        Me.GroupASiADP.SuspendLayout()
        Me.SuspendLayout()
        '
        'Data
        '
        Me.Data.DataSetName = "Data"
        Me.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS1
        '
        Me.DS1.DataSetName = "DS1"
        Me.DS1.Tables.AddRange(New System.Data.DataTable() {Me.employeeList, Me.timeoffList})
        '
        'employeeList
        '
        Me.employeeList.TableName = "employeeList"
        Me.employeeList.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3})
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "employee_id"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "employee_name"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "employee_export"
        Me.DataColumn3.DataType = GetType(Integer)
        '
        'timeoffList
        '
        Me.timeoffList.TableName = "timeoffList"
        Me.timeoffList.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16})
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "to_status"
        Me.DataColumn4.DataType = GetType(Short)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "to_note"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "to_tid"
        Me.DataColumn6.DataType = GetType(Integer)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "to_eid"
        Me.DataColumn7.DataType = GetType(Integer)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "to_toid"
        Me.DataColumn8.DataType = GetType(Integer)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "to_date"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "to_desc"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "to_hours"
        Me.DataColumn11.DataType = GetType(Double)
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "to_type"
        Me.DataColumn12.DataType = GetType(Short)
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "to_mgrchk"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "to_mgrts"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "to_lockout"
        Me.DataColumn15.DataType = GetType(Byte)
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "to_error"
        Me.DataColumn16.DataType = GetType(Boolean)
        '
        'Employee_masterBindingSource
        '
        Me.Employee_masterBindingSource.DataMember = "employeeList"
        Me.Employee_masterBindingSource.DataSource = Me.DS1
        '
        'TimeOffBindingSource
        '
        Me.TimeOffBindingSource.DataMember = "timeoffList"
        Me.TimeOffBindingSource.DataSource = Me.DS1
        '
        'Workcode_masterBindingSource
        '
        Me.Workcode_masterBindingSource.DataMember = "workcode_master"
        Me.Workcode_masterBindingSource.DataSource = Me.Data
        '
        'Employee_subordinateBindingSource
        '
        Me.Employee_subordinateBindingSource.DataMember = "subordinates"
        Me.Employee_subordinateBindingSource.DataSource = Me.Data
        '
        'ErrorPro
        '
        Me.ErrorPro.ContainerControl = Me
        '
        'TextEmployeeFilter
        '
        Me.TextEmployeeFilter.Location = New System.Drawing.Point(12, 12)
        Me.TextEmployeeFilter.Name = "TextEmployeeFilter"
        Me.TextEmployeeFilter.Size = New System.Drawing.Size(170, 20)
        Me.TextEmployeeFilter.TabIndex = 1
        '
        'ButtonFilterEmployees
        '
        Me.ButtonFilterEmployees.Location = New System.Drawing.Point(188, 10)
        Me.ButtonFilterEmployees.Name = "ButtonFilterEmployees"
        Me.ButtonFilterEmployees.Size = New System.Drawing.Size(70, 25)
        Me.ButtonFilterEmployees.TabIndex = 2
        Me.ButtonFilterEmployees.Text = "&Filter"
        Me.ButtonFilterEmployees.UseVisualStyleBackColor = True
        '
        'DataGridEmployees
        '
        Me.DataGridEmployees.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.DataGridEmployees.AllowUserToAddRows = False
        Me.DataGridEmployees.AllowUserToDeleteRows = False
        Me.DataGridEmployees.AutoGenerateColumns = False
        Me.DataGridEmployees.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridEmployees.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.employee_id, Me.employee_export, Me.employee_name})
        Me.DataGridEmployees.Location = New System.Drawing.Point(12, 40)
        Me.DataGridEmployees.MultiSelect = False
        Me.DataGridEmployees.Name = "DataGridEmployees"
        Me.DataGridEmployees.ReadOnly = True
        Me.DataGridEmployees.RowHeadersVisible = False
        Me.DataGridEmployees.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridEmployees.Size = New System.Drawing.Size(246, 560)
        Me.DataGridEmployees.TabIndex = 3
        '
        'employee_id
        '
        Me.employee_id.DataPropertyName = "employee_id"
        Me.employee_id.HeaderText = "EID"
        Me.employee_id.Name = "employee_id"
        Me.employee_id.Visible = False
        '
        'employee_export
        '
        Me.employee_export.DataPropertyName = "employee_export"
        Me.employee_export.HeaderText = "ID"
        Me.employee_export.Name = "employee_export"
        Me.employee_export.Width = 55
        '
        'employee_name
        '
        Me.employee_name.DataPropertyName = "employee_name"
        Me.employee_name.HeaderText = "Name"
        Me.employee_name.Name = "employee_name"
        Me.employee_name.Width = 170
        '
        'LabelEmpID
        '
        Me.LabelEmpID.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.LabelEmpID.AutoSize = True
        Me.LabelEmpID.Location = New System.Drawing.Point(12, 606)
        Me.LabelEmpID.Name = "LabelEmpID"
        Me.LabelEmpID.Size = New System.Drawing.Size(70, 13)
        Me.LabelEmpID.TabIndex = 4
        Me.LabelEmpID.Text = "Employee ID:"
        Me.LabelEmpID.Visible = False
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonAdd.Location = New System.Drawing.Point(12, 626)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(78, 25)
        Me.ButtonAdd.TabIndex = 5
        Me.ButtonAdd.Text = "&Add"
        Me.ButtonAdd.UseVisualStyleBackColor = True
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonDelete.Location = New System.Drawing.Point(96, 626)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(78, 25)
        Me.ButtonDelete.TabIndex = 6
        Me.ButtonDelete.Text = "&Delete"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonSave.Location = New System.Drawing.Point(180, 626)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(78, 25)
        Me.ButtonSave.TabIndex = 7
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'PictureBusy
        '
        Me.PictureBusy.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.PictureBusy.Location = New System.Drawing.Point(12, 658)
        Me.PictureBusy.Name = "PictureBusy"
        Me.PictureBusy.Size = New System.Drawing.Size(16, 16)
        Me.PictureBusy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBusy.TabIndex = 8
        Me.PictureBusy.TabStop = False
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.ButtonClose.Location = New System.Drawing.Point(1094, 652)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(78, 25)
        Me.ButtonClose.TabIndex = 9
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'TabControl
        '
        Me.TabControl.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TabControl.Location = New System.Drawing.Point(270, 12)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(902, 634)
        Me.TabControl.TabIndex = 10
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage2)
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(894, 608)
        Me.TabPage1.TabIndex = 11
        Me.TabPage1.Text = "Time Card"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.DateTimeStart)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.DateTimeEnd)
        Me.TabPage1.Controls.Add(Me.ButtonRefresh)
        Me.TabPage1.Controls.Add(Me.ButtonLockPR)
        Me.TabPage1.Controls.Add(Me.CheckApproved)
        Me.TabPage1.Controls.Add(Me.DataGridTimecard)
        Me.TabPage1.Controls.Add(Me.DataGridtimeoff)
        Me.TabPage1.Controls.Add(Me.ButtonEditTransaction)
        Me.TabPage1.Controls.Add(Me.ButtonMarkInactive)
        Me.TabPage1.Controls.Add(Me.ButtonMarkActive)
        Me.TabPage1.Controls.Add(Me.ButtonReallocate)
        Me.TabPage1.Controls.Add(Me.ButtonManualEntry)
        Me.TabPage1.Controls.Add(Me.ButtonTimeoff)
        Me.TabPage1.Controls.Add(Me.ButtonLunch)
        Me.TabPage1.Controls.Add(Me.ButtonApprove)
        Me.TabPage1.Controls.Add(Me.ButtonAutoHolidays)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TextRegHours)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextOvertime)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TextTotalHours)
        Me.TabPage1.Controls.Add(Me.LabelVSRemaining)
        Me.TabPage1.Controls.Add(Me.TextVacationRemaining)
        Me.TabPage1.Controls.Add(Me.TextSickRemaining)
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(894, 608)
        Me.TabPage3.TabIndex = 12
        Me.TabPage3.Text = "Employee"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.Controls.Add(Me.LabelFirstname)
        Me.TabPage3.Controls.Add(Me.TextFirstName)
        Me.TabPage3.Controls.Add(Me.LabelLastname)
        Me.TabPage3.Controls.Add(Me.TextLastName)
        Me.TabPage3.Controls.Add(Me.LabelEmployeeID)
        Me.TabPage3.Controls.Add(Me.TextEmployeeID)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.TextCardNumber)
        Me.TabPage3.Controls.Add(Me.LabelEmailAddress)
        Me.TabPage3.Controls.Add(Me.TextEmailAddress)
        Me.TabPage3.Controls.Add(Me.LabelPassword)
        Me.TabPage3.Controls.Add(Me.TextPassword1)
        Me.TabPage3.Controls.Add(Me.LabelDOH)
        Me.TabPage3.Controls.Add(Me.DateTimeHire)
        Me.TabPage3.Controls.Add(Me.LabelDefaultWorkcode)
        Me.TabPage3.Controls.Add(Me.ComboDefaultWorkcode)
        Me.TabPage3.Controls.Add(Me.LabelManager)
        Me.TabPage3.Controls.Add(Me.CheckEnabled)
        Me.TabPage3.Controls.Add(Me.CheckAdmin)
        Me.TabPage3.Controls.Add(Me.CheckSuperUser)
        Me.TabPage3.Controls.Add(Me.CheckHR)
        Me.TabPage3.Controls.Add(Me.CheckAllowEdit)
        Me.TabPage3.Controls.Add(Me.CheckRemoteAccess)
        Me.TabPage3.Controls.Add(Me.CheckWorkCodeADP)
        Me.TabPage3.Controls.Add(Me.CheckNoPunchIO)
        Me.TabPage3.Controls.Add(Me.CheckPreventActivation)
        Me.TabPage3.Controls.Add(Me.CheckAutoTimeOff)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.TextHoursAllowed)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.GroupiSeriesUser)
        Me.TabPage3.Controls.Add(Me.GroupPRid)
        Me.TabPage3.Controls.Add(Me.GroupASiADP)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.DataGridTimeDefault)
        Me.TabPage3.Controls.Add(Me.ButtonClrDefaults)
        Me.TabPage3.Controls.Add(Me.ButtonPermission)
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(894, 608)
        Me.TabPage2.TabIndex = 13
        Me.TabPage2.Text = "Subordinates"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Controls.Add(Me.LabelSubordinates)
        Me.TabPage2.Controls.Add(Me.TextEmployeeSubordinateFilter)
        Me.TabPage2.Controls.Add(Me.ButtonFilterSubordinates)
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.Controls.Add(Me.DataGridSubordinates)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "From"
        '
        'DateTimeStart
        '
        Me.DateTimeStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimeStart.Location = New System.Drawing.Point(44, 9)
        Me.DateTimeStart.Name = "DateTimeStart"
        Me.DateTimeStart.Size = New System.Drawing.Size(100, 20)
        Me.DateTimeStart.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(154, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "To"
        '
        'DateTimeEnd
        '
        Me.DateTimeEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimeEnd.Location = New System.Drawing.Point(178, 9)
        Me.DateTimeEnd.Name = "DateTimeEnd"
        Me.DateTimeEnd.Size = New System.Drawing.Size(100, 20)
        Me.DateTimeEnd.TabIndex = 17
        '
        'ButtonRefresh
        '
        Me.ButtonRefresh.Location = New System.Drawing.Point(288, 7)
        Me.ButtonRefresh.Name = "ButtonRefresh"
        Me.ButtonRefresh.Size = New System.Drawing.Size(80, 25)
        Me.ButtonRefresh.TabIndex = 18
        Me.ButtonRefresh.Text = "&Refresh"
        Me.ButtonRefresh.UseVisualStyleBackColor = True
        '
        'ButtonLockPR
        '
        Me.ButtonLockPR.Image = Global.Obritix.My.Resources.Resources.lock
        Me.ButtonLockPR.Location = New System.Drawing.Point(374, 7)
        Me.ButtonLockPR.Name = "ButtonLockPR"
        Me.ButtonLockPR.Size = New System.Drawing.Size(32, 25)
        Me.ButtonLockPR.TabIndex = 19
        Me.ButtonLockPR.UseVisualStyleBackColor = True
        '
        'CheckApproved
        '
        Me.CheckApproved.AutoSize = True
        Me.CheckApproved.Location = New System.Drawing.Point(418, 11)
        Me.CheckApproved.Name = "CheckApproved"
        Me.CheckApproved.Size = New System.Drawing.Size(84, 17)
        Me.CheckApproved.TabIndex = 20
        Me.CheckApproved.Text = "Approved"
        Me.CheckApproved.UseVisualStyleBackColor = True
        '
        'DataGridTimecard
        '
        Me.DataGridTimecard.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.DataGridTimecard.AllowUserToAddRows = False
        Me.DataGridTimecard.AllowUserToDeleteRows = False
        Me.DataGridTimecard.AutoGenerateColumns = False
        Me.DataGridTimecard.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridTimecard.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.time_id, Me.TmeidDataGridViewTextBoxColumn, Me.TmdateDataGridViewTextBoxColumn, Me.TminDataGridViewTextBoxColumn, Me.TmoutDataGridViewTextBoxColumn, Me.TmhoursDataGridViewTextBoxColumn, Me.TmwcidDataGridViewTextBoxColumn, Me.tm_desc, Me.tm_note, Me.tm_status, Me.TmmgrchkDataGridViewTextBoxColumn, Me.TmmgrtsDataGridViewTextBoxColumn, Me.tm_lockout, Me.tm_error, Me.tm_computerName})
        Me.DataGridTimecard.DataMember = "time_card"
        Me.DataGridTimecard.DataSource = Me.Data
        Me.DataGridTimecard.Location = New System.Drawing.Point(6, 38)
        Me.DataGridTimecard.MultiSelect = True
        Me.DataGridTimecard.Name = "DataGridTimecard"
        Me.DataGridTimecard.ReadOnly = True
        Me.DataGridTimecard.RowHeadersVisible = False
        Me.DataGridTimecard.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridTimecard.Size = New System.Drawing.Size(880, 292)
        Me.DataGridTimecard.TabIndex = 21
        '
        'time_id
        '
        Me.time_id.DataPropertyName = "tm_tid"
        Me.time_id.HeaderText = "ID"
        Me.time_id.Name = "time_id"
        Me.time_id.Width = 55
        '
        'TmeidDataGridViewTextBoxColumn
        '
        Me.TmeidDataGridViewTextBoxColumn.DataPropertyName = "tm_eid"
        Me.TmeidDataGridViewTextBoxColumn.HeaderText = "EID"
        Me.TmeidDataGridViewTextBoxColumn.Name = "TmeidDataGridViewTextBoxColumn"
        Me.TmeidDataGridViewTextBoxColumn.Visible = False
        '
        'TmdateDataGridViewTextBoxColumn
        '
        Me.TmdateDataGridViewTextBoxColumn.DataPropertyName = "tm_date"
        Me.TmdateDataGridViewTextBoxColumn.DefaultCellStyle.Format = "d"
        Me.TmdateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.TmdateDataGridViewTextBoxColumn.Name = "TmdateDataGridViewTextBoxColumn"
        Me.TmdateDataGridViewTextBoxColumn.Width = 75
        '
        'TminDataGridViewTextBoxColumn
        '
        Me.TminDataGridViewTextBoxColumn.DataPropertyName = "tm_in"
        Me.TminDataGridViewTextBoxColumn.DefaultCellStyle.Format = "t"
        Me.TminDataGridViewTextBoxColumn.HeaderText = "In"
        Me.TminDataGridViewTextBoxColumn.Name = "TminDataGridViewTextBoxColumn"
        Me.TminDataGridViewTextBoxColumn.Width = 70
        '
        'TmoutDataGridViewTextBoxColumn
        '
        Me.TmoutDataGridViewTextBoxColumn.DataPropertyName = "tm_out"
        Me.TmoutDataGridViewTextBoxColumn.DefaultCellStyle.Format = "t"
        Me.TmoutDataGridViewTextBoxColumn.HeaderText = "Out"
        Me.TmoutDataGridViewTextBoxColumn.Name = "TmoutDataGridViewTextBoxColumn"
        Me.TmoutDataGridViewTextBoxColumn.Width = 70
        '
        'TmhoursDataGridViewTextBoxColumn
        '
        Me.TmhoursDataGridViewTextBoxColumn.DataPropertyName = "tm_hours"
        Me.TmhoursDataGridViewTextBoxColumn.DefaultCellStyle.Format = "N2"
        Me.TmhoursDataGridViewTextBoxColumn.HeaderText = "Hours"
        Me.TmhoursDataGridViewTextBoxColumn.Name = "TmhoursDataGridViewTextBoxColumn"
        Me.TmhoursDataGridViewTextBoxColumn.Width = 50
        '
        'TmwcidDataGridViewTextBoxColumn
        '
        Me.TmwcidDataGridViewTextBoxColumn.DataPropertyName = "tm_wcid"
        Me.TmwcidDataGridViewTextBoxColumn.HeaderText = "Work Code"
        Me.TmwcidDataGridViewTextBoxColumn.Name = "TmwcidDataGridViewTextBoxColumn"
        Me.TmwcidDataGridViewTextBoxColumn.Width = 70
        '
        'tm_desc
        '
        Me.tm_desc.DataPropertyName = "tm_desc"
        Me.tm_desc.HeaderText = "Description"
        Me.tm_desc.Name = "tm_desc"
        Me.tm_desc.Width = 130
        '
        'tm_note
        '
        Me.tm_note.DataPropertyName = "tm_note"
        Me.tm_note.HeaderText = "Note"
        Me.tm_note.Name = "tm_note"
        Me.tm_note.Width = 150
        '
        'tm_status
        '
        Me.tm_status.DataPropertyName = "tm_status"
        Me.tm_status.HeaderText = "Status"
        Me.tm_status.Name = "tm_status"
        Me.tm_status.Width = 45
        '
        'TmmgrchkDataGridViewTextBoxColumn
        '
        Me.TmmgrchkDataGridViewTextBoxColumn.DataPropertyName = "tm_mgrchk"
        Me.TmmgrchkDataGridViewTextBoxColumn.HeaderText = "Approved By"
        Me.TmmgrchkDataGridViewTextBoxColumn.Name = "TmmgrchkDataGridViewTextBoxColumn"
        Me.TmmgrchkDataGridViewTextBoxColumn.Width = 70
        '
        'TmmgrtsDataGridViewTextBoxColumn
        '
        Me.TmmgrtsDataGridViewTextBoxColumn.DataPropertyName = "tm_mgrts"
        Me.TmmgrtsDataGridViewTextBoxColumn.HeaderText = "Approved"
        Me.TmmgrtsDataGridViewTextBoxColumn.Name = "TmmgrtsDataGridViewTextBoxColumn"
        Me.TmmgrtsDataGridViewTextBoxColumn.Width = 110
        '
        'tm_lockout
        '
        Me.tm_lockout.DataPropertyName = "tm_lockout"
        Me.tm_lockout.HeaderText = "Lockout"
        Me.tm_lockout.Name = "tm_lockout"
        Me.tm_lockout.Visible = False
        '
        'tm_error
        '
        Me.tm_error.DataPropertyName = "tm_error"
        Me.tm_error.HeaderText = "Error"
        Me.tm_error.Name = "tm_error"
        Me.tm_error.Width = 40
        '
        'tm_computerName
        '
        Me.tm_computerName.DataPropertyName = "tm_computerName"
        Me.tm_computerName.HeaderText = "Computer"
        Me.tm_computerName.Name = "tm_computerName"
        Me.tm_computerName.Width = 100
        '
        'DataGridtimeoff
        '
        Me.DataGridtimeoff.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.DataGridtimeoff.AllowUserToAddRows = False
        Me.DataGridtimeoff.AllowUserToDeleteRows = False
        Me.DataGridtimeoff.AutoGenerateColumns = False
        Me.DataGridtimeoff.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridtimeoff.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.timeoff_id, Me.to_eid, Me.to_toid, Me.to_date1, Me.to_desc1, Me.to_hours1, Me.to_type, Me.to_note, Me.to_status, Me.to_mgrchk, Me.to_mgrts, Me.to_lockout, Me.to_error})
        Me.DataGridtimeoff.DataSource = Me.TimeOffBindingSource
        Me.DataGridtimeoff.Location = New System.Drawing.Point(6, 336)
        Me.DataGridtimeoff.MultiSelect = True
        Me.DataGridtimeoff.Name = "DataGridtimeoff"
        Me.DataGridtimeoff.ReadOnly = True
        Me.DataGridtimeoff.RowHeadersVisible = False
        Me.DataGridtimeoff.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridtimeoff.Size = New System.Drawing.Size(880, 150)
        Me.DataGridtimeoff.TabIndex = 22
        '
        'timeoff_id
        '
        Me.timeoff_id.DataPropertyName = "to_tid"
        Me.timeoff_id.HeaderText = "ID"
        Me.timeoff_id.Name = "timeoff_id"
        Me.timeoff_id.Width = 55
        '
        'to_eid
        '
        Me.to_eid.DataPropertyName = "to_eid"
        Me.to_eid.HeaderText = "EID"
        Me.to_eid.Name = "to_eid"
        Me.to_eid.Visible = False
        '
        'to_toid
        '
        Me.to_toid.DataPropertyName = "to_toid"
        Me.to_toid.HeaderText = "Type ID"
        Me.to_toid.Name = "to_toid"
        Me.to_toid.Visible = False
        '
        'to_date1
        '
        Me.to_date1.DataPropertyName = "to_date"
        Me.to_date1.HeaderText = "Date"
        Me.to_date1.Name = "to_date1"
        Me.to_date1.Width = 75
        '
        'to_desc1
        '
        Me.to_desc1.DataPropertyName = "to_desc"
        Me.to_desc1.HeaderText = "Time Off"
        Me.to_desc1.Name = "to_desc1"
        Me.to_desc1.Width = 130
        '
        'to_hours1
        '
        Me.to_hours1.DataPropertyName = "to_hours"
        Me.to_hours1.DefaultCellStyle.Format = "N2"
        Me.to_hours1.HeaderText = "Hours"
        Me.to_hours1.Name = "to_hours1"
        Me.to_hours1.Width = 50
        '
        'to_type
        '
        Me.to_type.DataPropertyName = "to_type"
        Me.to_type.HeaderText = "Type"
        Me.to_type.Name = "to_type"
        Me.to_type.Visible = False
        '
        'to_note
        '
        Me.to_note.DataPropertyName = "to_note"
        Me.to_note.HeaderText = "Note"
        Me.to_note.Name = "to_note"
        Me.to_note.Width = 150
        '
        'to_status
        '
        Me.to_status.DataPropertyName = "to_status"
        Me.to_status.HeaderText = "Status"
        Me.to_status.Name = "to_status"
        Me.to_status.Width = 45
        '
        'to_mgrchk
        '
        Me.to_mgrchk.DataPropertyName = "to_mgrchk"
        Me.to_mgrchk.HeaderText = "Approved By"
        Me.to_mgrchk.Name = "to_mgrchk"
        Me.to_mgrchk.Width = 70
        '
        'to_mgrts
        '
        Me.to_mgrts.DataPropertyName = "to_mgrts"
        Me.to_mgrts.HeaderText = "Approved"
        Me.to_mgrts.Name = "to_mgrts"
        Me.to_mgrts.Width = 110
        '
        'to_lockout
        '
        Me.to_lockout.DataPropertyName = "to_lockout"
        Me.to_lockout.HeaderText = "Lockout"
        Me.to_lockout.Name = "to_lockout"
        Me.to_lockout.Visible = False
        '
        'to_error
        '
        Me.to_error.DataPropertyName = "to_error"
        Me.to_error.HeaderText = "Error"
        Me.to_error.Name = "to_error"
        Me.to_error.Width = 40
        '
        'ButtonEditTransaction
        '
        Me.ButtonEditTransaction.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonEditTransaction.Location = New System.Drawing.Point(6, 494)
        Me.ButtonEditTransaction.Name = "ButtonEditTransaction"
        Me.ButtonEditTransaction.Size = New System.Drawing.Size(94, 25)
        Me.ButtonEditTransaction.TabIndex = 23
        Me.ButtonEditTransaction.Text = "&Edit"
        Me.ButtonEditTransaction.UseVisualStyleBackColor = True
        '
        'ButtonMarkInactive
        '
        Me.ButtonMarkInactive.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonMarkInactive.Location = New System.Drawing.Point(104, 494)
        Me.ButtonMarkInactive.Name = "ButtonMarkInactive"
        Me.ButtonMarkInactive.Size = New System.Drawing.Size(94, 25)
        Me.ButtonMarkInactive.TabIndex = 24
        Me.ButtonMarkInactive.Text = "Mark &Inactive"
        Me.ButtonMarkInactive.UseVisualStyleBackColor = True
        '
        'ButtonMarkActive
        '
        Me.ButtonMarkActive.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonMarkActive.Location = New System.Drawing.Point(202, 494)
        Me.ButtonMarkActive.Name = "ButtonMarkActive"
        Me.ButtonMarkActive.Size = New System.Drawing.Size(94, 25)
        Me.ButtonMarkActive.TabIndex = 25
        Me.ButtonMarkActive.Text = "Mark A&ctive"
        Me.ButtonMarkActive.UseVisualStyleBackColor = True
        '
        'ButtonReallocate
        '
        Me.ButtonReallocate.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonReallocate.Location = New System.Drawing.Point(300, 494)
        Me.ButtonReallocate.Name = "ButtonReallocate"
        Me.ButtonReallocate.Size = New System.Drawing.Size(94, 25)
        Me.ButtonReallocate.TabIndex = 26
        Me.ButtonReallocate.Text = "Rea&llocate"
        Me.ButtonReallocate.UseVisualStyleBackColor = True
        '
        'ButtonManualEntry
        '
        Me.ButtonManualEntry.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonManualEntry.Location = New System.Drawing.Point(398, 494)
        Me.ButtonManualEntry.Name = "ButtonManualEntry"
        Me.ButtonManualEntry.Size = New System.Drawing.Size(94, 25)
        Me.ButtonManualEntry.TabIndex = 27
        Me.ButtonManualEntry.Text = "&Manual Entry"
        Me.ButtonManualEntry.UseVisualStyleBackColor = True
        '
        'ButtonTimeoff
        '
        Me.ButtonTimeoff.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonTimeoff.Location = New System.Drawing.Point(496, 494)
        Me.ButtonTimeoff.Name = "ButtonTimeoff"
        Me.ButtonTimeoff.Size = New System.Drawing.Size(94, 25)
        Me.ButtonTimeoff.TabIndex = 28
        Me.ButtonTimeoff.Text = "&Time Off"
        Me.ButtonTimeoff.UseVisualStyleBackColor = True
        '
        'ButtonLunch
        '
        Me.ButtonLunch.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonLunch.Location = New System.Drawing.Point(594, 494)
        Me.ButtonLunch.Name = "ButtonLunch"
        Me.ButtonLunch.Size = New System.Drawing.Size(94, 25)
        Me.ButtonLunch.TabIndex = 29
        Me.ButtonLunch.Text = "L&unch"
        Me.ButtonLunch.UseVisualStyleBackColor = True
        '
        'ButtonApprove
        '
        Me.ButtonApprove.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonApprove.Location = New System.Drawing.Point(692, 494)
        Me.ButtonApprove.Name = "ButtonApprove"
        Me.ButtonApprove.Size = New System.Drawing.Size(94, 25)
        Me.ButtonApprove.TabIndex = 30
        Me.ButtonApprove.Text = "A&pprove"
        Me.ButtonApprove.UseVisualStyleBackColor = True
        '
        'ButtonAutoHolidays
        '
        Me.ButtonAutoHolidays.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ButtonAutoHolidays.Location = New System.Drawing.Point(790, 494)
        Me.ButtonAutoHolidays.Name = "ButtonAutoHolidays"
        Me.ButtonAutoHolidays.Size = New System.Drawing.Size(94, 25)
        Me.ButtonAutoHolidays.TabIndex = 31
        Me.ButtonAutoHolidays.Text = "&Holiday Hours"
        Me.ButtonAutoHolidays.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 539)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Regular"
        '
        'TextRegHours
        '
        Me.TextRegHours.Location = New System.Drawing.Point(56, 536)
        Me.TextRegHours.Name = "TextRegHours"
        Me.TextRegHours.Size = New System.Drawing.Size(60, 20)
        Me.TextRegHours.TabIndex = 33
        Me.TextRegHours.Text = "0.00"
        Me.TextRegHours.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.TextRegHours.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(126, 539)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Overtime"
        '
        'TextOvertime
        '
        Me.TextOvertime.Location = New System.Drawing.Point(182, 536)
        Me.TextOvertime.Name = "TextOvertime"
        Me.TextOvertime.Size = New System.Drawing.Size(60, 20)
        Me.TextOvertime.TabIndex = 35
        Me.TextOvertime.Text = "0.00"
        Me.TextOvertime.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.TextOvertime.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(252, 539)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Total"
        '
        'TextTotalHours
        '
        Me.TextTotalHours.Location = New System.Drawing.Point(290, 536)
        Me.TextTotalHours.Name = "TextTotalHours"
        Me.TextTotalHours.Size = New System.Drawing.Size(60, 20)
        Me.TextTotalHours.TabIndex = 37
        Me.TextTotalHours.Text = "0.00"
        Me.TextTotalHours.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.TextTotalHours.ReadOnly = True
        '
        'LabelVSRemaining
        '
        Me.LabelVSRemaining.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.LabelVSRemaining.AutoSize = True
        Me.LabelVSRemaining.Location = New System.Drawing.Point(376, 539)
        Me.LabelVSRemaining.Name = "LabelVSRemaining"
        Me.LabelVSRemaining.Size = New System.Drawing.Size(100, 13)
        Me.LabelVSRemaining.TabIndex = 38
        Me.LabelVSRemaining.Text = "Vac/Sick Rem."
        '
        'TextVacationRemaining
        '
        Me.TextVacationRemaining.Location = New System.Drawing.Point(520, 536)
        Me.TextVacationRemaining.Name = "TextVacationRemaining"
        Me.TextVacationRemaining.Size = New System.Drawing.Size(60, 20)
        Me.TextVacationRemaining.TabIndex = 39
        Me.TextVacationRemaining.Text = "0.00"
        Me.TextVacationRemaining.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.TextVacationRemaining.ReadOnly = True
        '
        'TextSickRemaining
        '
        Me.TextSickRemaining.Location = New System.Drawing.Point(586, 536)
        Me.TextSickRemaining.Name = "TextSickRemaining"
        Me.TextSickRemaining.Size = New System.Drawing.Size(60, 20)
        Me.TextSickRemaining.TabIndex = 40
        Me.TextSickRemaining.Text = "0.00"
        Me.TextSickRemaining.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.TextSickRemaining.ReadOnly = True
        '
        'LabelFirstname
        '
        Me.LabelFirstname.AutoSize = True
        Me.LabelFirstname.Location = New System.Drawing.Point(10, 15)
        Me.LabelFirstname.Name = "LabelFirstname"
        Me.LabelFirstname.Size = New System.Drawing.Size(80, 13)
        Me.LabelFirstname.TabIndex = 41
        Me.LabelFirstname.Text = "First name"
        '
        'TextFirstName
        '
        Me.TextFirstName.Location = New System.Drawing.Point(110, 12)
        Me.TextFirstName.Name = "TextFirstName"
        Me.TextFirstName.Size = New System.Drawing.Size(200, 20)
        Me.TextFirstName.TabIndex = 42
        '
        'LabelLastname
        '
        Me.LabelLastname.AutoSize = True
        Me.LabelLastname.Location = New System.Drawing.Point(10, 42)
        Me.LabelLastname.Name = "LabelLastname"
        Me.LabelLastname.Size = New System.Drawing.Size(72, 13)
        Me.LabelLastname.TabIndex = 43
        Me.LabelLastname.Text = "Last name"
        '
        'TextLastName
        '
        Me.TextLastName.Location = New System.Drawing.Point(110, 39)
        Me.TextLastName.Name = "TextLastName"
        Me.TextLastName.Size = New System.Drawing.Size(200, 20)
        Me.TextLastName.TabIndex = 44
        '
        'LabelEmployeeID
        '
        Me.LabelEmployeeID.AutoSize = True
        Me.LabelEmployeeID.Location = New System.Drawing.Point(10, 69)
        Me.LabelEmployeeID.Name = "LabelEmployeeID"
        Me.LabelEmployeeID.Size = New System.Drawing.Size(88, 13)
        Me.LabelEmployeeID.TabIndex = 45
        Me.LabelEmployeeID.Text = "Employee ID"
        '
        'TextEmployeeID
        '
        Me.TextEmployeeID.Location = New System.Drawing.Point(110, 66)
        Me.TextEmployeeID.Name = "TextEmployeeID"
        Me.TextEmployeeID.Size = New System.Drawing.Size(200, 20)
        Me.TextEmployeeID.TabIndex = 46
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Kiosk ID"
        '
        'TextCardNumber
        '
        Me.TextCardNumber.Location = New System.Drawing.Point(110, 93)
        Me.TextCardNumber.Name = "TextCardNumber"
        Me.TextCardNumber.Size = New System.Drawing.Size(200, 20)
        Me.TextCardNumber.TabIndex = 48
        '
        'LabelEmailAddress
        '
        Me.LabelEmailAddress.AutoSize = True
        Me.LabelEmailAddress.Location = New System.Drawing.Point(10, 123)
        Me.LabelEmailAddress.Name = "LabelEmailAddress"
        Me.LabelEmailAddress.Size = New System.Drawing.Size(40, 13)
        Me.LabelEmailAddress.TabIndex = 49
        Me.LabelEmailAddress.Text = "Email"
        '
        'TextEmailAddress
        '
        Me.TextEmailAddress.Location = New System.Drawing.Point(110, 120)
        Me.TextEmailAddress.Name = "TextEmailAddress"
        Me.TextEmailAddress.Size = New System.Drawing.Size(200, 20)
        Me.TextEmailAddress.TabIndex = 50
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(10, 150)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(64, 13)
        Me.LabelPassword.TabIndex = 51
        Me.LabelPassword.Text = "Password"
        '
        'TextPassword1
        '
        Me.TextPassword1.Location = New System.Drawing.Point(110, 147)
        Me.TextPassword1.Name = "TextPassword1"
        Me.TextPassword1.Size = New System.Drawing.Size(200, 20)
        Me.TextPassword1.TabIndex = 52
        Me.TextPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'LabelDOH
        '
        Me.LabelDOH.AutoSize = True
        Me.LabelDOH.Location = New System.Drawing.Point(10, 177)
        Me.LabelDOH.Name = "LabelDOH"
        Me.LabelDOH.Size = New System.Drawing.Size(72, 13)
        Me.LabelDOH.TabIndex = 53
        Me.LabelDOH.Text = "Hire date"
        '
        'DateTimeHire
        '
        Me.DateTimeHire.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimeHire.Location = New System.Drawing.Point(110, 174)
        Me.DateTimeHire.Name = "DateTimeHire"
        Me.DateTimeHire.Size = New System.Drawing.Size(100, 20)
        Me.DateTimeHire.TabIndex = 54
        '
        'LabelDefaultWorkcode
        '
        Me.LabelDefaultWorkcode.AutoSize = True
        Me.LabelDefaultWorkcode.Location = New System.Drawing.Point(10, 204)
        Me.LabelDefaultWorkcode.Name = "LabelDefaultWorkcode"
        Me.LabelDefaultWorkcode.Size = New System.Drawing.Size(72, 13)
        Me.LabelDefaultWorkcode.TabIndex = 55
        Me.LabelDefaultWorkcode.Text = "Work code"
        '
        'ComboDefaultWorkcode
        '
        Me.ComboDefaultWorkcode.DataSource = Me.Workcode_masterBindingSource
        Me.ComboDefaultWorkcode.DisplayMember = "wm_desc"
        Me.ComboDefaultWorkcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDefaultWorkcode.FormattingEnabled = True
        Me.ComboDefaultWorkcode.Location = New System.Drawing.Point(110, 201)
        Me.ComboDefaultWorkcode.Name = "ComboDefaultWorkcode"
        Me.ComboDefaultWorkcode.Size = New System.Drawing.Size(200, 21)
        Me.ComboDefaultWorkcode.TabIndex = 56
        Me.ComboDefaultWorkcode.ValueMember = "wm_wcid"
        '
        'LabelManager
        '
        Me.LabelManager.AutoSize = True
        Me.LabelManager.Location = New System.Drawing.Point(10, 231)
        Me.LabelManager.Name = "LabelManager"
        Me.LabelManager.Size = New System.Drawing.Size(110, 13)
        Me.LabelManager.TabIndex = 57
        Me.LabelManager.Text = "Manager: Unassigned"
        '
        'CheckEnabled
        '
        Me.CheckEnabled.AutoSize = True
        Me.CheckEnabled.Location = New System.Drawing.Point(330, 12)
        Me.CheckEnabled.Name = "CheckEnabled"
        Me.CheckEnabled.Size = New System.Drawing.Size(68, 17)
        Me.CheckEnabled.TabIndex = 58
        Me.CheckEnabled.Text = "Active"
        Me.CheckEnabled.UseVisualStyleBackColor = True
        '
        'CheckAdmin
        '
        Me.CheckAdmin.AutoSize = True
        Me.CheckAdmin.Location = New System.Drawing.Point(330, 35)
        Me.CheckAdmin.Name = "CheckAdmin"
        Me.CheckAdmin.Size = New System.Drawing.Size(76, 17)
        Me.CheckAdmin.TabIndex = 59
        Me.CheckAdmin.Text = "Manager"
        Me.CheckAdmin.UseVisualStyleBackColor = True
        '
        'CheckSuperUser
        '
        Me.CheckSuperUser.AutoSize = True
        Me.CheckSuperUser.Location = New System.Drawing.Point(330, 58)
        Me.CheckSuperUser.Name = "CheckSuperUser"
        Me.CheckSuperUser.Size = New System.Drawing.Size(100, 17)
        Me.CheckSuperUser.TabIndex = 60
        Me.CheckSuperUser.Text = "Super user"
        Me.CheckSuperUser.UseVisualStyleBackColor = True
        '
        'CheckHR
        '
        Me.CheckHR.AutoSize = True
        Me.CheckHR.Location = New System.Drawing.Point(330, 81)
        Me.CheckHR.Name = "CheckHR"
        Me.CheckHR.Size = New System.Drawing.Size(100, 17)
        Me.CheckHR.TabIndex = 61
        Me.CheckHR.Text = "HR manager"
        Me.CheckHR.UseVisualStyleBackColor = True
        '
        'CheckAllowEdit
        '
        Me.CheckAllowEdit.AutoSize = True
        Me.CheckAllowEdit.Location = New System.Drawing.Point(330, 104)
        Me.CheckAllowEdit.Name = "CheckAllowEdit"
        Me.CheckAllowEdit.Size = New System.Drawing.Size(100, 17)
        Me.CheckAllowEdit.TabIndex = 62
        Me.CheckAllowEdit.Text = "Allow edit"
        Me.CheckAllowEdit.UseVisualStyleBackColor = True
        '
        'CheckRemoteAccess
        '
        Me.CheckRemoteAccess.AutoSize = True
        Me.CheckRemoteAccess.Location = New System.Drawing.Point(330, 127)
        Me.CheckRemoteAccess.Name = "CheckRemoteAccess"
        Me.CheckRemoteAccess.Size = New System.Drawing.Size(124, 17)
        Me.CheckRemoteAccess.TabIndex = 63
        Me.CheckRemoteAccess.Text = "Remote access"
        Me.CheckRemoteAccess.UseVisualStyleBackColor = True
        '
        'CheckWorkCodeADP
        '
        Me.CheckWorkCodeADP.AutoSize = True
        Me.CheckWorkCodeADP.Location = New System.Drawing.Point(330, 150)
        Me.CheckWorkCodeADP.Name = "CheckWorkCodeADP"
        Me.CheckWorkCodeADP.Size = New System.Drawing.Size(148, 17)
        Me.CheckWorkCodeADP.TabIndex = 64
        Me.CheckWorkCodeADP.Text = "Work code to ADP"
        Me.CheckWorkCodeADP.UseVisualStyleBackColor = True
        '
        'CheckNoPunchIO
        '
        Me.CheckNoPunchIO.AutoSize = True
        Me.CheckNoPunchIO.Location = New System.Drawing.Point(330, 173)
        Me.CheckNoPunchIO.Name = "CheckNoPunchIO"
        Me.CheckNoPunchIO.Size = New System.Drawing.Size(140, 17)
        Me.CheckNoPunchIO.TabIndex = 65
        Me.CheckNoPunchIO.Text = "No punch in/out"
        Me.CheckNoPunchIO.UseVisualStyleBackColor = True
        '
        'CheckPreventActivation
        '
        Me.CheckPreventActivation.AutoSize = True
        Me.CheckPreventActivation.Location = New System.Drawing.Point(330, 196)
        Me.CheckPreventActivation.Name = "CheckPreventActivation"
        Me.CheckPreventActivation.Size = New System.Drawing.Size(164, 17)
        Me.CheckPreventActivation.TabIndex = 66
        Me.CheckPreventActivation.Text = "Prevent activation"
        Me.CheckPreventActivation.UseVisualStyleBackColor = True
        '
        'CheckAutoTimeOff
        '
        Me.CheckAutoTimeOff.AutoSize = True
        Me.CheckAutoTimeOff.Location = New System.Drawing.Point(330, 219)
        Me.CheckAutoTimeOff.Name = "CheckAutoTimeOff"
        Me.CheckAutoTimeOff.Size = New System.Drawing.Size(124, 17)
        Me.CheckAutoTimeOff.TabIndex = 67
        Me.CheckAutoTimeOff.Text = "Holiday hours"
        Me.CheckAutoTimeOff.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(348, 244)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "Hours"
        '
        'TextHoursAllowed
        '
        Me.TextHoursAllowed.Location = New System.Drawing.Point(392, 241)
        Me.TextHoursAllowed.Name = "TextHoursAllowed"
        Me.TextHoursAllowed.Size = New System.Drawing.Size(50, 20)
        Me.TextHoursAllowed.TabIndex = 69
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(560, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 100)
        Me.GroupBox1.TabIndex = 70
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Payroll"
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboEmployeePR)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextEmpPayType)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TextFullTime)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 13)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "Pay period type"
        '
        'ComboEmployeePR
        '
        Me.ComboEmployeePR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboEmployeePR.FormattingEnabled = True
        Me.ComboEmployeePR.Location = New System.Drawing.Point(120, 18)
        Me.ComboEmployeePR.Name = "ComboEmployeePR"
        Me.ComboEmployeePR.Size = New System.Drawing.Size(60, 21)
        Me.ComboEmployeePR.TabIndex = 72
        Me.ComboEmployeePR.Items.AddRange(New Object() {"B", "S", "W"})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 13)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "Pay type"
        '
        'TextEmpPayType
        '
        Me.TextEmpPayType.Location = New System.Drawing.Point(120, 46)
        Me.TextEmpPayType.Name = "TextEmpPayType"
        Me.TextEmpPayType.Size = New System.Drawing.Size(60, 20)
        Me.TextEmpPayType.TabIndex = 74
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 75
        Me.Label11.Text = "Hour type"
        '
        'TextFullTime
        '
        Me.TextFullTime.Location = New System.Drawing.Point(120, 72)
        Me.TextFullTime.Name = "TextFullTime"
        Me.TextFullTime.Size = New System.Drawing.Size(60, 20)
        Me.TextFullTime.TabIndex = 76
        '
        'GroupiSeriesUser
        '
        Me.GroupiSeriesUser.Location = New System.Drawing.Point(560, 112)
        Me.GroupiSeriesUser.Name = "GroupiSeriesUser"
        Me.GroupiSeriesUser.Size = New System.Drawing.Size(320, 50)
        Me.GroupiSeriesUser.TabIndex = 77
        Me.GroupiSeriesUser.TabStop = False
        Me.GroupiSeriesUser.Text = "iSeries user"
        Me.GroupiSeriesUser.Controls.Add(Me.TextiSeriesUser)
        '
        'TextiSeriesUser
        '
        Me.TextiSeriesUser.Location = New System.Drawing.Point(10, 20)
        Me.TextiSeriesUser.Name = "TextiSeriesUser"
        Me.TextiSeriesUser.Size = New System.Drawing.Size(120, 20)
        Me.TextiSeriesUser.TabIndex = 78
        '
        'GroupPRid
        '
        Me.GroupPRid.Location = New System.Drawing.Point(560, 168)
        Me.GroupPRid.Name = "GroupPRid"
        Me.GroupPRid.Size = New System.Drawing.Size(320, 50)
        Me.GroupPRid.TabIndex = 79
        Me.GroupPRid.TabStop = False
        Me.GroupPRid.Text = "Payroll ID"
        Me.GroupPRid.Controls.Add(Me.Label12)
        Me.GroupPRid.Controls.Add(Me.TextExportID)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 13)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "Export ID"
        '
        'TextExportID
        '
        Me.TextExportID.Location = New System.Drawing.Point(120, 20)
        Me.TextExportID.Name = "TextExportID"
        Me.TextExportID.Size = New System.Drawing.Size(100, 20)
        Me.TextExportID.TabIndex = 81
        '
        'GroupASiADP
        '
        Me.GroupASiADP.Location = New System.Drawing.Point(560, 224)
        Me.GroupASiADP.Name = "GroupASiADP"
        Me.GroupASiADP.Size = New System.Drawing.Size(320, 76)
        Me.GroupASiADP.TabIndex = 82
        Me.GroupASiADP.TabStop = False
        Me.GroupASiADP.Text = "ADP policies"
        Me.GroupASiADP.Controls.Add(Me.Label13)
        Me.GroupASiADP.Controls.Add(Me.TextVacationPolicy)
        Me.GroupASiADP.Controls.Add(Me.Label14)
        Me.GroupASiADP.Controls.Add(Me.TextSickPolicy)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 13)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "Vacation policy"
        '
        'TextVacationPolicy
        '
        Me.TextVacationPolicy.Location = New System.Drawing.Point(120, 20)
        Me.TextVacationPolicy.Name = "TextVacationPolicy"
        Me.TextVacationPolicy.Size = New System.Drawing.Size(190, 20)
        Me.TextVacationPolicy.TabIndex = 84
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 13)
        Me.Label14.TabIndex = 85
        Me.Label14.Text = "Sick policy"
        '
        'TextSickPolicy
        '
        Me.TextSickPolicy.Location = New System.Drawing.Point(120, 46)
        Me.TextSickPolicy.Name = "TextSickPolicy"
        Me.TextSickPolicy.Size = New System.Drawing.Size(190, 20)
        Me.TextSickPolicy.TabIndex = 86
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 290)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 87
        Me.Label3.Text = "Default hours"
        '
        'DataGridTimeDefault
        '
        Me.DataGridTimeDefault.AllowUserToAddRows = True
        Me.DataGridTimeDefault.AllowUserToDeleteRows = True
        Me.DataGridTimeDefault.AutoGenerateColumns = False
        Me.DataGridTimeDefault.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridTimeDefault.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.td_eid, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15})
        Me.DataGridTimeDefault.DataMember = "time_default"
        Me.DataGridTimeDefault.DataSource = Me.Data
        Me.DataGridTimeDefault.Location = New System.Drawing.Point(10, 308)
        Me.DataGridTimeDefault.MultiSelect = False
        Me.DataGridTimeDefault.Name = "DataGridTimeDefault"
        Me.DataGridTimeDefault.RowHeadersVisible = False
        Me.DataGridTimeDefault.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridTimeDefault.Size = New System.Drawing.Size(420, 200)
        Me.DataGridTimeDefault.TabIndex = 88
        '
        'td_eid
        '
        Me.td_eid.DataPropertyName = "td_eid"
        Me.td_eid.HeaderText = "EID"
        Me.td_eid.Name = "td_eid"
        Me.td_eid.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "td_wcid"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Work Code"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.DataSource = Me.Workcode_masterBindingSource
        Me.DataGridViewTextBoxColumn14.DisplayMember = "wm_desc"
        Me.DataGridViewTextBoxColumn14.ValueMember = "wm_wcid"
        Me.DataGridViewTextBoxColumn14.Width = 200
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "td_hours"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Hours"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 60
        '
        'ButtonClrDefaults
        '
        Me.ButtonClrDefaults.Location = New System.Drawing.Point(10, 514)
        Me.ButtonClrDefaults.Name = "ButtonClrDefaults"
        Me.ButtonClrDefaults.Size = New System.Drawing.Size(110, 25)
        Me.ButtonClrDefaults.TabIndex = 89
        Me.ButtonClrDefaults.Text = "C&lear Defaults"
        Me.ButtonClrDefaults.UseVisualStyleBackColor = True
        '
        'ButtonPermission
        '
        Me.ButtonPermission.Location = New System.Drawing.Point(440, 514)
        Me.ButtonPermission.Name = "ButtonPermission"
        Me.ButtonPermission.Size = New System.Drawing.Size(110, 25)
        Me.ButtonPermission.TabIndex = 90
        Me.ButtonPermission.Text = "Permissions"
        Me.ButtonPermission.Visible = False
        Me.ButtonPermission.UseVisualStyleBackColor = True
        '
        'LabelSubordinates
        '
        Me.LabelSubordinates.AutoSize = True
        Me.LabelSubordinates.Location = New System.Drawing.Point(10, 13)
        Me.LabelSubordinates.Name = "LabelSubordinates"
        Me.LabelSubordinates.Size = New System.Drawing.Size(72, 13)
        Me.LabelSubordinates.TabIndex = 91
        Me.LabelSubordinates.Text = "Last name"
        '
        'TextEmployeeSubordinateFilter
        '
        Me.TextEmployeeSubordinateFilter.Location = New System.Drawing.Point(80, 10)
        Me.TextEmployeeSubordinateFilter.Name = "TextEmployeeSubordinateFilter"
        Me.TextEmployeeSubordinateFilter.Size = New System.Drawing.Size(200, 20)
        Me.TextEmployeeSubordinateFilter.TabIndex = 92
        '
        'ButtonFilterSubordinates
        '
        Me.ButtonFilterSubordinates.Location = New System.Drawing.Point(286, 8)
        Me.ButtonFilterSubordinates.Name = "ButtonFilterSubordinates"
        Me.ButtonFilterSubordinates.Size = New System.Drawing.Size(80, 25)
        Me.ButtonFilterSubordinates.TabIndex = 93
        Me.ButtonFilterSubordinates.Text = "Fi&nd"
        Me.ButtonFilterSubordinates.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.ListView1.CheckBoxes = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(10, 40)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(420, 500)
        Me.ListView1.TabIndex = 94
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'DataGridSubordinates
        '
        Me.DataGridSubordinates.AllowUserToAddRows = False
        Me.DataGridSubordinates.AllowUserToDeleteRows = False
        Me.DataGridSubordinates.AutoGenerateColumns = False
        Me.DataGridSubordinates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridSubordinates.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.es_eid, Me.es_subordinate, Me.es_name})
        Me.DataGridSubordinates.Location = New System.Drawing.Point(440, 40)
        Me.DataGridSubordinates.MultiSelect = False
        Me.DataGridSubordinates.Name = "DataGridSubordinates"
        Me.DataGridSubordinates.RowHeadersVisible = False
        Me.DataGridSubordinates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridSubordinates.Size = New System.Drawing.Size(300, 500)
        Me.DataGridSubordinates.TabIndex = 95
        Me.DataGridSubordinates.Visible = False
        '
        'es_eid
        '
        Me.es_eid.DataPropertyName = "es_eid"
        Me.es_eid.HeaderText = "EID"
        Me.es_eid.Name = "es_eid"
        Me.es_eid.Visible = False
        '
        'es_subordinate
        '
        Me.es_subordinate.DataPropertyName = "es_subordinate"
        Me.es_subordinate.HeaderText = ""
        Me.es_subordinate.Name = "es_subordinate"
        Me.es_subordinate.Width = 30
        '
        'es_name
        '
        Me.es_name.DataPropertyName = "es_name"
        Me.es_name.HeaderText = "Name"
        Me.es_name.Name = "es_name"
        Me.es_name.Width = 200
        '
        'EmployeeManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 686)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.PictureBusy)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.LabelEmpID)
        Me.Controls.Add(Me.DataGridEmployees)
        Me.Controls.Add(Me.ButtonFilterEmployees)
        Me.Controls.Add(Me.TextEmployeeFilter)
        Me.MinimumSize = New System.Drawing.Size(900, 600)
        Me.Name = "EmployeeManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Manager"
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Employee_masterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeOffBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Workcode_masterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Employee_subordinateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridTimecard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridtimeoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridTimeDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridSubordinates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupiSeriesUser.ResumeLayout(False)
        Me.GroupiSeriesUser.PerformLayout()
        Me.GroupPRid.ResumeLayout(False)
        Me.GroupPRid.PerformLayout()
        Me.GroupASiADP.ResumeLayout(False)
        Me.GroupASiADP.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
