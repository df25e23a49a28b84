Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Public Class ObritixTests

    ''' <summary>
    ''' No Seed.Company here: each test starts from a reset database and inserts only the rows it
    ''' needs.
    ''' </summary>
    Public Sub New()
        TestDb.Reset()
        ' The program's shared Parameters point every form at the test database.
        Obritix.Parameters.ConnString = TestDb.ConnString
    End Sub

    ''' <summary>Picks the PDF printer in the program's PrinterSelection dialog.</summary>
    Friend Shared ReadOnly PickPdf As Action(Of Form) =
        Sub(f)
            ' The delegate is shared, so ReportsTests reuses it to answer the print dialog.
            Dim p = DirectCast(f, Obritix.PrinterSelection)
            p.ComboPrinter.SelectedItem = "PDF"
            p.ButtonPrint.PerformClick()
        End Sub

    <Fact>
    Public Sub SettingsAreSavedAndReadBack()
        ' The form's whole life runs inside Answering, so any window raised by OK must be handled
        ' or the test fails.
        Answering(Sub()
                      Using f As New Obritix.Settings
                          f.Show()
                          f.TextCompanyName.Text = "Acme Farms"
                          f.ComboOTType.SelectedValue = "W"
                          f.CheckQuarterHourRounding.Checked = True
                          f.ButtonOK.PerformClick()
                      End Using
                  End Sub)
        Assert.Equal("Acme Farms", TestDb.Scalar("SELECT cn_company FROM constants WHERE cn_id = 1"))
        ' A fresh form must load the saved values from the database rather than keep them in
        ' memory.
        Answering(Sub()
                      Using f As New Obritix.Settings
                          f.Show()
                          Assert.Equal("Acme Farms", f.TextCompanyName.Text)
                          Assert.Equal("W", f.ComboOTType.SelectedValue)
                          Assert.True(f.CheckQuarterHourRounding.Checked)
                      End Using
                  End Sub)
    End Sub

    <Fact>
    Public Sub HolidayIsAddedAndDeleted()
        Using f As New Obritix.AutoTimeOff
            Answering(Sub()
                          f.Show()
                          f.DateTimeStart.Value = #12/24/2030#
                          f.ButtonAddToList.PerformClick()
                          f.ButtonSet.PerformClick()
                      End Sub, Press("OK", "6.5"), Press("Yes"))
            Assert.Equal(6.5, TestDb.Scalar("SELECT ah_hours FROM auto_hours WHERE ah_date = '2030-12-24'"))
            ' The list keeps the date as MM/dd/yyyy text in column dt.
            Assert.Equal("12/24/2030", f.DataSet.Tables(0).Rows(0)("dt"))

            ' A click on a holiday's date in the list deletes it.
            Answering(Sub() GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                          Invoke(f.DataGridPayPeriods, {New DataGridViewCellEventArgs(1, 0)}))
            Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM auto_hours"))
            Assert.Equal(0, f.DataSet.Tables(0).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AutoHoursReportListsActiveThenInactiveEmployees()
        ' Employee 1 is inactive with 4 hours and employee 2 is active with 8. Their export
        ' numbers, 101 and 102, appear in parentheses in the report.
        TestDb.Exec("INSERT INTO employee_master (em_eid, em_active, em_firstname, em_lastname, em_doh, em_autohours, em_export) VALUES " &
                    "(1, 0, 'Bob', 'Baker', '2020-01-01', 4, 102), (2, 1, 'Ann', 'Able', '2020-01-01', 8, 101)")
        ' Call is needed because a VB statement cannot begin with New. PrintedPages waits for the
        ' PDF that the PDF printer choice produces.
        Dim text = String.Join(vbLf, PrintedPages(Sub() Answering(Sub() Call New Obritix.AutoHoursReport().AutoHours(), PickPdf)))
        ' The active employee comes first even though the inactive one has the lower id.
        Assert.Matches("Active Employees\s+\(101\) Ann Able - 8 hours\s+Inactive Employees\s+\(102\) Bob Baker - 4 hours", text)
    End Sub

    <Fact>
    Public Sub SubordinateListListsEachSupervisorsStaffOrTheirWorkcodes()
        TestDb.Exec("INSERT INTO employee_master (em_eid, em_active, em_firstname, em_lastname, em_doh, em_wcid, em_export) VALUES " &
                    "(1, 1, 'Ann', 'Able', '2020-01-01', 'W1', 101), (2, 1, 'Bob', 'Baker', '2020-01-01', 'W2', 102), " &
                    "(3, 1, 'Cal', 'Cole', '2020-01-01', 'W1', 103), (4, 1, 'Dee', 'Dunn', '2020-01-01', 'W1', 104)")
        ' Employee 1 supervises 2 and 3. Employee 4 has no row, so employee 4 appears in no list.
        TestDb.Exec("INSERT INTO employee_subordinates VALUES (1, 2), (1, 3)")
        TestDb.Exec("INSERT INTO workcode_master (wm_wcid, wm_desc) VALUES ('W1', 'Field'), ('W2', 'Shop')")
        Using f As New Obritix.SubordinateList
            f.Show()
            Dim text = String.Join(vbLf, PrintedPages(Sub() Answering(Sub() f.ButtonGenList.PerformClick(), PickPdf)))
            Assert.Matches("101 - Ann Able\s+102 - Bob Baker\s+103 - Cal Cole", text)
            Assert.DoesNotContain("Dee", text)

            f.CheckWorkcode.Checked = True
            text = String.Join(vbLf, PrintedPages(Sub() Answering(Sub() f.ButtonGenList.PerformClick(), PickPdf)))
            ' Grouped by the subordinates' work codes: 3 under W1 and 2 under W2. The supervisor,
            ' also W1, is not listed.
            Assert.Matches("W1 - Field\s+103 - Cal Cole\s+W2 - Shop\s+102 - Bob Baker", text)
            Assert.DoesNotContain("Ann", text)

            ' Active Only leaves Cal out of either list; List Workcode adds each subordinate's.
            TestDb.Exec("UPDATE employee_master SET em_active = 0 WHERE em_eid = 3")
            f.CheckActiveOnly.Checked = True
            text = String.Join(vbLf, PrintedPages(Sub() Answering(Sub() f.ButtonGenList.PerformClick(), PickPdf)))
            Assert.Matches("W2 - Shop\s+102 - Bob Baker", text)
            Assert.DoesNotContain("Cal", text)
            ' Turns grouping off so the plain list is printed, now with each subordinate's work
            ' code appended.
            f.CheckWorkcode.Checked = False
            f.CheckListWorkCode.Checked = True
            text = String.Join(vbLf, PrintedPages(Sub() Answering(Sub() f.ButtonGenList.PerformClick(), PickPdf)))
            ' Employee 2 gets "W2 (Shop)". Employee 3 stays out because Active Only is still
            ' checked.
            Assert.Matches("101 - Ann Able\s+102 - Bob Baker - W2 \(Shop\)", text)
            Assert.DoesNotContain("Cal", text)
        End Using
    End Sub

    <Fact>
    Public Sub LandscapeDocumentPagesByTheLandscapeMarginAndAtPageBreaks()
        ' 50 lines of 16 fit a portrait page but not a landscape one.
        Dim pages = PrintedPages(
            Sub()
                Dim d As New Obritix.Document With {.landscape = True}
                For i = 1 To 50
                    d.Add("Line" & i & ".", d.fCN10, Brushes.Black, 50, 16, d.jL, True)
                Next
                ' Add(True) forces a page break, so the text added after it starts a third page.
                d.Add(True)
                d.AddText("After the break", d.fCN10, Brushes.Black, 300, 300, d.jL)
                ' With showdialog False it prints straight away, so no Answering is needed.
                d.Print(showdialog:=False)
            End Sub)
        ' The 50 lines take two landscape pages, and the break adds a third.
        Assert.Equal(3, pages.Length)
        Assert.Contains("Line1.", pages(0))
        Assert.DoesNotContain("Line50.", pages(0))
        Assert.Contains("Line50.", pages(1))
        Assert.Equal("After the break", pages(2).Trim())
    End Sub

    <Fact>
    Public Sub ServerTimeIsUtcMovedByTheOffset()
        Dim t As New TimeServer.Time(TestDb.ConnString)
        ' An offset of 0 gives UTC, allowing a minute either way.
        Assert.InRange(t.CurrentTime(0), Date.UtcNow.AddMinutes(-1), Date.UtcNow.AddMinutes(1))
        ' Offset -6 must put the time six hours behind, within 0.1 hour.
        Assert.InRange((t.CurrentTime(0) - t.CurrentTime(-6)).TotalHours, 5.9, 6.1)
    End Sub

End Class
