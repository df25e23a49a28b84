Imports System.Windows.Forms

''' <summary>EmployeeManager's dialogs, opened as it opens them: Mark (2) the manager works on Ann (3).</summary>
Public Class EmployeeDialogsTests

    ''' <summary>
    ''' Each test starts from a freshly seeded company and runs as employee 2. The connection and
    ''' user are set in the shared Obritix.Parameters, not passed to each dialog.
    ''' </summary>
    Public Sub New()
        Seed.Company()
        Obritix.Parameters.ConnString = TestDb.ConnString
        Obritix.Parameters.EmployeeID = "2"
    End Sub

    ''' <summary>Shows dialog modally, as EmployeeManager does, and hands it to fill once it is up
    ''' (from the dialog's own loop, so that the message boxes it opens are answered by more).</summary>
    Private Function Run(Of T As Form)(dialog As T, fill As Action(Of T), ParamArray more() As Action(Of Form)) As DialogResult
        Dim result As DialogResult
        ' The first answer goes to the dialog itself. BeginInvoke queues fill on the dialog's own
        ' message loop, so ShowDialog is already running when fill clicks, and any message box
        ' fill opens is answered by the entries of more, in order.
        Answering(Sub() result = dialog.ShowDialog(), {CType(Sub(f) f.BeginInvoke(fill, f), Action(Of Form))}.Concat(more).ToArray())
        Return result
    End Function

    <Fact>
    Public Sub EditedPunchChangesTheRowAndLogsTheChange()
        Seed.Punch(10, 3, PeriodStart, 8)
        ' The asserts expect 6 hours once the out time moves to 14:00, so the seeded 8-hour punch
        ' must begin at 8:00.
        Dim result = Run(New Obritix.EditTime With {.Employee = 3, .TimeID = 10, .HoursOrTimeOff = "H"},
                         Sub(f)
                             f.DateTimeOut.Value = PeriodStart.AddHours(14)
                             f.ComboWorkcode.SelectedValue = "FIELD"
                             f.TextReason.Text = "left early"
                             f.ButtonOK.PerformClick()
                         End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal("FIELD 6 14:00:00", TestDb.Scalar("SELECT CONCAT_WS(' ', tm_wcid, tm_hours, TIME(tm_out)) FROM time_master WHERE tm_tid = 10"))
        Assert.Equal("left early", New DataCache.GenericDataRequests(TestDb.ConnString).GetChangeReason(10))
        ' The change row logs manager 2 as the changer, the old and new work-code descriptions,
        ' and the old and new hours, 8 and 6.
        Assert.Equal("2 Shop work Field work 8 6", TestDb.Scalar("SELECT CONCAT_WS(' ', tc_ceid, tc_owcdesc, tc_nwcdesc, tc_ohours, tc_nhours) FROM time_changes WHERE tc_tid = 10"))
    End Sub

    <Fact>
    Public Sub ManualEntryAddsAPunch()
        ' Punch 10 belongs to employee 4 and already exists, so the new entry is read back as
        ' tm_tid 11.
        Seed.Punch(10, 4, PeriodStart, 8)
        Dim day = PeriodStart.AddDays(1)
        Dim result = Run(New Obritix.ManualEntry With {.EmployeeExport = "103", .EmployeeID = 3, .EmployeeName = "Ann Able", .ManagerID = "2"},
                         Sub(f)
                             f.DateTimeDate.Value = day
                             f.DateTimeIn.Value = day.AddHours(8)
                             ' 8:00 to 12:30 gives the 4.5 hours expected in tm_hours.
                             f.DateTimeOut.Value = day.AddHours(12.5)
                             f.ComboWorkcode.SelectedValue = "FIELD"
                             f.TextNote.Text = "forgot her card"
                             f.ButtonOK.PerformClick()
                         End Sub)
        Assert.Equal(DialogResult.OK, result)
        ' Besides the times, the new row carries status 1, the note and manager 2 as tm_ceid.
        Assert.Equal(String.Join(" ", 3, day.ToString("yyyy-MM-dd"), "08:00:00 12:30:00 FIELD 4.5 1 forgot her card 2"),
                     TestDb.Scalar("SELECT CONCAT_WS(' ', tm_eid, tm_date, TIME(tm_in), TIME(tm_out), tm_wcid, tm_hours, tm_status, tm_note, tm_ceid) FROM time_master WHERE tm_tid = 11"))
    End Sub

    <Fact>
    Public Sub ManualEntryTakesTheTimesToTheMinuteAndTheWorkCodeShown()
        Dim shown As String = Nothing
        Dim result = Run(New Obritix.ManualEntry With {.EmployeeExport = "103", .EmployeeID = 3, .EmployeeName = "Ann Able", .ManagerID = "2"},
                         Sub(f)
                             ' The times as they open: the same minute.
                             f.ButtonOK.PerformClick()
                             ' The click before this line opens one message box, which Press("OK")
                             ' answers. The dialog stays open for the second try with real times.
                             f.DateTimeDate.Value = PeriodStart
                             ' 42 seconds past 8:00 is stored as 08:00:00, so the expected 4 hours
                             ' come from whole minutes.
                             f.DateTimeIn.Value = PeriodStart.AddHours(8).AddSeconds(42)
                             f.DateTimeOut.Value = PeriodStart.AddHours(12)
                             ' No work code is picked, so this captures the default the dialog
                             ' shows. The stored row must carry that same code, FIELD.
                             shown = f.ComboWorkcode.Text
                             f.ButtonOK.PerformClick()
                         End Sub, Press("OK"))
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal("Field work", shown)
        Assert.Equal("08:00:00 FIELD 4", TestDb.Scalar("SELECT CONCAT_WS(' ', TIME(tm_in), tm_wcid, tm_hours) FROM time_master"))
    End Sub

    <Fact>
    Public Sub ReallocationSplitsTheHoursAndTheCardShowsBothWorkCodes()
        Seed.Punch(10, 3, PeriodStart, 8)
        ' Moving 25% to FIELD splits the 8-hour punch into 2 hours on FIELD, with the remaining
        ' 75%, or 6 hours, left on SHOP.
        Run(New Obritix.EditReallocations With {.TimeID = 10, .Employee = 3, .WorkCode = "SHOP", .WorkCodeDesc = "Shop work"},
            Sub(f)
                f.ComboWorkcode.SelectedValue = "FIELD"
                f.TextPercent.Text = "25"
                f.ButtonAdd.PerformClick()
                f.ButtonOK.PerformClick()
            End Sub)
        Assert.Equal("FIELD 25 2,SHOP 75 6", TestDb.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', ta_wcid, ta_percent, ta_hours) ORDER BY ta_wcid) FROM time_reallocations WHERE ta_tid = 10"))

        Dim d As New DataCache.Data
        ' The loader is handed all four tables of one Data set, and they are read back afterwards.
        Dim tl As New DataCache.TimeLoader(TestDb.ConnString, False, False) With {.TimeCard = d.time_card, .TimeMaster = d.time_master, .TimeOff = d.time_off, .TotalTime = d.total_time}
        tl.GetEmployeeTimecard(3, PeriodStart, PeriodEnd, False, False, False, 0, "W")
        ' The card shows the reallocated parts as separate rows, while RegularHours still totals
        ' the punch's 8 hours.
        Assert.Equal({"FIELD 2", "SHOP 6"}, d.time_card.Select(Function(r) r.tm_wcid & " " & r.tm_hours).OrderBy(Function(x) x))
        Assert.Equal(8.0, tl.RegularHours)
    End Sub

    ''' <summary>
    ''' Books time off for employee 3 on days 2 and 3 of the period, with 40 hours of each balance.
    ''' </summary>
    Private Function BookTimeOff(hours As String, ParamArray more() As Action(Of Form)) As DialogResult
        Return Run(New Obritix.TimeOff With {.EmployeeExport = "103", .EmployeeID = "3", .EmployeeName = "Ann Able", .VacationBalance = 40, .SickBalance = 40},
                   Sub(f)
                       ' Index 0 is the kind stored as tm_toid 1.
                       f.ComboTimeOff.SelectedIndex = 0
                       f.DateTimeStart.Value = PeriodStart.AddDays(2)
                       f.DateTimeEnd.Value = PeriodStart.AddDays(3)
                       f.TextHours.Text = hours
                       f.ButtonOK.PerformClick()
                       ' A refused OK leaves the dialog visible. Cancel then closes it, so
                       ' ShowDialog returns Cancel instead of blocking the test.
                       If f.Visible Then f.ButtonCancel.PerformClick()
                   End Sub, more)
    End Function

    Private Function AddLunch(ParamArray more() As Action(Of Form)) As DialogResult
        ' A lunch for employee 3 on day 4 of the period. The 30 is minutes and is stored as -0.5
        ' hours against SHOP with the note LUNCH.
        Return Run(New Obritix.Lunch With {.EmployeeNumber = 3, .WorkCodeID = "SHOP"},
                   Sub(f)
                       f.DateTimeStart.Value = PeriodStart.AddDays(4)
                       f.TextHours.Text = "30"
                       f.ButtonOK.PerformClick()
                       ' As with time off, Cancel ends a refused lunch so the test can read the
                       ' result.
                       If f.Visible Then f.ButtonCancel.PerformClick()
                   End Sub, more)
    End Function

    <Fact>
    Public Sub TimeOffIsBookedForThePickedEmployee()
        ' Where employees' time off waits for approval, the manager's booking does not.
        TestDb.Exec("UPDATE constants SET cn_clientRequestTimeoff = 1")
        ' 8 hours over two days gives one row per day, dated as the GROUP_CONCAT orders them.
        Assert.Equal(DialogResult.OK, BookTimeOff("8"))
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM time_changes"))
        Assert.Equal(String.Format("3 1 8 {0:yyyy-MM-dd},3 1 8 {1:yyyy-MM-dd}", PeriodStart.AddDays(2), PeriodStart.AddDays(3)),
                     TestDb.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', tm_eid, tm_toid, tm_hours, tm_date) ORDER BY tm_date) FROM time_master WHERE tm_type = 1"))
    End Sub

    <Fact>
    Public Sub LunchIsDeducted()
        Assert.Equal(DialogResult.OK, AddLunch())
        Assert.Equal(String.Format("3 {0:yyyy-MM-dd} SHOP -0.5 LUNCH", PeriodStart.AddDays(4)),
                     TestDb.Scalar("SELECT CONCAT_WS(' ', tm_eid, tm_date, tm_wcid, tm_hours, tm_note) FROM time_master"))
    End Sub

    <Fact>
    Public Sub TimeOffAndLunchAreRefusedInALockedPeriod()
        ' Every period is locked, so both dialogs refuse at OK.
        TestDb.Exec("UPDATE payroll_periods SET pp_lockout = 1")
        Dim shown As New List(Of String)
        ' Records each message box title, then answers it with OK so the dialog goes on to Cancel.
        Dim seen As Action(Of Form) = Sub(m)
                                          shown.Add(m.Text)
                                          Press("OK")(m)
                                      End Sub
        Assert.Equal(DialogResult.Cancel, BookTimeOff("8", seen))
        Assert.Equal(DialogResult.Cancel, AddLunch(seen))
        ' One lock message is expected per dialog, in the order the dialogs ran.
        Assert.Equal({"Pay Period Locked", "Pay Period Locked"}, shown)
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM time_master"))
    End Sub

    <Fact>
    Public Sub TimeOffBeyondTheBalanceTheAdminGaveIsRefused()
        TestDb.Exec("UPDATE constants SET cn_negativeVacation = 1")
        Dim shown As String = Nothing
        ' 41 hours a day pass the 40 hours of vacation left that EmployeeManager passed in.
        Assert.Equal(DialogResult.Cancel, BookTimeOff("41", Sub(m)
                                                              shown = m.Text
                                                              Press("OK")(m)
                                                          End Sub))
        ' The title shows which check refused the booking.
        Assert.Equal("Vacation Exceeded", shown)
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM time_master"))
    End Sub

End Class
