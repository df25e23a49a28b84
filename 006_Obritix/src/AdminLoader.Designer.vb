<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminLoader
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageEmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InactiveEmployeeListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PunchedInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApproveChangesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NGenerateTimecardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalsByWorkcodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalsByWorkcodePerDayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeOffReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HoursWorkedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoHolidayHoursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CombinedReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeChangeLongToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayrollPeriodsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HolidaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportEmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkcodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportWorkCodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AldeRiaSOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutObritixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ISeriesConnectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EmployeesToolStripMenuItem, Me.SetupToolStripMenuItem, Me.WindowToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowToolStripMenuItem
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip.TabIndex = 1
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.img_exit
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EmployeesToolStripMenuItem
        '
        Me.EmployeesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManageEmployeesToolStripMenuItem, Me.InactiveEmployeeListToolStripMenuItem, Me.PunchedInToolStripMenuItem, Me.ApproveChangesToolStripMenuItem, Me.ToolStripMenuItem2, Me.NGenerateTimecardsToolStripMenuItem, Me.ReportsToolStripMenuItem})
        Me.EmployeesToolStripMenuItem.Name = "EmployeesToolStripMenuItem"
        Me.EmployeesToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.EmployeesToolStripMenuItem.Text = "&Employees"
        '
        'ManageEmployeesToolStripMenuItem
        '
        Me.ManageEmployeesToolStripMenuItem.Image = My.Resources.Resources.img_employees
        Me.ManageEmployeesToolStripMenuItem.Name = "ManageEmployeesToolStripMenuItem"
        Me.ManageEmployeesToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ManageEmployeesToolStripMenuItem.Text = "&Manage Employees..."
        '
        'InactiveEmployeeListToolStripMenuItem
        '
        Me.InactiveEmployeeListToolStripMenuItem.Image = My.Resources.Resources.user1_delete
        Me.InactiveEmployeeListToolStripMenuItem.Name = "InactiveEmployeeListToolStripMenuItem"
        Me.InactiveEmployeeListToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.InactiveEmployeeListToolStripMenuItem.Text = "Inactive Employee List"
        '
        'PunchedInToolStripMenuItem
        '
        Me.PunchedInToolStripMenuItem.Image = My.Resources.Resources.img_import
        Me.PunchedInToolStripMenuItem.Name = "PunchedInToolStripMenuItem"
        Me.PunchedInToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.PunchedInToolStripMenuItem.Text = "&Punched In..."
        '
        'ApproveChangesToolStripMenuItem
        '
        Me.ApproveChangesToolStripMenuItem.Name = "ApproveChangesToolStripMenuItem"
        Me.ApproveChangesToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ApproveChangesToolStripMenuItem.Text = "Approve Changes..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(188, 6)
        '
        'NGenerateTimecardsToolStripMenuItem
        '
        Me.NGenerateTimecardsToolStripMenuItem.Image = My.Resources.Resources.img_clock
        Me.NGenerateTimecardsToolStripMenuItem.Name = "NGenerateTimecardsToolStripMenuItem"
        Me.NGenerateTimecardsToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.NGenerateTimecardsToolStripMenuItem.Text = "Generate Timecards"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalsByWorkcodeToolStripMenuItem, Me.TotalsByWorkcodePerDayToolStripMenuItem, Me.ChangeLogToolStripMenuItem, Me.TimeOffReportToolStripMenuItem, Me.HoursWorkedToolStripMenuItem, Me.SubListToolStripMenuItem, Me.AutoHolidayHoursToolStripMenuItem, Me.CombinedReportToolStripMenuItem, Me.TimeChangeLongToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Image = My.Resources.Resources.img_report
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ReportsToolStripMenuItem.Text = "&Report Portal"
        '
        'TotalsByWorkcodeToolStripMenuItem
        '
        Me.TotalsByWorkcodeToolStripMenuItem.Image = My.Resources.Resources.img_workcodes
        Me.TotalsByWorkcodeToolStripMenuItem.Name = "TotalsByWorkcodeToolStripMenuItem"
        Me.TotalsByWorkcodeToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.TotalsByWorkcodeToolStripMenuItem.Text = "Totals by Workcode..."
        '
        'TotalsByWorkcodePerDayToolStripMenuItem
        '
        Me.TotalsByWorkcodePerDayToolStripMenuItem.Image = My.Resources.Resources.img_payperiod
        Me.TotalsByWorkcodePerDayToolStripMenuItem.Name = "TotalsByWorkcodePerDayToolStripMenuItem"
        Me.TotalsByWorkcodePerDayToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.TotalsByWorkcodePerDayToolStripMenuItem.Text = "Totals by Workcode per Day..."
        '
        'ChangeLogToolStripMenuItem
        '
        Me.ChangeLogToolStripMenuItem.Image = My.Resources.Resources.img_employees
        Me.ChangeLogToolStripMenuItem.Name = "ChangeLogToolStripMenuItem"
        Me.ChangeLogToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ChangeLogToolStripMenuItem.Text = "Change Log..."
        '
        'TimeOffReportToolStripMenuItem
        '
        Me.TimeOffReportToolStripMenuItem.Image = My.Resources.Resources.img_clock
        Me.TimeOffReportToolStripMenuItem.Name = "TimeOffReportToolStripMenuItem"
        Me.TimeOffReportToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.TimeOffReportToolStripMenuItem.Text = "Time Off Report"
        '
        'HoursWorkedToolStripMenuItem
        '
        Me.HoursWorkedToolStripMenuItem.Image = My.Resources.Resources.img_timecard
        Me.HoursWorkedToolStripMenuItem.Name = "HoursWorkedToolStripMenuItem"
        Me.HoursWorkedToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HoursWorkedToolStripMenuItem.ShowShortcutKeys = False
        Me.HoursWorkedToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.HoursWorkedToolStripMenuItem.Text = "Hours Worked/ACA Reporting"
        '
        'SubListToolStripMenuItem
        '
        Me.SubListToolStripMenuItem.Image = My.Resources.Resources.img_useradmin
        Me.SubListToolStripMenuItem.Name = "SubListToolStripMenuItem"
        Me.SubListToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.SubListToolStripMenuItem.Text = "Subordinate Listing"
        '
        'AutoHolidayHoursToolStripMenuItem
        '
        Me.AutoHolidayHoursToolStripMenuItem.Image = My.Resources.Resources.book_blue_find
        Me.AutoHolidayHoursToolStripMenuItem.Name = "AutoHolidayHoursToolStripMenuItem"
        Me.AutoHolidayHoursToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.AutoHolidayHoursToolStripMenuItem.Text = "Auto Holiday Hours"
        '
        'CombinedReportToolStripMenuItem
        '
        Me.CombinedReportToolStripMenuItem.Enabled = False
        Me.CombinedReportToolStripMenuItem.Image = My.Resources.Resources.img_options
        Me.CombinedReportToolStripMenuItem.Name = "CombinedReportToolStripMenuItem"
        Me.CombinedReportToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.CombinedReportToolStripMenuItem.ShowShortcutKeys = False
        Me.CombinedReportToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.CombinedReportToolStripMenuItem.Text = "&Combined Report"
        '
        'TimeChangeLongToolStripMenuItem
        '
        Me.TimeChangeLongToolStripMenuItem.Name = "TimeChangeLongToolStripMenuItem"
        Me.TimeChangeLongToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TimeChangeLongToolStripMenuItem.ShowShortcutKeys = False
        Me.TimeChangeLongToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.TimeChangeLongToolStripMenuItem.Text = "Time Change Long"
        Me.TimeChangeLongToolStripMenuItem.Visible = False
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PayrollPeriodsToolStripMenuItem, Me.HolidaysToolStripMenuItem, Me.ToolStripMenuItem4, Me.ImportEmployeesToolStripMenuItem, Me.TimeOffToolStripMenuItem, Me.WorkcodesToolStripMenuItem, Me.ToolStripMenuItem1, Me.SettingsToolStripMenuItem, Me.ImportWorkCodesToolStripMenuItem})
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.SetupToolStripMenuItem.Text = "&Setup"
        '
        'PayrollPeriodsToolStripMenuItem
        '
        Me.PayrollPeriodsToolStripMenuItem.Image = My.Resources.Resources.img_payperiod
        Me.PayrollPeriodsToolStripMenuItem.Name = "PayrollPeriodsToolStripMenuItem"
        Me.PayrollPeriodsToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.PayrollPeriodsToolStripMenuItem.Text = "&Payroll Periods..."
        '
        'HolidaysToolStripMenuItem
        '
        Me.HolidaysToolStripMenuItem.Image = My.Resources.Resources.img_schedule
        Me.HolidaysToolStripMenuItem.Name = "HolidaysToolStripMenuItem"
        Me.HolidaysToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.HolidaysToolStripMenuItem.Text = "Holidays"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(176, 6)
        '
        'ImportEmployeesToolStripMenuItem
        '
        Me.ImportEmployeesToolStripMenuItem.Image = My.Resources.Resources.img_employees
        Me.ImportEmployeesToolStripMenuItem.Name = "ImportEmployeesToolStripMenuItem"
        Me.ImportEmployeesToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ImportEmployeesToolStripMenuItem.Text = "&Import Employees..."
        '
        'TimeOffToolStripMenuItem
        '
        Me.TimeOffToolStripMenuItem.Image = My.Resources.Resources.img_clock
        Me.TimeOffToolStripMenuItem.Name = "TimeOffToolStripMenuItem"
        Me.TimeOffToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.TimeOffToolStripMenuItem.Text = "&Time Off..."
        '
        'WorkcodesToolStripMenuItem
        '
        Me.WorkcodesToolStripMenuItem.Image = My.Resources.Resources.img_workcodes
        Me.WorkcodesToolStripMenuItem.Name = "WorkcodesToolStripMenuItem"
        Me.WorkcodesToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.WorkcodesToolStripMenuItem.Text = "&Workcodes..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(176, 6)
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Image = My.Resources.Resources.img_options
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SettingsToolStripMenuItem.Text = "&Settings..."
        '
        'ImportWorkCodesToolStripMenuItem
        '
        Me.ImportWorkCodesToolStripMenuItem.Image = My.Resources.Resources.img_workcodes
        Me.ImportWorkCodesToolStripMenuItem.Name = "ImportWorkCodesToolStripMenuItem"
        Me.ImportWorkCodesToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ImportWorkCodesToolStripMenuItem.Text = "Import Work Codes"
        '
        'WindowToolStripMenuItem
        '
        Me.WindowToolStripMenuItem.Name = "WindowToolStripMenuItem"
        Me.WindowToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.WindowToolStripMenuItem.Text = "&Window"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AldeRiaSOSToolStripMenuItem, Me.AboutObritixToolStripMenuItem, Me.ISeriesConnectionToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AldeRiaSOSToolStripMenuItem
        '
        Me.AldeRiaSOSToolStripMenuItem.Image = My.Resources.Resources.img_rescue
        Me.AldeRiaSOSToolStripMenuItem.Name = "AldeRiaSOSToolStripMenuItem"
        Me.AldeRiaSOSToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.AldeRiaSOSToolStripMenuItem.Text = "AldeRia &SOS"
        '
        'AboutObritixToolStripMenuItem
        '
        Me.AboutObritixToolStripMenuItem.Image = My.Resources.Resources.img_about
        Me.AboutObritixToolStripMenuItem.Name = "AboutObritixToolStripMenuItem"
        Me.AboutObritixToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.AboutObritixToolStripMenuItem.Text = "&About AldeRiaPC..."
        '
        'ISeriesConnectionToolStripMenuItem
        '
        Me.ISeriesConnectionToolStripMenuItem.Image = My.Resources.Resources.replace2
        Me.ISeriesConnectionToolStripMenuItem.Name = "ISeriesConnectionToolStripMenuItem"
        Me.ISeriesConnectionToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ISeriesConnectionToolStripMenuItem.Text = "iSeries Connection..."
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip.TabIndex = 3
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.StatusLabel.Text = "Ready"
        '
        'AdminLoader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.DoubleBuffered = True
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "AdminLoader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AppLoader"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ManageEmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkcodesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutObritixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayrollPeriodsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PunchedInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportEmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TotalsByWorkcodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TotalsByWorkcodePerDayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportWorkCodesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApproveChangesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeOffReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HoursWorkedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NGenerateTimecardsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HolidaysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ISeriesConnectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoHolidayHoursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CombinedReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TimeChangeLongToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AldeRiaSOSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InactiveEmployeeListToolStripMenuItem As ToolStripMenuItem
End Class
