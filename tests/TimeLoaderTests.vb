Imports DataCache

''' <summary>DataCache.TimeLoader against MariaDB. The week is Mon 2024-01-01 to Sun 2024-01-07.</summary>
Public Class TimeLoaderTests

    ''' <summary>
    ''' The week's end is set to 23:59:59 so that rows dated Sunday fall inside the range.
    ''' </summary>
    Private ReadOnly Mon As New Date(2024, 1, 1)
    Private ReadOnly Sun As New Date(2024, 1, 7, 23, 59, 59)
    ''' <summary>
    ''' One dataset whose tables every loader in a test fills, so the assertions read results here.
    ''' </summary>
    Private ReadOnly D As New Data

    ''' <summary>Work code A, time-off type 1 Vacation (kept out of overtime), employees 1 and 2,
    ''' 40 hours a week.</summary>
    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts on a freshly created
        ' schema.
        TestDb.Reset()
        ModuleShared.setConnectionString(TestDb.ConnString)
        SharedServices.SharedParms._ibmI = False
        ' cn_ottype 'W' counts overtime over 40 hours in the week.
        ' OvertimeIsCountedByTheWeekOrByTheDay switches this to 'D'.
        TestDb.Exec("UPDATE constants SET cn_othours = 40, cn_ottype = 'W'")
        TestDb.Exec("INSERT INTO workcode_master (wm_wcid, wm_status, wm_desc) VALUES ('A', 1, 'Shop')")
        TestDb.Exec("INSERT INTO timeoff_types (tt_toid, tt_desc, tt_overtime, tt_status, tt_type) VALUES (1, 'Vacation', 0, 1, 0)")
        For eid = 1 To 2
            ' Employees 1 and 2 get export numbers 101 and 102 and pay type B.
            TestDb.Exec("INSERT INTO employee_master (em_eid, em_doh, em_wcid, em_export, em_empp) VALUES (?p0, '2020-01-01', 'A', ?p1, 'B')", eid, 100 + eid)
        Next
    End Sub

    ''' <summary>A row of time_master: worked hours (toid 0) or time off of type toid.</summary>
    Private Sub Row(tid As Integer, eid As Integer, dayNo As Integer, hours As Double, Optional toid As Integer = 0, Optional status As Integer = 1, Optional wcid As String = "A")
        ' A toid of 0 stores a worked row (type 0 with the work code). Any other toid stores time
        ' off (type 1 with an empty work code). The date is Monday plus dayNo, so dayNo 8 is the
        ' following Tuesday.
        TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_type, tm_wcid, tm_toid, tm_hours, tm_status) VALUES (?p0, ?p1, ?p2, ?p3, ?p4, ?p5, ?p6, ?p7)",
                    tid, eid, Mon.AddDays(dayNo), If(toid = 0, 0, 1), If(toid = 0, wcid, ""), toid, hours, status)
    End Sub

    Private Function Loader() As TimeLoader
        Dim tl As New TimeLoader(TestDb.ConnString, False, False)
        tl.ibmI = False
        ' The loader writes its results into D's tables.
        tl.TimeCard = D.time_card
        tl.TimeMaster = D.time_master
        tl.TimeOff = D.time_off
        tl.TotalTime = D.total_time
        Return tl
    End Function

    Private Function Card(eid As Integer, Optional all As Boolean = False) As TimeLoader
        Dim tl = Loader()
        ' Passing True for all three flags also lists deleted rows and marks unknown codes, as
        ' InactiveRowsAndUnknownCodesAreShownOnlyWhenAsked shows.
        tl.GetEmployeeTimecard(eid, Mon, Sun, all, all, all, 1, "B")
        Return tl
    End Function

    <Fact>
    Public Sub LunchIsRecordedAndShowsInTheTimeCard()
        Row(10, 1, 0, 8)
        ' A 30-minute lunch at 15:00 Monday gets the next tid, 11, after row 10.
        Loader().AddLunch("1", Mon.AddHours(15), 30, "A")
        Assert.Equal(11L, CLng(TestDb.Scalar("SELECT tm_tid FROM time_master WHERE tm_note = 'LUNCH'")))
        Dim tl = Card(1)
        Dim lunch = D.time_card.Single(Function(r) r.tm_note = "LUNCH")
        ' The lunch is stored as -0.5 hours, so the card's regular hours fall from 8 to 7.5.
        Assert.Equal({-0.5, 1.0}, {lunch.tm_hours, lunch.tm_eid})
        ' The time of day passed to AddLunch is dropped; only the date is kept.
        Assert.Equal(Mon, lunch.tm_date)
        Assert.Equal(7.5, tl.RegularHours)
    End Sub

    <Fact>
    Public Sub NoteIsSaved()
        Row(10, 1, 0, 8)
        Row(11, 2, 0, 8)
        Loader().SaveNote("late bus", 10, 1)
        ' Row 11 belongs to employee 2, so naming employee 1 writes nothing and its note stays as
        ' inserted.
        Loader().SaveNote("wrong employee", 11, 1)
        Assert.Equal("late bus", TestDb.Scalar("SELECT tm_note FROM time_master WHERE tm_tid = 10"))
        Assert.Equal("", TestDb.Scalar("SELECT tm_note FROM time_master WHERE tm_tid = 11"))
    End Sub

    <Fact>
    Public Sub TimeOffRemainingIsRead()
        TestDb.Exec("UPDATE employee_master SET em_vacbal = 12.5, em_sickbal = 3 WHERE em_eid = 2")
        Dim tl = Loader()
        tl.GetTimeOffRemaining(2)
        Assert.Equal({12.5, 3.0}, {tl._VacationBalance, tl._SickBalance})
    End Sub

    ''' <summary>45 worked hours, 8 of vacation and a deleted 10-hour row: vacation is paid as
    ''' regular time but kept out of the 40-hour threshold, the deleted row counts nowhere.</summary>
    <Fact>
    Public Sub CardGivesTheRegularOvertimeSplitAndTheTimeOffTotals()
        For n = 0 To 4
            Row(10 + n, 1, n, 9)
        Next
        Row(20, 1, 5, 8, toid:=1)
        Row(21, 1, 6, 10, status:=9)
        Dim tl = Card(1)
        ' 5 × 9 = 45 worked hours split into 40 regular and 5 overtime. The 8 vacation hours add
        ' to regular (48) but not to the threshold. The deleted 10 hours count nowhere.
        Assert.Equal({48.0, 5.0}, {tl.RegularHours, tl.OvertimeHours})
        Assert.Equal(5, D.time_card.Count)
        Assert.Equal({"Vacation", "1"}, {D.time_off.Single.to_desc, D.time_off.Single.to_eid.ToString})
        ' Each entry reads as "description,hours".
        Assert.Equal({"Vacation,8"}, tl.GetTimeOffTotals(1, Mon, Sun))
    End Sub

    ''' <summary>EmployeeManager's load (the flags True) also lists deleted rows and marks unknown
    ''' work codes and time-off types; the printed card's load (False) does neither.</summary>
    <Fact>
    Public Sub InactiveRowsAndUnknownCodesAreShownOnlyWhenAsked()
        Row(10, 1, 0, 8, wcid:="ZZ")
        Row(11, 1, 1, 8, status:=9)
        Row(12, 1, 2, 4, toid:=7)
        Dim tl = Card(1, all:=True)
        ' Ordered by tid: row 10 has the unknown code ZZ and is marked; row 11 is deleted, listed
        ' but not marked.
        Assert.Equal({True, False}, D.time_card.OrderBy(Function(r) r.tm_tid).Select(Function(r) r.tm_error))
        Assert.True(D.time_off.Single.to_error)
        ' 12 is the 8 worked hours plus the 4 hours of type 7; the deleted row adds nothing.
        Assert.Equal(12.0, tl.RegularHours)
        Card(1)
        Assert.Equal({10}, D.time_card.Select(Function(r) r.tm_tid))
        Assert.False(D.time_card.Single.tm_error)
    End Sub

    <Fact>
    Public Sub EmployeesWithTimeInThePeriodAreFound()
        Row(10, 1, 0, 8)
        ' Employee 2's only row inside the week is deleted, and the other falls on the next
        ' Tuesday, so he has no records.
        Row(11, 2, 0, 8, status:=9)
        Row(12, 2, 8, 8)
        Dim tl = Loader()
        tl.GetEmployeesWithTime(Mon, Sun, 1)
        Assert.True(tl.HasTimeRecords)
        tl.GetEmployeesWithTime(Mon, Sun, 2)
        Assert.False(tl.HasTimeRecords)
    End Sub

    <Fact>
    Public Sub ApprovalStateIsReported()
        Row(10, 1, 0, 8)
        Row(11, 1, 1, 4, toid:=1)
        ' The update marks every row approved.
        TestDb.Exec("UPDATE time_master SET tm_mgrchk = '7', tm_mgrts = '2024-01-08 09:30:00'")
        Dim tl = Loader()
        tl.ManagerApproval = True
        tl.GetEmployeeTimecard(1, Mon, Sun, True, True, True, 1, "B")
        Assert.True(tl.TimeCardApproved)
        Assert.Equal("7", D.time_off.Single.to_mgrchk)
        Assert.Equal({"7," & New Date(2024, 1, 8, 9, 30, 0).ToString}, tl.ManagerApproved(1, Mon))
        ' Unapproving the Tuesday time-off row is enough to make the card unapproved, and that
        ' date returns nothing.
        TestDb.Exec("UPDATE time_master SET tm_mgrchk = '0' WHERE tm_tid = 11")
        tl.GetEmployeeTimecard(1, Mon, Sun, True, True, True, 1, "B")
        Assert.False(tl.TimeCardApproved)
        Assert.Empty(tl.ManagerApproved(1, Mon.AddDays(1)))
    End Sub

    ''' <summary>Mon-Thu 10 hours, Fri 6: 6 over the week's 40, or 8 over 8 hours a day.</summary>
    <Fact>
    Public Sub OvertimeIsCountedByTheWeekOrByTheDay()
        For n = 0 To 4
            Row(10 + n, 1, n, If(n = 4, 6, 10))
        Next
        Dim tl = Card(1)
        ' 46 hours by the week: 40 regular and 6 overtime.
        Assert.Equal({40.0, 6.0}, {tl.RegularHours, tl.OvertimeHours})
        tl.CalcOT8(1, Mon, Sun, "B", False)
        ' By the day over 8, Monday to Thursday give 2 hours each, so 8 overtime and 46 − 8 = 38
        ' regular.
        Assert.Equal({38.0, 8.0}, {tl.RegularHours, tl.OvertimeHours})
        ' By the day, with Tuesday empty and Wednesday in two rows: each day still counts alone.
        TestDb.Exec("UPDATE constants SET cn_othours = 8, cn_ottype = 'D'")
        TestDb.Exec("UPDATE time_master SET tm_date = ?p0 WHERE tm_tid = 11", Mon.AddDays(2))
        tl = Card(1)
        ' Wednesday's two rows count as one 20-hour day: overtime is 2 + 12 + 2 = 16 and regular
        ' is 8 + 8 + 8 + 6 = 30.
        Assert.Equal({30.0, 16.0}, {tl.RegularHours, tl.OvertimeHours})
    End Sub

    <Fact>
    Public Sub PeriodWithNoRecordsGivesAnEmptyCard()
        ' The only row is dated the next Tuesday, outside the week.
        Row(10, 1, 8, 8)
        Dim tl = Card(1)
        Assert.Empty(D.time_card)
        Assert.Empty(D.time_off)
        Assert.Equal({0.0, 0.0}, {tl.RegularHours, tl.OvertimeHours})
        Assert.Empty(tl.GetTimeOffTotals(1, Mon, Sun))
    End Sub

    ''' <summary>With Reset each card starts from 0; without it the totals add up.</summary>
    <Fact>
    Public Sub ResetStartsEachEmployeeFromZero()
        For n = 0 To 4
            Row(10 + n, 1, n, 10)
        Next
        Row(20, 2, 0, 8)
        For Each withReset In {True, False}
            Dim tl = Loader()
            tl.Reset = withReset
            tl.GetEmployeeTimecard(1, Mon, Sun, False, False, False, 0, "B")
            tl.GetEmployeeTimecard(2, Mon, Sun, False, False, False, 0, "B")
            ' Employee 1 has 50 hours (40 regular, 10 overtime) and employee 2 has 8. Without
            ' Reset the second card adds on top: 48 and 10.
            Assert.Equal(If(withReset, {8.0, 0.0}, {48.0, 10.0}), {tl.RegularHours, tl.OvertimeHours})
            ' In both cases the time card table is refilled on each call and holds only the last
            ' employee's row; only the totals carry over.
            Assert.Equal(2, D.time_card.Single.tm_eid)
        Next
    End Sub

End Class
