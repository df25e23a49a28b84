Imports System.Text.RegularExpressions
Imports System.Windows.Forms

''' <summary>nTimecardCreate (Employees > Generate time cards): a pay period's time cards printed,
''' previewed and exported to payroll.</summary>
Public Class TimecardTests

    Public Sub New()
        Seed.Company()
        Obritix.Parameters.ConnString = TestDb.ConnString
        Obritix.Parameters.EmployeeID = "1"
        Obritix.Parameters.SuperUser = True
        ' Logging in creates the key the window keeps its export settings under.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Obritix")
    End Sub

    Private Shared ReadOnly PickPdf As Action(Of Form) =
        Sub(f)
            Dim p = DirectCast(f, Obritix.PrinterSelection)
            p.ComboPrinter.SelectedItem = "PDF"
            p.ButtonPrint.PerformClick()
        End Sub

    ''' <summary>Chooses the print order by its caption in TimeCardPrintOrder.</summary>
    Private Shared Function Order(caption As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of RadioButton).First(Function(r) r.Text = caption).Checked = True
                   Press("OK")(f)
               End Sub
    End Function

    ''' <summary>Types file into the Save As dialog and saves.</summary>
    Private Shared Function SaveAs(file As String) As Action(Of Form)
        Return Sub(d)
                   d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   Press("Save")(d)
               End Sub
    End Function

    ''' <summary>The window, shown, on the period from..until and the pay type of that index (0 B, 1 S, 2 W).</summary>
    Private Shared Function Window(from As Date, until As Date, payType As Integer) As Obritix.nTimecardCreate
        Dim f As New Obritix.nTimecardCreate
        Answering(Sub()
                      f.Show()
                      f.DateTimePicker1.Value = from
                      f.DateTimePicker2.Value = until
                      f.ComboPRType.SelectedIndex = payType
                  End Sub)
        Return f
    End Function

    ''' <summary>The figures of a card's totals column (regular, overtime, total and time-off hours, then
    ''' each time-off type's): what the page holds on each line from where "Regular Hours" begins.</summary>
    Private Shared Function Totals(page As String) As String
        Dim lines = page.Split(ControlChars.Lf)
        Dim col = lines.Select(Function(l) l.IndexOf("Regu")).First(Function(i) i >= 0)
        Return String.Join(" ", lines.Where(Function(l) l.Length > col).SelectMany(Function(l) Regex.Matches(l.Substring(col), "\d+\.\d\d").Cast(Of Match)).Select(Function(m) m.Value))
    End Function

    ''' <summary>Exports the period as ADP's CSV file and returns its lines.</summary>
    Private Shared Function ExportAdp(f As Obritix.nTimecardCreate) As String()
        Dim csv = IO.Path.Combine(IO.Path.GetTempPath(), "adp" & Guid.NewGuid().ToString("N") & ".csv")
        f.ComboExportType.SelectedIndex = 1
        f.TextCompanyCode.Text = "AC"
        f.TextBatchNumber.Text = "B1"
        f.TextTimeOffCode.Text = "V"
        ' The worker's completion comes back to the window's thread.
        Threading.SynchronizationContext.SetSynchronizationContext(New FormContext(f))
        ' "Exported ..." is said twice, by the worker and by its completion. Each then restarts the
        ' program through restartObritix.bat (taskkill, start: Windows only); here Process.Start
        ' can't run it and the error log takes the failure quietly.
        Answering(Sub() f.ButtonExportTimeCards.PerformClick(), SaveAs(csv), Press("OK"), Press("OK"))
        Try
            Return IO.File.ReadAllLines(csv)
        Finally
            IO.File.Delete(csv)
        End Try
    End Function

    <Fact>
    Public Sub PrintsEveryEmployeesCardInTheChosenOrder()
        For d = 1 To 5
            Seed.Punch(d, 3, Seed.PeriodStart.AddDays(d), 9)
        Next
        Seed.Punch(9, 2, Seed.PeriodStart.AddDays(2), 8, "FIELD")
        Using f = Window(Seed.PeriodStart, Seed.PeriodEnd, 2)
            ' One print job a card; by last name Able comes before Manager (by export id 102 before 103).
            Dim pages = PrintedPages(Sub() Answering(Sub() f.ButtonGenerate.PerformClick(), Order("Last Name"), PickPdf), 2)
            Assert.Equal(2, pages.Length)
            Assert.Contains("Employee (103) Able, Ann", pages(0))
            Assert.Contains("08:00 AM 05:00 PM          Shop work   9.00", pages(0))
            Assert.Equal("40.00 5.00 45.00 0.00", Totals(pages(0)))
            Assert.Contains("Employee (102) Manager, Mark", pages(1))
            Assert.Equal("8.00 0.00 8.00 0.00", Totals(pages(1)))
        End Using
    End Sub

    <Fact>
    Public Sub PreviewShowsThePeriodsCards()
        For d = 1 To 5
            Seed.Punch(d, 3, Seed.PeriodStart.AddDays(d), 9)
        Next
        ' What the preview shows, printed: Mono's preview leaves its own (preview) print controller on
        ' the document, so the one Document.Print sets is put back first.
        Dim printPreview As Action(Of Form) = Sub(d)
                                                   Dim doc = DirectCast(d, PrintPreviewDialog).Document
                                                   doc.PrintController = New Printing.StandardPrintController
                                                   doc.Print()
                                                   d.Close()
                                               End Sub
        Using f = Window(Seed.PeriodStart, Seed.PeriodEnd, 2)
            Dim pages = PrintedPages(Sub() Answering(Sub() f.ButtonViewTimeCards.PerformClick(), Order("Employee ID"), PickPdf, printPreview))
            Assert.Contains("Employee (103) Able, Ann", pages(0))
            Assert.Equal("40.00 5.00 45.00 0.00", Totals(pages(0)))
        End Using
    End Sub

    <Fact>
    Public Sub ExportsAnAdpLinePerEmployeeAndWorkCodeThenLocksThePeriod()
        For d = 1 To 4
            Seed.Punch(d, 3, Seed.PeriodStart.AddDays(d), 9)
        Next
        Seed.Punch(5, 3, Seed.PeriodStart.AddDays(5), 9, "FIELD")
        Seed.Punch(9, 4, Seed.PeriodStart.AddDays(2), 8)
        ' A deleted punch in the same week counts toward no overtime.
        Seed.Punch(6, 3, Seed.PeriodStart.AddDays(6), 6)
        TestDb.Exec("UPDATE time_master SET tm_status = 9 WHERE tm_tid = 6")
        TestDb.Exec("UPDATE constants SET cn_lockpr = 1")
        Using f = Window(Seed.PeriodStart, Seed.PeriodEnd, 2)
            ' Ann's 5 hours over 40 are shared out by the hours of each work code: 36 + 9 of 45.
            Assert.Equal({"Co Code,Batch ID,File #,Reg Hours,O/T Hours,Temp Dept,Hours 3 Code,Hours 3 Amount",
                          "AC,B1,103,32.00,4.00,SHOP,,", "AC,B1,103,8.00,1.00,FIELD,,", "AC,B1,104,8.00,,SHOP,,"}, ExportAdp(f))
        End Using
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT pp_lockout FROM payroll_periods")))
    End Sub

    <Fact>
    Public Sub SemiMonthlyPayCountsTheWeekFromTheSundayBeforeThePeriod()
        ' Wednesday Nov 4 starts the period; Sunday to Tuesday before it bring Bob's week to 44 hours.
        TestDb.Exec("UPDATE employee_master SET em_empp = 'S' WHERE em_eid = 4")
        For d = 0 To 2
            Seed.Punch(d + 1, 4, Seed.PeriodStart.AddDays(d), 12)
        Next
        Seed.Punch(4, 4, Seed.PeriodStart.AddDays(3), 8)
        Using f = Window(Seed.PeriodStart.AddDays(3), Seed.PeriodEnd, 1)
            f.CheckAllEmployees.Checked = False
            f.ComboEmployee.SelectedValue = 4
            Dim pages = PrintedPages(Sub() Answering(Sub() f.ButtonGenerate.PerformClick(), PickPdf))
            Assert.Contains("Employee (104) Baker, Bob", pages(0))
            Assert.DoesNotContain("11/03/2026", pages(0))
            Assert.Equal("4.00 4.00 8.00 0.00", Totals(pages(0)))
        End Using
    End Sub

    <Fact>
    Public Sub TimeOffAloneIsExportedAsHoursThreeWithNoRegularHours()
        For eid = 3 To 4
            TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_type, tm_wcid, tm_toid, tm_hours, tm_status) VALUES (?p0, ?p0, ?p1, 1, '', 1, 8, 1)", eid, Seed.PeriodStart.AddDays(2))
        Next
        ' Ann's work code goes to no line: her Temp Dept stays empty, the columns keep their places.
        TestDb.Exec("UPDATE employee_master SET em_wcadp = 1 WHERE em_eid = 3")
        Using f = Window(Seed.PeriodStart, Seed.PeriodEnd, 2)
            Assert.Equal({"AC,B1,103,,,,V,8.00", "AC,B1,104,,,SHOP,V,8.00"}, ExportAdp(f).Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub ReallocatedHoursAreExportedUnderTheirNewWorkCode()
        ' Bob's punch 2 goes to FIELD. Ann's card, made first, moves it to a row of its own for
        ' Bob's, and that row must not give way to Bob's punch 1002.
        Seed.Punch(1, 3, Seed.PeriodStart.AddDays(1), 8)
        Seed.Punch(2, 4, Seed.PeriodStart.AddDays(1), 8)
        Seed.Punch(1002, 4, Seed.PeriodStart.AddDays(2), 8, "FIELD")
        TestDb.Exec("INSERT INTO time_reallocations (ta_tid, ta_wcid, ta_percent, ta_hours) VALUES (2, 'FIELD', 100, 8)")
        Using f = Window(Seed.PeriodStart, Seed.PeriodEnd, 2)
            Assert.Equal({"AC,B1,103,8.00,,SHOP,,", "AC,B1,104,16.00,,FIELD,,"}, ExportAdp(f).Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyPeriodListsNoOneAndLeavesPrintAndExportOff()
        Seed.Punch(1, 3, Seed.PeriodStart.AddDays(1), 8)
        Using f = Window(Seed.PeriodEnd.AddDays(1), Seed.PeriodEnd.AddDays(14), 2)
            Assert.Equal(0, f.ComboEmployee.Items.Count)
            Assert.False(f.ButtonGenerate.Enabled)
            Assert.False(f.ButtonExportTimeCards.Enabled)
            f.DateTimePicker1.Value = Seed.PeriodStart
            f.DateTimePicker2.Value = Seed.PeriodEnd
            Assert.Equal("Able, Ann", f.ComboEmployee.GetItemText(f.ComboEmployee.Items(0)))
            Assert.True(f.ButtonGenerate.Enabled)
        End Using
    End Sub

End Class
