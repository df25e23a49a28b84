Imports System.Windows.Forms

''' <summary>
''' The Client's jobs for Ann (3), through the dialogs as its main window opens them. The window
''' lists the pay period that holds today.
''' </summary>
Public Class ClientTests

    Private ReadOnly Today As Date = Date.Today

    Public Sub New()
        Seed.Company()
        TestDb.Exec("INSERT INTO payroll_periods (pp_sdate, pp_edate, pp_lockout) VALUES (?p0, ?p1, 0)", Today.AddDays(-3), Today.AddDays(3))
    End Sub

    <Fact>
    Public Sub LunchIsRecordedUnderTheEmployeesWorkCode()
        TestDb.Exec("UPDATE employee_master SET em_wcid = 'FIELD' WHERE em_eid = 3")
        Using w = LoggedIn()
            Answering(Sub() w.ButtonLunch.PerformClick(), Press("OK", "30"))
            Assert.Equal(-0.5, TestDb.Scalar("SELECT tm_hours FROM time_master WHERE tm_eid = 3 AND tm_wcid = 'FIELD' AND tm_note = 'LUNCH' AND tm_date = ?p0", Today))
            Assert.Equal(1, w.GridTime.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub StatusMessageIsStoredAndOfferedAtTheNextStart()
        Using w = LoggedIn()
            Answering(Sub() w.ButtonStatus.PerformClick(), Press("OK", "In a meeting"))
        End Using
        Assert.Equal("In a meeting", TestDb.Scalar("SELECT es_desc FROM employee_status WHERE es_eid = 3"))
        Dim offered As String = Nothing
        Using w = LoggedIn()
            Answering(Sub() w.ButtonStatus.PerformClick(),
                      Sub(f)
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
        Seed.Punch(3, 3, Today.AddDays(-10), 6)
        Using w = LoggedIn()
            Dim text = String.Join(vbLf, PrintedPages(Sub() Answering(Sub() w.ButtonPrint.PerformClick(),
                Sub(f)
                    Dim p = DirectCast(f, Client.PrinterSelection)
                    p.ComboPrinter.SelectedItem = "PDF"
                    p.ButtonPrint.PerformClick()
                End Sub)))
            Assert.Matches("Ann Able: .*\s+" & Today.ToString("MM/dd/yyyy") & "\s+08:00\s+16:00\s+SHOP\s+8\.00", text)
            Assert.DoesNotContain("5.00", text)
            Assert.DoesNotContain("6.00", text)
        End Using
    End Sub

    ''' <summary>Opens the main window and logs Ann in.</summary>
    Private Function LoggedIn() As Client.ClientLoader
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

End Class
