Imports System.Windows.Forms

''' <summary>
''' The kiosk's jobs through its main window, as Ann (3) of Seed's company logs in at the shared
''' terminal. A pay period holding today is added, as the kiosk lists today's period.
''' </summary>
Public Class KioskTests

    ''' <summary>
    ''' Seed.Company rebuilds the database and company first; then a second open pay period is
    ''' added, running from three days ago to ten days ahead.
    ''' </summary>
    Public Sub New()
        Seed.Company()
        ' A pp_lockout of 0 leaves the period open. The lunch test below later locks it and moves
        ' its end to today.
        TestDb.Exec("INSERT INTO payroll_periods (pp_sdate, pp_edate, pp_lockout) VALUES (?p0, ?p1, 0)", Today.AddDays(-3), Today.AddDays(10))
    End Sub

    ''' <summary>
    ''' Shows the kiosk and fills the Login form that it opens, using employee 3's seeded password
    ''' and the test database on localhost. The kiosk comes back still shown, and the caller's Using
    ''' block disposes it.
    ''' </summary>
    Private Function LogIn() As Kiosk.KioskLoader
        Dim k As New Kiosk.KioskLoader
        Answering(Sub() k.Show(),
                  Sub(f)
                      ' DirectCast fails the test if the first form that opens is not the Login
                      ' form.
                      Dim l = DirectCast(f, Authentication.Login)
                      l.ComboEmail.Text = "ann@example.com"
                      l.TextPassword.Text = "secret"
                      l.TextDatabase.Text = TestDb.Name
                      l.TextServer.Text = "localhost"
                      l.OK_Button.PerformClick()
                  End Sub)
        Return k
    End Function

    <Fact>
    Public Sub NoteOnAnEntryOfTheCurrentPeriodIsChanged()
        ' Entry 1 is employee 3's but ten days back, before the period that starts three days
        ' back. Entry 3 is today's but belongs to employee 4. That leaves only entry 2 to be
        ' listed.
        Seed.Punch(1, 3, Today.AddDays(-10), 8)
        Seed.Punch(2, 3, Today, 8)
        Seed.Punch(3, 4, Today, 8)
        ' The existing note lets the test check that the AddNote dialog opens with the entry's
        ' current text.
        TestDb.Exec("UPDATE time_master SET tm_note = 'late' WHERE tm_tid = 2")
        Dim shown As String = Nothing
        Using k = LogIn()
            ' Only Ann's entry of this period is listed.
            Assert.Equal({2L}, k.GridTime.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("tm_tid").Value)))
            Answering(Sub() k.ButtonNote.PerformClick(),
                      Sub(f)
                          Dim n = DirectCast(f, Kiosk.AddNote)
                          ' The text is read while the dialog is still open, before Save closes
                          ' it. For employee 3 the label reads "Able, Ann - 103", with 103 being
                          ' the export number 100 + 3.
                          shown = n.LabelEmployeeName.Text & " " & n.TextReason.Text
                          ' The padded reason checks trimming: "  bus was late " is saved and
                          ' shown as "bus was late".
                          Press("Save", "  bus was late ")(f)
                      End Sub)
            Assert.Equal("Able, Ann - 103 late", shown)
            Assert.Equal("bus was late", TestDb.Scalar("SELECT tm_note FROM time_master WHERE tm_tid = 2"))
            ' The grid row shows the new note too, so the list is refreshed after Save and not
            ' only the table.
            Assert.Equal("bus was late", k.GridTime.Rows(0).Cells("tm_note").Value)
        End Using
    End Sub

    <Fact>
    Public Sub ChosenPrinterIsKeptForTheSession()
        Dim before As Integer, after As Object = Nothing
        Using k = LogIn()
            Answering(Sub() k.ButtonPrinter.PerformClick(),
                      Sub(f)
                          Dim p = DirectCast(f, Kiosk.PrinterSelection)
                          ' A SelectedIndex of -1 on the first open means no printer is
                          ' preselected.
                          before = p.ComboPrinter.SelectedIndex
                          p.ComboPrinter.SelectedItem = "PDF"
                          p.ButtonPrint.PerformClick()
                      End Sub)
            ' The dialog is reopened in the same kiosk, and the earlier choice of "PDF" must still
            ' be selected.
            Answering(Sub() k.ButtonPrinter.PerformClick(),
                      Sub(f)
                          after = DirectCast(f, Kiosk.PrinterSelection).ComboPrinter.SelectedItem
                          Press("Close")(f)
                      End Sub)
        End Using
        Assert.Equal(-1, before)
        Assert.Equal("PDF", after)
    End Sub

    <Fact>
    Public Sub LunchIsRecordedUnderTheDefaultWorkCodeButNotInALockedPeriodUpToItsLastDay()
        ' Employee 3's default work code is changed from the seeded SHOP so the lunch entry is
        ' seen to take FIELD.
        TestDb.Exec("UPDATE employee_master SET em_wcid = 'FIELD' WHERE em_eid = 3")
        Using k = LogIn()
            ' Typing 30 minutes gives tm_hours of -0.5 with the note LUNCH.
            Answering(Sub() k.ButtonLunch.PerformClick(), Press("OK", "30"))
            Assert.Equal({"FIELD -0.5 LUNCH"}, k.GridTime.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells("tm_wcid").Value, r.Cells("tm_hours").Value, r.Cells("tm_note").Value)))
            ' No minutes typed, then 45 in a period locked today, its last day. Each refusal's
            ' message shows inside Lunch's OK click, so both clicks are posted.
            For Each minutes In {"", "45"}
                ' This runs on the second pass only. The UPDATE has no WHERE, so every period is
                ' locked and ends today.
                If minutes <> "" Then TestDb.Exec("UPDATE payroll_periods SET pp_lockout = 1, pp_edate = ?p0", Today)
                Dim lunch As Form = Nothing
                Answering(Sub() k.ButtonLunch.PerformClick(),
                          Sub(f)
                              lunch = f
                              ' BeginInvoke posts the OK click to run once the dialog's message
                              ' loop is running, so the refusal message it raises reaches the next
                              ' handler.
                              f.BeginInvoke(Press("OK", minutes), f)
                          End Sub,
                          Sub(m)
                              Press("OK")(m)
                              ' Cancel is posted as well, so the Lunch dialog closes after the OK
                              ' click has returned.
                              lunch.BeginInvoke(Press("Cancel"), lunch)
                          End Sub)
            Next
        End Using
        ' Only the first lunch exists; neither refused attempt added a row.
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM time_master"))
    End Sub

    <Fact>
    Public Sub AddNoteClosesOnAnotherEmployeesEntry()
        ' Entry 3 belongs to employee 4, while the dialog is opened for employee 3.
        Seed.Punch(3, 4, Today, 8)
        Using f As New Kiosk.AddNote With {.ConnString = TestDb.ConnString, .Employee = 3, .TimeID = 3}
            ' A dialog left open would be closed by Answering and fail the test.
            Answering(Sub() f.ShowDialog())
            Assert.NotEqual(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

End Class
