Imports System.Windows.Forms

''' <summary>
''' The Client's jobs for Ann (3), through the dialogs as its main window opens them. The window
''' lists the pay period that holds today.
''' </summary>
Public Class ClientTests

    ''' <summary>
    ''' Taken once per test, so the seeded period and the asserted dates stay the same even if the
    ''' clock passes midnight during the test.
    ''' </summary>
    Private ReadOnly Today As Date = Date.Today
    ''' <summary>
    ''' Filled by Noted with the title of each message box answered. Each test gets its own list.
    ''' </summary>
    Private ReadOnly titles As New List(Of String)

    Public Sub New()
        Seed.Company()
        ' An unlocked period from three days before today to three days after, so entries for
        ' today fall inside it.
        TestDb.Exec("INSERT INTO payroll_periods (pp_sdate, pp_edate, pp_lockout) VALUES (?p0, ?p1, 0)", Today.AddDays(-3), Today.AddDays(3))
    End Sub

    <Fact>
    Public Sub TimeOffIsBookedForTheEmployeeButNotInALockedPeriod()
        Using w = LoggedIn()
            Answering(Sub() w.ButtonTimeOff.PerformClick(), AskTimeOff(Today, Today, "8"))
            ' The first type chosen in AskTimeOff is stored as tm_type 1 with tm_toid 1.
            Assert.Equal(8.0, TestDb.Scalar("SELECT tm_hours FROM time_master WHERE tm_eid = 3 AND tm_type = 1 AND tm_toid = 1 AND tm_date = ?p0", Today))
            Assert.Equal(1, w.GridTime.Rows.Count)

            ' This locks the period starting at Seed.PeriodStart. A booking there brings up the
            ' lock message and stores no row.
            TestDb.Exec("UPDATE payroll_periods SET pp_lockout = 1 WHERE pp_sdate = ?p0", Seed.PeriodStart)
            Answering(Sub() w.ButtonTimeOff.PerformClick(), AskTimeOff(Seed.PeriodStart, Seed.PeriodStart, "8"), Noted)
            Assert.Equal({"Pay Period Locked"}, titles)
            ' The count is still one, from the first booking alone.
            Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM time_master"))
        End Using
    End Sub

    <Fact>
    Public Sub TimeOffRefusesNonNumericHoursAnEndBeforeTheStartAndMoreThanTheBalance()
        ' The balances are looked up where an IBM i system is set: Ann has 16 vacation hours left.
        TestDb.Exec("UPDATE constants SET cn_negativeVacation = 1")
        TestDb.Exec("UPDATE employee_master SET em_vacbal = 16 WHERE em_eid = 3")
        ' Set in a shared parameter, so the Finally resets it and later tests do not run the
        ' balance check.
        SharedServices.SharedParms.sIseries = "SYS1"
        Try
            Using w = LoggedIn()
                ' The non-numeric hours add no title. The dialog stays open and AskTimeOff cancels
                ' it.
                Answering(Sub() w.ButtonTimeOff.PerformClick(), AskTimeOff(Today, Today, "eight"))
                Answering(Sub() w.ButtonTimeOff.PerformClick(), AskTimeOff(Today, Today.AddDays(-1), "8"), Noted)
                ' 24 hours exceeds the balance of 16. The exact balance is accepted further down.
                Answering(Sub() w.ButtonTimeOff.PerformClick(), AskTimeOff(Today, Today, "24"), Noted)
                Assert.Equal({"Invalid Date Range", "Vacation Exceeded"}, titles)
                ' None of the three refused requests left a row.
                Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM time_master"))

                Answering(Sub() w.ButtonTimeOff.PerformClick(), AskTimeOff(Today, Today, "16"))
                Assert.Equal(16.0, TestDb.Scalar("SELECT tm_hours FROM time_master WHERE tm_eid = 3"))
            End Using
        Finally
            SharedServices.SharedParms.sIseries = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub LunchIsRecordedUnderTheEmployeesWorkCode()
        TestDb.Exec("UPDATE employee_master SET em_wcid = 'FIELD' WHERE em_eid = 3")
        Using w = LoggedIn()
            ' OK with no minutes typed leaves the window open for them.
            Answering(Sub() w.ButtonLunch.PerformClick(),
                      Sub(f)
                          ' The first OK, with no minutes, leaves the dialog open. The second,
                          ' with 30, closes it.
                          Press("OK", "")(f)
                          Press("OK", "30")(f)
                      End Sub)
            ' 30 minutes is stored as -0.5 hours under the work code set for employee 3.
            Assert.Equal(-0.5, TestDb.Scalar("SELECT tm_hours FROM time_master WHERE tm_eid = 3 AND tm_wcid = 'FIELD' AND tm_note = 'LUNCH' AND tm_date = ?p0", Today))
            Assert.Equal(1, w.GridTime.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub StatusMessageIsStoredAndOfferedAtTheNextStart()
        Using w = LoggedIn()
            Answering(Sub() w.ButtonStatus.PerformClick(), Press("OK", "In a meeting"))
        End Using
        ' This is checked after the window is disposed, so the value comes from the database, not
        ' from the window.
        Assert.Equal("In a meeting", TestDb.Scalar("SELECT es_desc FROM employee_status WHERE es_eid = 3"))
        Dim offered As String = Nothing
        Using w = LoggedIn()
            Answering(Sub() w.ButtonStatus.PerformClick(),
                      Sub(f)
                          ' The text offered is read before Cancel, so the stored message is not
                          ' written again.
                          offered = DirectCast(f, Client.StatusMessage).Message
                          Press("Cancel")(f)
                      End Sub)
        End Using
        Assert.Equal("In a meeting", offered)
    End Sub

    <Fact>
    Public Sub PrintedPageListsTheEmployeesEntriesOfThePeriod()
        Seed.Punch(1, 3, Today, 8)
        Seed.Punch(2, 4, Today, 5)
        ' Only the first punch is expected on the page. The second belongs to employee 4, and the
        ' third lies ten days back, outside the period of today plus or minus three days.
        Seed.Punch(3, 3, Today.AddDays(-10), 6)
        Using w = LoggedIn()
            Dim text = String.Join(vbLf, PrintedPages(Sub() Answering(Sub() w.ButtonPrint.PerformClick(),
                Sub(f)
                    Dim p = DirectCast(f, Client.PrinterSelection)
                    ' PrintedPages collects the pages of what is printed here.
                    p.ComboPrinter.SelectedItem = "PDF"
                    p.ButtonPrint.PerformClick()
                End Sub)))
            ' The line must hold the date in MM/dd/yyyy form, the times, the work code and the
            ' hours with two decimals.
            Assert.Matches("Ann Able: .*\s+" & Today.ToString("MM/dd/yyyy") & "\s+08:00\s+16:00\s+SHOP\s+8\.00", text)
            Assert.DoesNotContain("5.00", text)
            Assert.DoesNotContain("6.00", text)
        End Using
    End Sub

    ''' <summary>Opens the main window and logs Ann in.</summary>
    Private Function LoggedIn() As Client.ClientLoader
        ' The caller owns the window and disposes it.
        Dim w As New Client.ClientLoader
        Answering(Sub() w.Show(),
                  Sub(f)
                      Dim l = DirectCast(f, Authentication.Login)
                      l.ComboEmail.Text = "ann@example.com"
                      l.TextPassword.Text = "secret"
                      l.TextDatabase.Text = TestDb.Name
                      l.TextServer.Text = "localhost"
                      l.OK_Button.PerformClick()
                  End Sub)
        Return w
    End Function

    ''' <summary>Asks for vacation (the first type) in the TimeOff dialog; cancels it when it stays open.</summary>
    Private Function AskTimeOff(start As Date, [end] As Date, hours As String) As Action(Of Form)
        Return Sub(f)
                   Dim t = DirectCast(f, Client.TimeOff)
                   t.ComboTimeOff.SelectedIndex = 0
                   t.DateTimeStart.Value = start
                   t.DateTimeEnd.Value = [end]
                   t.TextHours.Text = hours
                   ' Clicked from the dialog's own loop, so that the timer answers its messages.
                   t.BeginInvoke(Sub()
                                     t.ButtonOK.PerformClick()
                                     ' Validation that keeps the dialog open leaves DialogResult
                                     ' at None. Cancel then closes it, so Answering can return.
                                     If t.DialogResult = DialogResult.None Then t.ButtonCancel.PerformClick()
                                 End Sub)
               End Sub
    End Function

    ''' <summary>Notes a message box's title and closes it.</summary>
    Private Function Noted() As Action(Of Form)
        Return Sub(f)
                   ' Only the title is recorded, which lets a test assert both which messages
                   ' appeared and in what order.
                   titles.Add(f.Text)
                   Press("OK")(f)
               End Sub
    End Function

End Class
