Imports System.Windows.Forms

Public Class ReportsTests

    ''' <summary>
    ''' The program is logged in as super user employee 1 so every report covers all employees.
    ''' </summary>
    Public Sub New()
        Seed.Company()
        Obritix.Parameters.ConnString = TestDb.ConnString
        Obritix.Parameters.EmployeeID = "1"
        Obritix.Parameters.SuperUser = True
        ' Ann: 8 hours SHOP and 4 FIELD on the 2nd, 8 hours vacation on the 4th; Bob: 6 hours SHOP
        ' on the 3rd and 5 hours after the period; a deleted punch of Bob's counts nowhere.
        Seed.Punch(10, 3, PeriodStart.AddDays(1), 8)
        ' Same day as entry 10 but under FIELD, which gives the 4 FIELD hours in the totals.
        Seed.Punch(11, 3, PeriodStart.AddDays(1), 4, "FIELD")
        Seed.Punch(12, 4, PeriodStart.AddDays(2), 6)
        ' One day past the period's end, so no total for the period counts these 5 hours.
        Seed.Punch(13, 4, PeriodEnd.AddDays(1), 5)
        ' Same day as employee 4's 6 hours. It is set to status 9 below, and the totals show 6 for
        ' that day, not 9.
        Seed.Punch(14, 4, PeriodStart.AddDays(2), 3)
        TestDb.Exec("UPDATE time_master SET tm_status = 9 WHERE tm_tid = 14")
        ' Type 1 with time-off id 1 is 8 hours of vacation with no in or out time. It is counted
        ' as time off.
        TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_type, tm_toid, tm_hours, tm_status) VALUES (15, 3, ?p0, 1, 1, 8, 1)", PeriodStart.AddDays(3))
    End Sub

    ''' <summary>Shows the form, picks the period and clicks View.</summary>
    Private Shared Sub View(f As Form, Optional first As Date = Nothing, Optional last As Date = Nothing)
        f.Show()
        ' The controls are found by name. A date left as Nothing falls back to the seeded period.
        DirectCast(f.Controls("DateTimePicker1"), DateTimePicker).Value = If(first = Nothing, PeriodStart, first)
        DirectCast(f.Controls("DateTimePicker2"), DateTimePicker).Value = If(last = Nothing, PeriodEnd, last)
        DirectCast(f.Controls("ButtonView"), Button).PerformClick()
    End Sub

    Private Shared Function Rows(table As DataTable, ParamArray columns() As String) As String
        ' Dates print as MM/dd and other cells through ToString. Cells are joined by a space and
        ' rows by "; ", for example "FIELD Field work 4 0 4".
        Return String.Join("; ", table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) If(TypeOf r(c) Is Date, CDate(r(c)).ToString("MM/dd"), r(c).ToString())))))
    End Function

    <Fact>
    Public Sub TotalsByWorkcodeForThePeriodAndPerDay()
        Using f As New Obritix.rv_TotalsByWorkcode
            View(f)
            ' SHOP worked is 8 (employee 3) + 6 (employee 4) = 14, plus the 8 vacation hours as
            ' time off, for 22. The deleted 3 and the out-of-period 5 are left out.
            Assert.Equal("FIELD Field work 4 0 4; SHOP Shop work 14 8 22", Rows(f.Data.totals_workcode, "tw_wcid", "tw_desc", "tw_hours", "tw_timeOff", "tw_totalHours"))
            Dim text = String.Join(vbLf, PrintedPages(Sub() Answering(Sub() f.ButtonPrint.PerformClick(), ObritixTests.PickPdf)))
            Assert.Matches("FIELD\s+Field work\s+4\.00\s+0\.00\s+4\.00\s+SHOP\s+Shop work\s+14\.00\s+8\.00\s+22\.00", text)
            ' A period with no time lists nothing.
            View(f, PeriodEnd.AddDays(20), PeriodEnd.AddDays(30))
            Assert.Equal(0, f.Data.totals_workcode.Count)
        End Using
        Using f As New Obritix.rv_TotalsByWorkcodePerDay
            View(f)
            ' The vacation day shows under SHOP with 0 hours worked and 8 time off.
            Assert.Equal("11/02 FIELD 4 0 4; 11/02 SHOP 8 0 8; 11/03 SHOP 6 0 6; 11/04 SHOP 0 8 8", Rows(f.Data.totals_workcode, "tw_date", "tw_wcid", "tw_hours", "tw_timeOff", "tw_totalHours"))
        End Using
    End Sub

    ''' <summary>Three requests: Ann's punch on the 2nd was 7 to 13 (6 hours); Ann's vacation on the
    ''' 4th as AddTimeOff asks for it (the entry booked, no old values); Bob's punch on the 3rd was 5 hours.</summary>
    Private Shared Sub Requests()
        TestDb.Exec("INSERT INTO time_changes (tc_tid, tc_changed, tc_ceid, tc_reason, tc_request, tc_oin, tc_oout, tc_ohours) VALUES (10, NOW(), 3, 'forgot to punch', 1, ?p0, ?p1, 6)",
                    PeriodStart.AddDays(1).AddHours(7), PeriodStart.AddDays(1).AddHours(13))
        ' REPLACE writes the row for entry 15 whether or not one with that key already exists.
        TestDb.Exec("REPLACE INTO time_changes (tc_tid, tc_changed, tc_toid, tc_hours, tc_ceid, tc_reason, tc_request) VALUES (15, NOW(), 1, 8, 3, 'vacation', 1)")
        TestDb.Exec("INSERT INTO time_changes (tc_tid, tc_changed, tc_ceid, tc_reason, tc_request, tc_ohours) VALUES (12, NOW(), 4, 'wrong hours', 1, 5)")
    End Sub

    <Fact>
    Public Sub ChangeLogListsTheChangesOfThePeriod()
        Requests()
        Using f As New Obritix.rv_ChangeLog
            View(f)
            ' Old against new hours: entry 10 goes from 6 to 8 and entry 12 from 5 to 6. The
            ' vacation goes from 0 to 8 with type Vacation. An empty tc_ntoid gives the double
            ' space.
            Assert.Equal("11/02 Ann Able 6 8  Ann Able forgot to punch; 11/03 Bob Baker 5 6  Bob Baker wrong hours; 11/04 Ann Able 0 8 Vacation Ann Able vacation",
                         Rows(f.Data.time_changes, "tc_date", "tc_ename", "tc_ohours", "tc_nhours", "tc_ntoid", "tc_cename", "tc_reason"))
        End Using
    End Sub

    <Fact>
    Public Sub ManagerDeniesHisStaffsRequestsAndSuperUserApprovesTheRest()
        Requests()
        ' As manager 2, only subordinate 3's requests 10 and 15 are listed. Employee 4's request
        ' 12 is hidden.
        Obritix.Parameters.EmployeeID = "2"
        Obritix.Parameters.SuperUser = False
        Using f As New Obritix.ApproveChanges
            f.Show()
            Assert.Equal("10; 15", Rows(f.Data.time_changes, "tc_tid"))
            f.DataGridView1.SelectAll()
            f.ButtonDeny.PerformClick()
            Assert.Equal(0, f.Data.time_changes.Count)
        End Using
        ' The punch is back to 7 to 13; the vacation the request booked is gone.
        Assert.Equal(6.0, TestDb.Scalar("SELECT tm_hours FROM time_master WHERE tm_tid = 10 AND tm_in = ?p0 AND tm_out = ?p1", PeriodStart.AddDays(1).AddHours(7), PeriodStart.AddDays(1).AddHours(13)))
        ' Denying the vacation request gives entry 15 status 9, like the deleted punch in the
        ' constructor.
        Assert.Equal(9, CInt(TestDb.Scalar("SELECT tm_status FROM time_master WHERE tm_tid = 15")))
        ' Only request 12 remains after the denials removed 10 and 15.
        Assert.Equal("12", TestDb.Scalar("SELECT GROUP_CONCAT(tc_tid) FROM time_changes").ToString())

        Obritix.Parameters.EmployeeID = "1"
        Obritix.Parameters.SuperUser = True
        Using f As New Obritix.ApproveChanges
            f.Show()
            f.DataGridView1.SelectAll()
            f.ButtonApprove.PerformClick()
            Assert.Equal(0, f.Data.time_changes.Count)
        End Using
        ' Approving keeps the row with tc_request 0. Entry 12 keeps its 6 hours, since the 5 in
        ' the request is the old value.
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT tc_request FROM time_changes WHERE tc_tid = 12")))
        Assert.Equal(6.0, TestDb.Scalar("SELECT tm_hours FROM time_master WHERE tm_tid = 12"))
    End Sub
    <Fact>
    Public Sub HoursAndTimeOffPerEmployeeAndAManagerSeesOnlyHisStaff()
        ' Bob is sick 4 hours on the 5th.
        TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_type, tm_toid, tm_hours, tm_status) VALUES (16, 4, ?p0, 1, 2, 4, 1)", PeriodStart.AddDays(4))
        Using f As New Obritix.HoursWorkedReport With {.superuser = True, .pt = "W"}
            View(f)
            ' Worked hours only: employee 3 has 8 + 4 = 12 and employee 4 has 6. Time off is not
            ' included.
            Assert.Equal("Able, Ann 12; Baker, Bob 6", Rows(f.Data.totals_employee, "te_name", "te_hours"))
        End Using
        Using f As New Obritix.CombinedHoursReport With {.superuser = True}
            View(f)
            ' Worked plus time off: 12 + 8 vacation = 20, and 6 + 4 sick = 10.
            Assert.Equal("103 Able, Ann 12 8 20; 104 Baker, Bob 6 4 10", Rows(f.Hours, "em_export", "em_name", "worked", "timeoff", "total"))
        End Using
        Using f As New Obritix.TimeOffReport With {.empid = 1, .superuser = True}
            f.Show()
            f.ComboPRType.SelectedIndex = 2
            View(f)
            Assert.Equal("Able, Ann; Baker, Bob", Rows(f.Data.employee_master, "em_name"))
            Assert.Equal("3 11/04 Vacation 8; 4 11/05 Sick 4", Rows(f.Data.time_off, "to_eid", "to_date", "to_desc", "to_hours"))
            ' The time off grid shows the first employee's.
            Assert.Equal(1, f.GridTimeOff.Rows.Count)
        End Using

        ' Mark manages only Ann.
        Obritix.Parameters.EmployeeID = "2"
        ' Manager 2 supervises only employee 3, so only employee 3's 12 hours are listed.
        Using f As New Obritix.HoursWorkedReport With {.superuser = False, .pt = "W"}
            View(f)
            Assert.Equal("Able, Ann 12", Rows(f.Data.totals_employee, "te_name", "te_hours"))
        End Using
        Using f As New Obritix.TimeOffReport With {.empid = 2, .superuser = False}
            f.Show()
            f.ComboPRType.SelectedIndex = 2
            View(f)
            ' Only employee 3's vacation is shown. Employee 4's sick day is hidden from manager 2.
            Assert.Equal("3 11/04 Vacation 8", Rows(f.Data.time_off, "to_eid", "to_date", "to_desc", "to_hours"))
        End Using
    End Sub

    <Fact>
    Public Sub PunchedInListsOpenPunchesAndInactiveListListsIvy()
        ' Bob punched in on FIELD two hours ago (the server's clock; the company's offset is 0).
        TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_in, tm_type, tm_wcid, tm_status) VALUES (20, 4, UTC_DATE(), UTC_TIMESTAMP() - INTERVAL 2 HOUR, 0, 'FIELD', 1)")
        Using f As New Obritix.PunchedIn
            f.Show()
            Assert.Equal("20 Baker, Bob FIELD", Rows(f.Data.punched_in, "pi_tid", "pi_name", "pi_workcode"))
            ' About two hours open, within 0.05 hour.
            Assert.InRange(f.Data.punched_in(0).pi_hours, 1.95, 2.05)
        End Using
        Using f As New Obritix.employeesInactive
            f.Show()
            ' Employee 5 is the only inactive one, listed as last, first.
            Assert.Equal("105 Idle, Ivy", Rows(f.Data.employee_master, "em_export", "em_name"))
        End Using
    End Sub

End Class
