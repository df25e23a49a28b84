' Collects one payroll period's hours for each employee and splits them across work codes into the
' shared TimeExport table for export. On load the form reads the current payroll period and stored
' export settings from the registry, sets the date pickers, and fills the employee and work-code
' lists. Afterwards, changes to the dates or the payroll type reload the employee list, and that
' reload turns the generate and export buttons on or off. GetEmployeeTimeCard adds rows to
' TimeExport keyed by export ID and work code, reading hours through the MySQL cache or, when
' _ibmI is set, through a TimeLoader over a date range. The isLoaded flag keeps the picker
' handlers from reloading while Load is still setting things up.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.IO
Imports SharedServices.SharedParms
Partial Public Class nTimecardCreate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every Catch in this form passes the exception, a form or class name and the routine name to
    ''' Trap.
    ''' </summary>
    Private Err As New SharedServices.ErrorHandler
    Private Time As TimeServer.Time
    Private isLoaded As Boolean
    ''' <summary>
    ''' Filled by GetPayrollPeriod and copied into the two date pickers during Load.
    ''' </summary>
    Private PayrollSDate As Date
    Private PayrollEDate As Date
    ''' <summary>
    ''' Each Rows.Find on this table passes a two-value key {export ID, work code}, so its primary
    ''' key must be exactly those two columns in that order.
    ''' </summary>
    Private TimeExport As DataTable
    ''' <summary>
    ''' Opened writable on HKLM\SOFTWARE\Obritix in Load, and read there for the payroll type, the
    ''' export field defaults and the export type index.
    ''' </summary>
    Private reg As Microsoft.Win32.RegistryKey
    ''' <summary>
    ''' Payroll type letter "B", "S" or "W". It is set from ComboPRType or from the registry and
    ''' passed to every employee and time loader call.
    ''' </summary>
    Public pt As String
    ''' <summary>
    ''' Selects the startup argument that restartApplication writes into the batch file.
    ''' </summary>
    Public suppMode As Boolean
    ''' <summary>
    ''' Set in Load before GetPayrollPeriod runs, which passes it to CurrentTime.
    ''' </summary>
    Private offset As Integer
    Private pname As String

    ''' <summary>
    ''' Shared cache whose employee_master, time_card, time_off, time_master, total_time and
    ''' workcode_master tables are handed to the loaders.
    ''' </summary>
    Friend WithEvents Data As DataCache.Data

    Private Sub ButtonViewTimeCards_Click(sender As System.Object, e As System.EventArgs) Handles ButtonViewTimeCards.Click
        viewTimeCards2(True)
    End Sub
    Private Sub CheckAllEmployees_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckAllEmployees.CheckedChanged
        ComboEmployee.Enabled = Not CheckAllEmployees.Checked
    End Sub
    Private Sub CheckWorkCode_CheckedChanged(sender As Object, e As EventArgs) Handles CheckWorkCode.CheckedChanged
        ComboWorkCode.Enabled = CheckWorkCode.Checked
    End Sub

    ''' <summary>
    ''' Index 0 enables the system, library and payroll-type inputs, and index 1 enables the company
    ''' code, batch and time-off code inputs. Any other index, including -1, disables all six.
    ''' </summary>
    Private Sub ComboExportType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboExportType.SelectedIndexChanged
        TextSystemI.Enabled = (ComboExportType.SelectedIndex = 0)
        TextCompanyLib.Enabled = (ComboExportType.SelectedIndex = 0)
        ComboPRType.Enabled = (ComboExportType.SelectedIndex = 0)

        TextCompanyCode.Enabled = (ComboExportType.SelectedIndex = 1)
        TextBatchNumber.Enabled = (ComboExportType.SelectedIndex = 1)
        TextTimeOffCode.Enabled = (ComboExportType.SelectedIndex = 1)

    End Sub

    ''' <summary>
    ''' Indexes 0, 1 and 2 map to "B", "S" and "W". Any other index leaves pt unchanged. The
    ''' employee list is reloaded either way, and this also fires when Load sets the index from the
    ''' registry.
    ''' </summary>
    Private Sub ComboPRType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboPRType.SelectedIndexChanged
        Select Case ComboPRType.SelectedIndex
            Case 0
                pt = "B"
            Case 1
                pt = "S"
            Case 2
                pt = "W"
        End Select

        Call GetEmployees()

    End Sub
    ''' <summary>
    ''' Passes the selected work code as the filter only when the box is checked and an item is
    ''' selected. Otherwise it passes Nothing, which is the same call GetEmployees makes.
    ''' </summary>
    Private Sub ComboWorkCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboWorkCode.SelectedIndexChanged
        Dim el As New DataCache.EmployeeLoader(Parameters.ConnString)
        el.EmployeeMaster = Data.employee_master
        If (CheckWorkCode.Checked And ComboWorkCode.SelectedIndex <> -1) Then
            el.GetEmployeesWithTime(Parameters.EmployeeID, DateTimePicker1.Value, DateTimePicker2.Value, Parameters.SuperUser, pt, Parameters.HrMgr, False, ComboWorkCode.SelectedValue)
        Else
            el.GetEmployeesWithTime(Parameters.EmployeeID, DateTimePicker1.Value, DateTimePicker2.Value, Parameters.SuperUser, pt, Parameters.HrMgr, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' isLoaded is still False while Load assigns PayrollSDate, so no reload runs before pt has
    ''' been chosen.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If (isLoaded = True) Then
            Call GetEmployees()
        End If

    End Sub
    Private Sub DateTimePicker2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        If (isLoaded = True) Then
            Call GetEmployees()
        End If
    End Sub
    Private Sub TimecardCreate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim conn As New MySqlConnection
        If _ibmI = False Then
            conn.ConnectionString = Parameters.ConnString
            If conn.State <> ConnectionState.Closed Then
                conn.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Order matters here: offset must be set before GetPayrollPeriod uses it, and the pickers must
    ''' hold the period before GetEmployees reads them.
    ''' </summary>
    Private Sub GenerateTimecards_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Generate Timecards"
        Me.Icon = My.Resources.ico_timecard
        offset = econst.UTCOffset
        Call GetPayrollPeriod()
        reg = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Obritix", True)

        DateTimePicker1.Value = PayrollSDate
        DateTimePicker2.Value = PayrollEDate

        ' Runs only when the caller has not already set pt. A missing registry value falls back to
        ' "B". A stored value other than B, S or W leaves pt Nothing and no payroll type selected.
        If pt = Nothing Then
            Select Case CStr(reg.GetValue("AgVantagePayrollType", "B"))
                Case "B"
                    pt = "B"
                    ' Assigning SelectedIndex fires ComboPRType_SelectedIndexChanged, which runs
                    ' GetEmployees before the explicit call below.
                    ComboPRType.SelectedIndex = 0
                Case "S"
                    pt = "S"
                    ComboPRType.SelectedIndex = 1
                Case "W"
                    pt = "W"
                    ComboPRType.SelectedIndex = 2
            End Select
        End If

        Call GetEmployees()
        Call GetWorkcodes()

        ' A missing registry value returns Nothing, and the text boxes then show an empty string.
        TextSystemI.Text = reg.GetValue("AgVantageSystemI", Nothing)
        TextCompanyLib.Text = reg.GetValue("AgVantageCompanyLib", Nothing)
        TextCompanyCode.Text = reg.GetValue("ADPCompanyCode", Nothing)
        TextBatchNumber.Text = reg.GetValue("ADPBatch", Nothing)
        TextTimeOffCode.Text = reg.GetValue("ADPTimeoffCode", Nothing)

        ' The stored export type index defaults to 0. Assigning it fires
        ' ComboExportType_SelectedIndexChanged, so the matching input fields are enabled.
        ComboExportType.SelectedIndex = reg.GetValue("TimeCardExportIndex", 0)
        CheckAllEmployees.Checked = True

        ' Set only after every control has been filled, so that later picker changes trigger
        ' reloads.
        isLoaded = True
        ' Turns off the Windows Forms check that raises an error when a control is accessed from a
        ' thread other than the one that created it.
        CheckForIllegalCrossThreadCalls = False

        Control.CheckForIllegalCrossThreadCalls = False

    End Sub
    ''' <summary>
    ''' Generate follows b directly. Export follows b only for super users or HR managers and stays
    ''' disabled for everyone else.
    ''' </summary>
    Public Sub AllowExport(b As Boolean)
        ButtonGenerate.Enabled = b

        If Parameters.SuperUser Or Parameters.HrMgr Then
            ButtonExportTimeCards.Enabled = b
        Else
            ButtonExportTimeCards.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Super users send 0 as the ID to check, and other users send their own EmployeeID. When
    ''' approval is blocked, employeeList holds names joined by "::", which are shown one per line,
    ''' so "A::B" becomes two lines under the date range.
    ''' </summary>
    Private Function CanProcess() As Boolean
        Dim complete As Boolean = False
        Dim gdr As DataCache.GenericDataRequests
        Dim checkid As Long = 0

        gdr = New DataCache.GenericDataRequests(Parameters.ConnString)
        If Not Parameters.SuperUser Then
            checkid = Parameters.EmployeeID
        End If

        complete = gdr.canApproveTimecards(DateTimePicker1.Value, DateTimePicker2.Value, True, checkid, 0)
        If Not complete Then
            Dim names As String = gdr.employeeList.Replace("::", vbNewLine)
            MessageBox.Show(String.Format("The following employees have open requests for this date range {0} to {1}.", DateTimePicker1.Value.ToShortDateString, DateTimePicker2.Value.ToShortDateString) +
                            String.Format("{0}{1}", vbNewLine, names), "Employees have open requests", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return complete
    End Function

    ''' <summary>
    ''' Reloads employees for the picker range and pt. Export is allowed only when ComboEmployee
    ''' ends up with at least one item. A failure is reported and leaves the buttons as they were.
    ''' </summary>
    Private Sub GetEmployees()
        Try
            Dim el As New DataCache.EmployeeLoader(Parameters.ConnString)
            el.EmployeeMaster = Data.employee_master
            el.GetEmployeesWithTime(Parameters.EmployeeID, DateTimePicker1.Value, DateTimePicker2.Value, Parameters.SuperUser, pt, Parameters.HrMgr, False, Nothing)
            AllowExport(ComboEmployee.Items.Count <> 0)
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "GetEmployees", False)
        End Try
    End Sub

    ''' <summary>
    ''' Splits one employee's hours across work codes into TimeExport, one row per (emp, wcid). The
    ''' first branch loads through TimeLoader from the given MySQL cache. The second loads through
    ''' TimeLoader for sdate to edate. In both, work-code defaults in mysql.time_default replace the
    ''' recorded hours entirely. TimeExport is never cleared here, so rows for earlier employees
    ''' stay and every loop filters on emp.
    ''' </summary>
    Private Sub GetEmployeeTimeCard(eid As Integer, mysql As DataCache.MySQL, Optional sdate As Date = Nothing, Optional edate As Date = Nothing)
        ' Used only in the IBM i branch. The MySQL branch builds its own loader from the mysql
        ' argument.
        Dim tload As New DataCache.TimeLoader(Parameters.ConnString, False, False)
        Try
            If _ibmI = False Then
                Dim wcid As String
                Dim percent, totalreg, totalot, totaltime, timeoff, vacation, sick, other As Double
                Dim hasdefaultcode As Boolean
                Dim rw As DataRow
                timeoff = 0.0
                vacation = 0.0
                sick = 0.0
                other = 0.0

                ' Cleared first so the loaders fill these tables with this employee's rows only,
                ' which the later loops rely on.
                Data.time_card.Rows.Clear()
                Data.time_off.Rows.Clear()
                Dim adp As New DataCache.TimeLoader(mysql)
                adp.TimeCard = Data.time_card
                adp.TimeMaster = Data.time_master
                adp.TimeOff = Data.time_off
                adp.TotalTime = Data.total_time
                adp.prtype = pt
                adp.GetEmployeeTimecard(eid, mysql)
                totalreg = adp.RegularHours
                totalot = adp.OvertimeHours
                totaltime = adp.RegularHours + adp.OvertimeHours


                ' check for time off
                For Each t As DataCache.Data.time_offRow In Data.time_off.Rows
                    timeoff += t.to_hours

                    Select Case t.to_type
                        Case 0
                            vacation += t.to_hours
                        Case 1
                            sick += t.to_hours
                        Case 9
                            other += t.to_hours
                    End Select
                Next

                ' check for employee default time
                For Each tdefault As DataCache.MySQL.time_defaultRow In mysql.time_default
                    If eid = tdefault.td_eid Then
                        hasdefaultcode = True
                    End If
                Next

                'check for default time
                If hasdefaultcode Then
                    totaltime = 0.00
                    totalreg = 0.00
                    totalot = 0.00
                    For Each d As DataCache.MySQL.time_defaultRow In mysql.time_default
                        If d.td_eid = eid Then
                            wcid = d.td_wcid
                            ' If two default rows name the same work code, their hours add into
                            ' one row. A row left from earlier for this key also keeps its hours
                            ' and gets the defaults added.
                            rw = TimeExport.Rows.Find(New Object() {adp.EmployeeExportID, wcid})
                            If rw Is Nothing Then
                                rw = TimeExport.NewRow()
                                rw("emp") = adp.EmployeeExportID
                                rw("wcid") = wcid
                                rw("reg") = d.td_hours
                                rw("over") = 0
                                rw("off") = 0
                                rw("total") = 0
                                rw("timeoff") = 0
                                rw("wcadp") = adp.EmployeeADP
                                rw("defaulthours") = "Y"
                                TimeExport.Rows.Add(rw)
                                totaltime += d.td_hours
                                totalreg += d.td_hours
                            Else
                                rw("wcadp") = adp.EmployeeADP
                                rw("reg") += d.td_hours
                                rw("defaulthours") = "Y"
                                totaltime += d.td_hours
                                totalreg += d.td_hours
                            End If
                        End If
                    Next

                    'loop through and distribute
                    For Each rw In TimeExport.Rows
                        ' Every row for this employee is rescaled, including any that existed
                        ' before this call, because percent is taken from each row's current reg.
                        If rw("emp") = adp.EmployeeExportID Then
                            percent = rw("reg") / totaltime
                            rw("reg") -= (timeoff * percent)
                            rw("over") = 0
                            rw("off") = (timeoff * percent)
                            rw("total") = totaltime * percent
                            rw("timeoff") = timeoff
                            rw("vacation") = vacation
                            rw("sick") = sick
                            rw("other") = other
                            rw("wcadp") = adp.EmployeeADP
                        End If
                    Next
                Else
                    ' add just empty record to keep employee on the time audit
                    If Data.time_card.Rows.Count = 0 Then
                        rw = TimeExport.NewRow
                        rw("emp") = adp.EmployeeExportID
                        rw("wcid") = adp.EmployeeDefaultWorkcode
                        rw("reg") = 0
                        rw("over") = 0
                        rw("off") = 0
                        rw("total") = 0

                        rw("timeoff") = 0
                        rw("wcadp") = adp.EmployeeADP
                        rw("defaulthours") = "N"

                        TimeExport.Rows.Add(rw)
                    End If

                    'loop through time card to create time audit record
                    For Each tmcard As DataCache.Data.time_cardRow In Data.time_card.Rows
                        wcid = tmcard.tm_wcid
                        rw = TimeExport.Rows.Find(New Object() {adp.EmployeeExportID, wcid})
                        If rw Is Nothing Then
                            rw = TimeExport.NewRow
                            rw("emp") = adp.EmployeeExportID
                            rw("wcid") = wcid
                            rw("reg") = tmcard.tm_hours
                            rw("over") = 0
                            rw("off") = 0
                            rw("total") = 0

                            rw("timeoff") = 0
                            rw("wcadp") = adp.EmployeeADP
                            TimeExport.Rows.Add(rw)
                        Else
                            rw("reg") += tmcard.tm_hours
                        End If
                    Next

                    ' Example with no time off: cards of 30 on A and 10 on B, with 36 regular and
                    ' 4 overtime, give totaltime 40. A gets percent 0.75, so reg 30-3=27, over 3
                    ' and total 30. B gets 0.25, so reg 9, over 1 and total 10.
                    For Each rw In TimeExport.Rows
                        If rw("emp") = adp.EmployeeExportID Then


                            ' When total time equals time off, percent becomes 0. Each row then
                            ' keeps its summed reg and gets zero overtime, off and total, and no
                            ' division by zero occurs.
                            If totaltime - timeoff = 0.00 Then
                                percent = 0.00
                            Else
                                percent = rw("reg") / (totaltime - timeoff)
                            End If

                            ' reg is reduced by the same share that goes into over, so reg plus
                            ' over for a row equals its card hours.
                            rw("reg") -= (totalot * percent)

                            rw("over") = totalot * percent
                            rw("off") = timeoff * percent
                            rw("total") = totaltime * percent

                            rw("timeoff") = timeoff
                            rw("vacation") = vacation
                            rw("sick") = sick
                            rw("other") = other
                            rw("wcadp") = adp.EmployeeADP
                        End If
                    Next
                End If
            Else
                ' Mirrors the first branch, but it loads hours for sdate to edate through tload,
                ' and it writes EmployeeExportID rather than EmployeeADP into wcadp. These Doubles
                ' start at 0 on each call.
                Dim reg, ot, timeoff, vacation, sick, other As Double
                Dim hasdefaultcode As Boolean
                Dim wcid As String
                Dim rw As DataRow
                Dim percent, totaltime As Double

                Data.time_card.Rows.Clear()
                Data.time_off.Rows.Clear()

                tload.TimeCard = Data.time_card
                tload.TimeMaster = Data.time_master
                tload.TimeOff = Data.time_off
                tload.TotalTime = Data.total_time
                tload.prtype = pt
                tload.Reset = True
                tload.ibmI = _ibmI

                ' When sdate or edate is omitted, the default Date value is passed through as that
                ' bound.
                tload.GetEmployeeTimecard(eid, sdate, edate, False, False, False, 1, pt)

                reg = tload.RegularHours
                ot = tload.OvertimeHours
                totaltime = tload.RegularHours + tload.OvertimeHours
                'get time off
                For Each t As DataCache.Data.time_offRow In Data.time_off.Rows
                    timeoff += t.to_hours

                    Select Case t.to_type
                        Case 0
                            vacation += t.to_hours
                        Case 1
                            sick += t.to_hours
                        Case 9
                            other += t.to_hours
                    End Select
                Next

                ' check for employee default time
                For Each tdefault As DataCache.MySQL.time_defaultRow In mysql.time_default
                    If eid = tdefault.td_eid Then
                        hasdefaultcode = True
                    End If
                Next

                'check for default time
                If hasdefaultcode Then
                    totaltime = 0.00
                    reg = 0.00
                    ot = 0.00
                    For Each d As DataCache.MySQL.time_defaultRow In mysql.time_default
                        If d.td_eid = eid Then
                            wcid = d.td_wcid
                            rw = TimeExport.Rows.Find(New Object() {tload.EmployeeExportID, wcid})
                            If rw Is Nothing Then
                                rw = TimeExport.NewRow()
                                rw("emp") = tload.EmployeeExportID
                                rw("wcid") = wcid
                                rw("reg") = d.td_hours
                                rw("over") = 0
                                rw("off") = 0
                                rw("total") = 0
                                rw("timeoff") = 0
                                rw("wcadp") = tload.EmployeeExportID
                                rw("defaulthours") = "Y"
                                TimeExport.Rows.Add(rw)
                                totaltime += d.td_hours
                                reg += d.td_hours
                            Else
                                rw("wcadp") = tload.EmployeeExportID
                                rw("reg") += d.td_hours
                                rw("defaulthours") = "Y"
                                totaltime += d.td_hours
                                reg += d.td_hours
                            End If
                        End If
                    Next

                    'loop through and distribute
                    For Each rw In TimeExport.Rows
                        If rw("emp") = tload.EmployeeExportID Then
                            ' Each row's share is its default hours over the summed defaults for
                            ' this employee.
                            percent = rw("reg") / totaltime
                            rw("reg") -= (timeoff * percent)
                            rw("over") = 0
                            rw("off") = (timeoff * percent)
                            rw("total") = totaltime * percent
                            rw("timeoff") = timeoff
                            rw("vacation") = vacation
                            rw("sick") = sick
                            rw("other") = other
                            rw("wcadp") = tload.EmployeeExportID
                        End If
                    Next
                Else
                    ' add just empty record to keep employee on the time audit
                    If Data.time_card.Rows.Count = 0 Then
                        rw = TimeExport.NewRow
                        rw("emp") = tload.EmployeeExportID
                        rw("wcid") = tload.EmployeeDefaultWorkcode
                        rw("reg") = 0
                        rw("over") = 0
                        rw("off") = 0
                        rw("total") = 0

                        rw("timeoff") = 0
                        rw("wcadp") = tload.EmployeeExportID
                        rw("defaulthours") = "N"

                        TimeExport.Rows.Add(rw)
                    End If

                    'loop through time card to create time audit record
                    For Each tmcard As DataCache.Data.time_cardRow In Data.time_card.Rows
                        wcid = tmcard.tm_wcid
                        rw = TimeExport.Rows.Find(New Object() {tload.EmployeeExportID, wcid})
                        If rw Is Nothing Then
                            rw = TimeExport.NewRow
                            rw("emp") = tload.EmployeeExportID
                            rw("wcid") = wcid
                            rw("reg") = tmcard.tm_hours
                            rw("over") = 0
                            rw("off") = 0
                            rw("total") = 0

                            rw("timeoff") = 0
                            rw("wcadp") = tload.EmployeeExportID
                            TimeExport.Rows.Add(rw)
                        Else
                            rw("reg") += tmcard.tm_hours
                        End If
                    Next

                    For Each rw In TimeExport.Rows
                        If rw("emp") = tload.EmployeeExportID Then


                            ' Same guard as the first branch. When all time is time off, rows keep
                            ' their summed reg and get zeros.
                            If totaltime - timeoff = 0.00 Then
                                percent = 0.00
                            Else
                                percent = rw("reg") / (totaltime - timeoff)
                            End If

                            ' Overtime is moved out of reg in proportion to each code's share of
                            ' the non-time-off hours.
                            rw("reg") -= (ot * percent)

                            rw("over") = ot * percent
                            rw("off") = timeoff * percent
                            rw("total") = totaltime * percent

                            rw("timeoff") = timeoff
                            rw("vacation") = vacation
                            rw("sick") = sick
                            rw("other") = other
                            rw("wcadp") = tload.EmployeeExportID
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Err.Trap(ex, "TimecardCreate", "GetEmployeeTimecard", False)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the current time, shifted by offset, as both bounds, and keeps the resulting period's
    ''' starting and ending dates. On failure both fields keep their default Date value, which Load
    ''' still copies into the pickers.
    ''' </summary>
    Private Sub GetPayrollPeriod()
        Dim new_time As New TimeServer.Time(Parameters.ConnString)

        Try
            Dim pp As New DataCache.PayrollPeriod(Parameters.ConnString, new_time.CurrentTime(offset), new_time.CurrentTime(offset), False, False)
            PayrollSDate = pp.StartingDate
            PayrollEDate = pp.EndingDate
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "GetPayrollPeriod", False)
        End Try

    End Sub


    ''' <summary>
    ''' Appends active work codes to Data.workcode_master from MySQL, or through OLE DB when _ibmI
    ''' is set. The table is not cleared first, so calling this again adds the rows a second time.
    ''' </summary>
    Private Sub GetWorkcodes()
        Dim r As DataCache.Data.workcode_masterRow
        Dim workcodecmd As MySqlCommand
        Dim workcodereader As MySqlDataReader
        Dim oleworkcodecmd As OleDbCommand
        Dim oleworkcodereader As OleDbDataReader
        Dim sysconn As String

        Try
            If _ibmI = False Then
                workcodecmd = New MySqlCommand
                Dim conn As New MySqlConnection
                conn.ConnectionString = Parameters.ConnString

                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If


                workcodecmd.Connection = conn
                ' GROUP BY wm_desc returns one row per description on the MySQL path. The IBM i
                ' query below has no grouping, so codes that share a description each appear
                ' there.
                workcodecmd.CommandText = "SELECT wm_wcid, wm_desc FROM workcode_master WHERE wm_status = 1 GROUP BY wm_desc"

                workcodecmd.Prepare()
                workcodereader = workcodecmd.ExecuteReader()
                While workcodereader.Read()
                    r = Data.workcode_master.Newworkcode_masterRow
                    r.wm_wcid = workcodereader("wm_wcid")
                    r.wm_desc = workcodereader("wm_desc")
                    Data.workcode_master.Rows.Add(r)
                End While

                workcodereader.Close()
                conn.Close()
            Else
                Try
                    ' A failure to build the IBM i connection string is reported. sysconn then
                    ' stays Nothing, and the work-code list is left unloaded.
                    sysconn = iSeriesConnSetup()
                Catch ex As Exception
                    Err.Trap(ex, Me.Name, "GetWorkcodes", False)
                End Try

                ' Skips the query entirely when no connection string could be built.
                If Not IsNothing(sysconn) Then
                    oleworkcodecmd = New OleDbCommand
                    Dim oleconn As New OleDbConnection(sysconn)

                    If oleconn.State <> ConnectionState.Open Then
                        oleconn.Open()
                    End If

                    oleworkcodecmd.Connection = oleconn

                    oleworkcodecmd.CommandText = "SELECT wm_wcid, wm_desc FROM workcode_master WHERE wm_status = 1"

                    oleworkcodecmd.Prepare()
                    oleworkcodereader = oleworkcodecmd.ExecuteReader()

                    While oleworkcodereader.Read()
                        r = Data.workcode_master.Newworkcode_masterRow
                        r.wm_wcid = oleworkcodereader("wm_wcid")
                        r.wm_desc = oleworkcodereader("wm_desc")
                        Data.workcode_master.Rows.Add(r)
                    End While

                    oleworkcodereader.Close()
                    oleconn.Close()
                End If
            End If

            ' Runs on both paths, including after a failed IBM i setup, so no work code starts out
            ' selected.
            ComboWorkCode.SelectedIndex = -1

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "GetWorkcodes", False)

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Writes a batch file next to the executable, overwriting any earlier one. The file
    ''' force-kills this process by assembly name and starts obritix.exe again with SUPPMODE or STARTUP
    ''' to match suppMode.
    ''' </summary>
    Private Sub restartApplication()
        Try
            ' The batch file sits in the application directory and is built from the running
            ' assembly's name, so the taskkill line matches this process.
            Dim path As String = String.Format("{0}\restartObritix.bat", My.Application.Info.DirectoryPath)
            Dim oStream As StreamWriter = New StreamWriter(path, False)

            With oStream
                .WriteLine(String.Format("taskkill /f /im {0}.exe", My.Application.Info.AssemblyName))
                If suppMode = True Then
                    .WriteLine("start obritix.exe SUPPMODE")
                Else
                    .WriteLine("start obritix.exe STARTUP")
                End If
                .Flush()
                .Close()
            End With

            ' Starting the .bat runs it through the shell, and its taskkill line then force-ends
            ' this running process.
            System.Diagnostics.Process.Start(path)
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "RestartApplication", True)
        End Try
    End Sub
End Class
