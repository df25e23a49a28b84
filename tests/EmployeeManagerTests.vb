Imports System.Windows.Forms
Imports Obritix

''' <summary>
''' EmployeeManager as AdminLoader opens it (Employees > Manage), on the seeded company, by default
''' for Sue, the super user, with the seeded pay period chosen in its date boxes.
''' </summary>
Public Class EmployeeManagerTests
    Implements IDisposable

    ''' <summary>
    ''' The window under test. Open sets it, and Dispose closes it only if a test opened one.
    ''' </summary>
    Private f As EmployeeManager
    ''' <summary>
    ''' A day inside the seeded period, one day after its start.
    ''' </summary>
    Private ReadOnly Day As Date = Seed.PeriodStart.AddDays(1)

    Public Sub New()
        Seed.Company()
        ' Kiosk cards as the export numbers; Save takes numbers only.
        TestDb.Exec("UPDATE employee_master SET em_card = em_export")
        ' Makes sure the SOFTWARE\Obritix key exists before any window opens. CreateSubKey also
        ' opens an existing key, and the handle is closed at once.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Obritix").Close()
        Parameters.ConnString = TestDb.ConnString
        ' Tests run as employee 1 with super-user rights unless they call LogIn again before Open.
        LogIn(1, superuser:=True)
    End Sub

    Private Shared Sub LogIn(eid As Integer, Optional superuser As Boolean = False)
        ' EmployeeID and MyID get the same id. Because these are shared fields, LogIn must run
        ' before Open for a new user to apply.
        Parameters.EmployeeID = eid
        Parameters.MyID = eid
        Parameters.SuperUser = superuser
    End Sub

    ''' <summary>Opens the window, waits for its employee list and chooses the seeded period.</summary>
    Private Sub Open()
        f = New EmployeeManager
        ' FormContext posts async completions back to this form's thread, so background loads
        ' finish on the window that started them.
        Threading.SynchronizationContext.SetSynchronizationContext(New FormContext(f))
        ' No answers are given, so any dialog that opens while the window shows and loads fails
        ' the test.
        Answering(Sub()
                      f.Show()
                      Idle()
                  End Sub)
        ' The dates are set after the first load. They apply to later loads, such as Pick, Refresh
        ' and the buttons.
        f.DateTimeStart.Value = Seed.PeriodStart
        f.DateTimeEnd.Value = Seed.PeriodEnd
    End Sub

    Private Sub Idle()
        ' The window counts as settled once the employee grid has a data source, the subordinate
        ' worker is idle and the cursor is back to default. Pump stops after 30 seconds without
        ' failing, which leaves a hang to the later asserts.
        Pump(Function() f.DataGridEmployees.DataSource IsNot Nothing AndAlso Not f.EmpSubsBackgroundWorker.IsBusy AndAlso f.Cursor = Cursors.Default)
    End Sub

    ''' <summary>Picks an employee in the list, as a click does, and waits for the load.</summary>
    Private Sub Pick(eid As Integer)
        ' Setting CurrentCell on the employee_name cell of the row whose employee_id matches
        ' raises the grid's selection change.
        Tolerating(Sub() f.DataGridEmployees.CurrentCell = Row(f.DataGridEmployees, "employee_id", eid).Cells("employee_name"))
    End Sub

    ''' <summary>Runs a job that changes the employee list's selection and waits for the window to
    ''' settle. Mono's grid also reports the selection it clears on the way (.NET reports one
    ''' change), which the window answers with its "select an employee" message: closed here.</summary>
    Private Sub Tolerating(job As Action)
        ' Collects the titles of any other modal dialogs. Each one is still closed so the job
        ' can't block, and the final assert then fails listing them.
        Dim others As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToArray()
                                       If m.Text <> "No Employee Selected" Then others.Add(m.Text)
                                       m.Close()
                                   Next
                               End Sub
            t.Start()
            job()
            ' Idle runs while the timer is still alive, so messages raised by the load are closed
            ' too.
            Idle()
        End Using
        Assert.Empty(others)
    End Sub

    ''' <summary>
    ''' One OK answer, used for the no-employee message the window shows after a deletion.
    ''' </summary>
    Private Shared ReadOnly NoneSelected As Action(Of Form) = Press("OK")

    ''' <summary>Clicks a button, answering its dialogs, and waits for the window to settle.</summary>
    Private Sub Click(b As Button, ParamArray answers() As Action(Of Form))
        ' Idle runs inside Answering, so a dialog that opens during the reload after the click
        ' must also match an answer.
        Answering(Sub()
                      b.PerformClick()
                      Idle()
                  End Sub, answers)
    End Sub

    ''' <summary>An answer that fills the dialog the window opened, from the dialog's own loop.</summary>
    Private Shared Function Fill(Of T As Form)(job As Action(Of T)) As Action(Of Form)
        ' BeginInvoke runs job on the dialog's own loop, once ShowDialog is running. DirectCast
        ' throws if the window opened a different form than T.
        Return Sub(d) d.BeginInvoke(Sub() job(DirectCast(d, T)))
    End Function

    Private Shared Function Hours(grid As DataGridView, column As String) As Double()
        ' Reads one column of every row as Double, in display order.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells(column).Value)).ToArray()
    End Function

    Private Shared Function Row(grid As DataGridView, column As String, value As Object) As DataGridViewRow
        ' First throws if no row holds the value, so a missing id fails the test at this point.
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(column).Value = value)
    End Function

    Private Shared Function Names(grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("employee_name").Value)).ToArray()
    End Function

    Private Function Status(tid As Integer) As Integer
        ' The tests expect 1 for an active entry and 9 after Mark Inactive.
        Return TestDb.Scalar("SELECT tm_status FROM time_master WHERE tm_tid = ?p0", tid)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' sIseries is shared, so it is reset even when no window was opened. Otherwise a value set
        ' by one test would carry into the next.
        SharedServices.SharedParms.sIseries = Nothing
        If f Is Nothing Then Return
        ' Lets pending loads settle before the window is closed and disposed.
        Idle()
        f.Close()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ListsAndFiltersEmployees()
        Open()
        ' The super user sees all four active employees, sorted by name.
        Assert.Equal({"Able, Ann", "Baker, Bob", "Manager, Mark", "Super, Sue"}, Names(f.DataGridEmployees))
        ' The filter ignores case and matches names, where "ba" finds Baker, as well as export
        ' numbers, where "102" finds Manager.
        f.TextEmployeeFilter.Text = "ba"
        Tolerating(Sub() f.ButtonFilterEmployees.PerformClick())
        Assert.Equal({"Baker, Bob"}, Names(f.DataGridEmployees))
        f.TextEmployeeFilter.Text = "102"
        Tolerating(Sub() f.ButtonFilterEmployees.PerformClick())
        Assert.Equal({"Manager, Mark"}, Names(f.DataGridEmployees))
        f.TextEmployeeFilter.Text = ""
        ' An empty filter brings back the whole list of four.
        Tolerating(Sub() f.ButtonFilterEmployees.PerformClick())
        Assert.Equal(4, f.DataGridEmployees.Rows.Count)

        ' A manager sees only the people he manages.
        f.Close()
        ' The second Open must follow LogIn. Employee 2 manages only employee 3.
        LogIn(2)
        Open()
        Assert.Equal({"Able, Ann"}, Names(f.DataGridEmployees))
    End Sub

    <Fact>
    Public Sub ShowsAnEmployeesCardDefaultsSubordinatesAndBalances()
        Seed.Punch(10, 2, Day, 8)
        Seed.Punch(11, 2, Day.AddDays(1), 7.5, "FIELD")
        ' Punch 13 falls the day after the period, so it only appears once the dates are moved.
        Seed.Punch(13, 2, Seed.PeriodEnd.AddDays(1), 4)
        ' Entry 12 has type 1 and time-off id 1, so it belongs in the time-off grid, not the time
        ' card.
        TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_type, tm_toid, tm_hours, tm_status) VALUES (12, 2, ?p0, 1, 1, 8, 1)", Day.AddDays(2))
        TestDb.Exec("INSERT INTO time_default (td_eid, td_wcid, td_hours) VALUES (2, 'FIELD', 6)")
        TestDb.Exec("UPDATE employee_master SET em_vacbal = 40, em_sickbal = 12.5 WHERE em_eid = 2")
        ' The balances are looked up where an IBM i system is named.
        SharedServices.SharedParms.sIseries = "SYS1"
        Open()
        Pick(2)
        ' The card lists punches 10 and 11 only.
        Assert.Equal({10, 11}, f.DataGridTimecard.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("time_id").Value)))
        Assert.Equal({"FIELD", "Field work"}, {f.DataGridTimecard.Rows(1).Cells("TmwcidDataGridViewTextBoxColumn").Value, f.DataGridTimecard.Rows(1).Cells("tm_desc").Value})
        Assert.Equal("Vacation", f.DataGridtimeoff.Rows(0).Cells("to_desc1").Value)
        ' 8 + 7.5 hours of punches plus 8 hours of vacation give 23.50.
        Assert.Equal("23.50", f.TextTotalHours.Text)
        ' Both balances come from em_vacbal and em_sickbal and are shown with two decimals.
        Assert.Equal("40.00", f.TextVacationRemaining.Text)
        Assert.Equal("12.50", f.TextSickRemaining.Text)
        Assert.Equal({"Mark", "Manager", "102", "W"}, {f.TextFirstName.Text, f.TextLastName.Text, f.TextEmployeeID.Text, f.ComboEmployeePR.Text})
        ' The combo shows the description Shop work, while the default grid holds FIELD and 6 from
        ' time_default.
        Assert.Equal("Shop work", f.ComboDefaultWorkcode.Text)
        Assert.Equal("FIELD", f.DataGridTimeDefault.Rows(0).Cells(1).Value)
        Assert.Equal(6.0, f.DataGridTimeDefault.Rows(0).Cells(2).Value)
        ' Everyone active is listed, those he manages ticked.
        Dim ticked = f.ListView1.Items.Cast(Of ListViewItem).Where(Function(i) i.Checked).Select(Function(i) i.Text)
        Assert.Equal(4, f.ListView1.Items.Count)
        Assert.Equal({"Able, Ann"}, ticked)
        Assert.Equal("Manager: Unassigned", f.LabelManager.Text)

        ' Another period shows its own time.
        f.DateTimeStart.Value = Seed.PeriodEnd.AddDays(1)
        f.DateTimeEnd.Value = Seed.PeriodEnd.AddDays(7)
        ' Refresh reloads the picked employee for the new dates: only punch 13 and no time off.
        Click(f.ButtonRefresh)
        Assert.Equal({13}, f.DataGridTimecard.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("time_id").Value)))
        Assert.Equal(0, f.DataGridtimeoff.Rows.Count)
    End Sub

    <Fact>
    Public Sub AddsAnEmployeeAndSavesAnEdit()
        Open()
        ' Add switches the tab control to page 1, where the employee's details are entered.
        Click(f.ButtonAdd)
        Assert.Equal(1, f.TabControl.SelectedIndex)
        f.TextFirstName.Text = "Dan"
        f.TextLastName.Text = "Dale"
        f.TextEmployeeID.Text = "106"
        f.TextEmailAddress.Text = "dan@example.com"
        f.TextPassword1.Text = "pw"
        f.ComboDefaultWorkcode.SelectedValue = "FIELD"
        ' Index 1 of the pay-period combo is stored as em_empp "S".
        f.ComboEmployeePR.SelectedIndex = 1
        Click(f.ButtonSave)
        ' The new employee gets em_eid 6 and em_active 1. The typed ID fills both em_card and
        ' em_export, as the WHERE on 106 shows.
        Assert.Equal({"6", "Dan", "Dale", "106", "dan@example.com", "FIELD", "S", "1"},
                     TestDb.Scalar("SELECT CONCAT_WS(',', em_eid, em_firstname, em_lastname, em_card, em_email, em_wcid, em_empp, em_active) FROM employee_master WHERE em_export = 106").Split(","c))
        ' Saving also creates an employee_status row marked Offline.
        Assert.Equal("Offline", TestDb.Scalar("SELECT es_desc FROM employee_status WHERE es_eid = 6"))
        Assert.Contains("Dale, Dan", Names(f.DataGridEmployees))

        ' Editing employee 4 changes only the fields touched. The export stays 104, and the count
        ' of 6 shows no new row was added.
        Pick(4)
        f.TextLastName.Text = "Baxter"
        f.CheckRemoteAccess.Checked = True
        Click(f.ButtonSave)
        Assert.Equal("Baxter,1,104", TestDb.Scalar("SELECT CONCAT_WS(',', em_lastname, em_remoteaccess, em_export) FROM employee_master WHERE em_eid = 4"))
        Assert.Equal(6L, TestDb.Scalar("SELECT COUNT(*) FROM employee_master"))
    End Sub

    <Fact>
    Public Sub DeletesAnEmployeeWithHisTime()
        Seed.Punch(10, 4, Day, 8)
        Open()
        Pick(4)
        ' Delete first asks for confirmation, answered Yes. After the row goes, the window shows
        ' its no-employee message, answered OK.
        Click(f.ButtonDelete, Press("Yes"), NoneSelected)
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM employee_master WHERE em_eid = 4"))
        ' The employee's punch is deleted with him.
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM time_master"))
        Assert.DoesNotContain("Baker, Bob", Names(f.DataGridEmployees))
    End Sub

    <Fact>
    Public Sub SavesDefaultHoursPerWorkCode()
        TestDb.Exec("INSERT INTO time_default (td_eid, td_wcid, td_hours) VALUES (3, 'SHOP', 8), (3, 'FIELD', 1)")
        Open()
        Pick(3)
        f.TabControl.SelectedIndex = 1
        Dim grid = f.DataGridTimeDefault
        ' The grid shows one more row than the data, its blank new row, so two stored defaults
        ' give Count - 1.
        Assert.Equal(2, grid.Rows.Count - 1)
        ' As the user goes from row to row: each row is kept on leaving it.
        grid.CurrentCell = grid.Rows(0).Cells(1)
        grid.Rows(0).Cells(1).Value = "FIELD"
        grid.Rows(0).Cells(2).Value = 2.5
        grid.CurrentCell = grid.Rows(1).Cells(1)
        grid.Rows(1).Cells(1).Value = "SHOP"
        ' Zero hours for SHOP, which Save must drop rather than store.
        grid.Rows(1).Cells(2).Value = 0.0
        grid.CurrentCell = grid.Rows(0).Cells(1)
        Click(f.ButtonSave)
        ' A default of no hours is none.
        Assert.Equal("3 FIELD 2.5", TestDb.Scalar("SELECT GROUP_CONCAT(td_eid, ' ', td_wcid, ' ', td_hours) FROM time_default"))

        ' Picking employee 3 again reloads the saved default, and Clear followed by Save removes
        ' it.
        Pick(3)
        f.TabControl.SelectedIndex = 1
        Click(f.ButtonClrDefaults)
        Click(f.ButtonSave)
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM time_default"))
    End Sub

    <Fact>
    Public Sub ClosesWithAnEmployeePickedAndNoMessage()
        Open()
        Pick(3)
        ' Mono's list reports its selection cleared as the window is disposed.
        Answering(Sub()
                      f.Close()
                      Application.DoEvents()
                  End Sub)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub AssignsSubordinates()
        Open()
        Pick(2)
        ' Page 2 holds the subordinate list.
        f.TabControl.SelectedIndex = 2
        Dim item = Function(name As String) f.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name)
        ' Ticks are stored as they change, with no Save click: only the pair 2 over 4 remains.
        item("Baker, Bob").Checked = True
        item("Able, Ann").Checked = False
        Assert.Equal("2 4", TestDb.Scalar("SELECT GROUP_CONCAT(es_eid, ' ', es_seid) FROM employee_subordinates"))
    End Sub

    <Fact>
    Public Sub EditsAPunchAndATimeOffEntry()
        Seed.Punch(10, 3, Day, 8)
        TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_type, tm_toid, tm_hours, tm_status) VALUES (12, 3, ?p0, 1, 1, 8, 1)", Day.AddDays(2))
        Open()
        Pick(3)
        ' The selected row is the entry the Edit button opens.
        f.DataGridTimecard.Rows(0).Selected = True
        Click(f.ButtonEditTransaction, Fill(Of EditTime)(Sub(d)
                                                             d.DateTimeOut.Value = Day.AddHours(14)
                                                             d.TextReason.Text = "left early"
                                                             d.ButtonOK.PerformClick()
                                                         End Sub))
        ' Out at 14:00 leaves 6 hours, shown once the window reloads.
        Assert.Equal({6.0}, Hours(f.DataGridTimecard, "TmhoursDataGridViewTextBoxColumn"))
        f.DataGridtimeoff.Rows(0).Selected = True
        Click(f.ButtonEditTransaction, Fill(Of EditTime)(Sub(d)
                                                             ' The same button edits the time-off row. For it,
                                                             ' the hours are typed in.
                                                             d.TextHours.Text = "4"
                                                             d.TextReason.Text = "half day"
                                                             d.ButtonOK.PerformClick()
                                                         End Sub))
        Assert.Equal({4.0}, Hours(f.DataGridtimeoff, "to_hours1"))
        ' Each edit leaves one change row, keyed by the entry's id.
        Assert.Equal("10,12", TestDb.Scalar("SELECT GROUP_CONCAT(tc_tid ORDER BY tc_tid) FROM time_changes"))
    End Sub

    <Fact>
    Public Sub AddsAPunchTimeOffAndALunchAndReallocatesHours()
        Open()
        Pick(3)
        Click(f.ButtonManualEntry, Fill(Of ManualEntry)(Sub(d)
                                                            d.DateTimeDate.Value = Day
                                                            d.DateTimeIn.Value = Day.AddHours(8)
                                                            d.DateTimeOut.Value = Day.AddHours(16)
                                                            d.ComboWorkcode.SelectedValue = "SHOP"
                                                            d.ButtonOK.PerformClick()
                                                        End Sub))
        Click(f.ButtonTimeoff, Fill(Of TimeOff)(Sub(d)
                                                    d.ComboTimeOff.SelectedIndex = 0
                                                    d.DateTimeStart.Value = Day.AddDays(2)
                                                    d.DateTimeEnd.Value = Day.AddDays(2)
                                                    d.TextHours.Text = "8"
                                                    d.ButtonOK.PerformClick()
                                                End Sub))
        Click(f.ButtonLunch, Fill(Of Lunch)(Sub(d)
                                                d.DateTimeStart.Value = Day
                                                d.TextHours.Text = "30"
                                                d.ButtonOK.PerformClick()
                                            End Sub))
        ' The card holds the -0.5 lunch and the 8-hour punch, in that order. The time off is
        ' listed in its own grid.
        Assert.Equal({-0.5, 8.0}, Hours(f.DataGridTimecard, "TmhoursDataGridViewTextBoxColumn"))
        Assert.Equal({8.0}, Hours(f.DataGridtimeoff, "to_hours1"))
        ' 8 - 0.5 + 8 gives 15.50.
        Assert.Equal("15.50", f.TextTotalHours.Text)

        ' Row 1 is the 8-hour punch, the one to reallocate.
        f.DataGridTimecard.Rows(1).Selected = True
        Click(f.ButtonReallocate, Fill(Of EditReallocations)(Sub(d)
                                                                 d.ComboWorkcode.SelectedValue = "FIELD"
                                                                 d.TextPercent.Text = "25"
                                                                 d.ButtonAdd.PerformClick()
                                                                 d.ButtonOK.PerformClick()
                                                             End Sub))
        ' 25% of 8 hours moves 2 to FIELD and leaves 6 on SHOP.
        Assert.Equal("FIELD 2,SHOP 6", TestDb.Scalar("SELECT GROUP_CONCAT(ta_wcid, ' ', ta_hours ORDER BY ta_wcid) FROM time_reallocations"))
    End Sub

    <Fact>
    Public Sub MarksEntriesInactiveAndActiveAgain()
        Seed.Punch(10, 3, Day, 8)
        Seed.Punch(11, 3, Day.AddDays(1), 4)
        Open()
        Pick(3)
        ' Both rows at once.
        f.DataGridTimecard.Rows(0).Selected = True
        f.DataGridTimecard.Rows(1).Selected = True
        ' Both selected entries get status 9 and drop out of the total.
        Click(f.ButtonMarkInactive)
        Assert.Equal({9, 9}, {Status(10), Status(11)})
        Assert.Equal("0.00", f.TextTotalHours.Text)
        ' Inactive entries stay on the card, showing status 9.
        Assert.Equal(9, f.DataGridTimecard.Rows(0).Cells("tm_status").Value)

        Row(f.DataGridTimecard, "time_id", 11).Selected = True
        ' Mark Active is enabled once an inactive entry is selected.
        Assert.True(f.ButtonMarkActive.Enabled)
        Click(f.ButtonMarkActive)
        Assert.Equal({9, 1}, {Status(10), Status(11)})
        ' Only entry 11 returns to active, so only its 4 hours count.
        Assert.Equal("4.00", f.TextTotalHours.Text)
    End Sub

    <Fact>
    Public Sub ApprovesATimeCard()
        ' Approval is switched on so the list colours and the Approve button act.
        TestDb.Exec("UPDATE constants SET cn_approval = 1")
        Seed.Punch(10, 3, Day, 8)
        Seed.Punch(11, 4, Day, 8)
        Open()
        Pick(3)
        ' Before approval, the picked employee's row is yellow.
        Assert.Equal(Color.Yellow, Row(f.DataGridEmployees, "employee_id", 3).DefaultCellStyle.BackColor)
        Click(f.ButtonApprove, Press("OK"))
        ' Approval touches only employee 3's punches. Employee 4's stays '0'.
        Assert.Equal("1", TestDb.Scalar("SELECT tm_mgrchk FROM time_master WHERE tm_tid = 10"))
        Assert.Equal("0", TestDb.Scalar("SELECT tm_mgrchk FROM time_master WHERE tm_tid = 11"))
        Assert.True(f.CheckApproved.Checked)
        ' The list marks who still waits for approval.
        Assert.Equal(Color.Empty, Row(f.DataGridEmployees, "employee_id", 3).DefaultCellStyle.BackColor)
        Assert.Equal(Color.Yellow, Row(f.DataGridEmployees, "employee_id", 4).DefaultCellStyle.BackColor)
    End Sub

    <Fact>
    Public Sub RefusesApprovalToAManagerWhileAPunchIsOpen()
        TestDb.Exec("UPDATE constants SET cn_approval = 1")
        Seed.Punch(10, 3, Day, 8)
        ' Punch 11 has an in time but no out time or hours, so it is still open.
        TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_in, tm_type, tm_wcid, tm_status) VALUES (11, 3, ?p0, ?p1, 0, 'SHOP', 1)", Day.AddDays(1), Day.AddDays(1).AddHours(8))
        LogIn(2)
        Open()
        Pick(3)
        ' The message answered is the refusal, and nothing gets approved.
        Click(f.ButtonApprove, Press("OK"))
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM time_master WHERE tm_mgrchk <> '0'"))
        Assert.False(f.CheckApproved.Checked)
    End Sub

    <Fact>
    Public Sub AppliesHolidayHoursOnce()
        ' Holiday time off uses time-off id 3.
        TestDb.Exec("UPDATE constants SET cn_holidayID = 3")
        TestDb.Exec("UPDATE employee_master SET em_autotimeoff = 1, em_autohours = 8 WHERE em_eid IN (3, 4)")
        ' A zero ah_hours leads to each employee's em_autohours, 8, being booked. The date twenty
        ' days after the period gets nothing, as the total of 2 shows.
        TestDb.Exec("INSERT INTO auto_hours (ah_date, ah_hours) VALUES (?p0, 0), (?p1, 4)", Day.AddDays(9), Seed.PeriodEnd.AddDays(20))
        Open()
        Click(f.ButtonAutoHolidays, Press("OK"))
        Assert.Equal("3 8,4 8", TestDb.Scalar("SELECT GROUP_CONCAT(tm_eid, ' ', tm_hours ORDER BY tm_eid) FROM time_master WHERE tm_toid = 3 AND tm_autoadd = 1 AND tm_date = ?p0", Day.AddDays(9)))
        ' Applied again, nothing is added twice.
        Click(f.ButtonAutoHolidays, Press("OK"))
        ' The second run adds no row: the total stays at two.
        Assert.Equal(2L, TestDb.Scalar("SELECT COUNT(*) FROM time_master"))
    End Sub

    <Fact>
    Public Sub LocksAndUnlocksThePayPeriod()
        Open()
        ' The same button locks and then unlocks, each time answered by one OK message.
        Click(f.ButtonLockPR, Press("OK"))
        Assert.Equal(1, TestDb.Scalar("SELECT pp_lockout FROM payroll_periods"))
        Click(f.ButtonLockPR, Press("OK"))
        ' A second click reverses the first, leaving pp_lockout at 0.
        Assert.Equal(0, TestDb.Scalar("SELECT pp_lockout FROM payroll_periods"))
    End Sub

    <Fact>
    Public Sub LockedPeriodLeavesAManagerNoChangesToMake()
        Seed.Punch(10, 3, Day, 8)
        TestDb.Exec("UPDATE payroll_periods SET pp_lockout = 1")
        LogIn(2)
        Open()
        Pick(3)
        ' Every change-making button, named in the failure message if still enabled.
        Dim buttons = {f.ButtonLockPR, f.ButtonTimeoff, f.ButtonLunch, f.ButtonManualEntry, f.ButtonEditTransaction, f.ButtonMarkInactive, f.ButtonApprove, f.ButtonAutoHolidays}
        Assert.All(buttons, Sub(b) Assert.False(b.Enabled, b.Name))
    End Sub

    <Fact>
    Public Sub RefusesAKioskCardInUse()
        Open()
        Pick(4)
        ' 103 is employee 3's card, since the constructor copied each export to em_card.
        f.TextCardNumber.Text = "103"
        ' The in-use message is answered, and employee 4 keeps card 104.
        Click(f.ButtonSave, Press("OK"))
        Assert.Equal("104", TestDb.Scalar("SELECT em_card FROM employee_master WHERE em_eid = 4"))
        f.TextCardNumber.Text = "777"
        ' A free number saves with no dialog at all, since no answers are given.
        Click(f.ButtonSave)
        Assert.Equal("777", TestDb.Scalar("SELECT em_card FROM employee_master WHERE em_eid = 4"))
    End Sub

End Class
