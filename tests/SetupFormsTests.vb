Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>Obritix's Setup and Help forms: pay periods, work codes, time-off types, the two
''' imports and the iSeries connection.</summary>
Public Class SetupFormsTests

    Public Sub New()
        Seed.Company()
        Obritix.Parameters.ConnString = TestDb.ConnString
        Obritix.Parameters.EmployeeID = "1"
    End Sub

    ''' <summary>
    ''' Makes the given row's first cell current, so that buttons acting on the grid's current row
    ''' act on that row.
    ''' </summary>
    Private Shared Sub Pick(grid As DataGridView, row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(0)
    End Sub

    <Fact>
    Public Sub PayPeriodIsAddedChangedLockedAndRemoved()
        ' Answering runs the steps with the form shown; the handlers passed after them answer the
        ' dialogs those steps open. Each later step starts from the saved state the one before it
        ' left behind.
        Using f As New Obritix.PayPeriods
            Answering(Sub()
                          f.Show()
                          ' Add proposes the two weeks after the last period.
                          f.ButtonAdd.PerformClick()
                          f.ButtonSave.PerformClick()
                          ' The proposed period runs 14 days, the 15th through the 28th, and Save
                          ' writes it as one new row.
                          Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM payroll_periods WHERE pp_sdate = '2026-11-15' AND pp_edate = '2026-11-28'"))
                          ' Index 1 is the new period, after the one seeded period (one is left
                          ' once it is deleted). Editing the bound row directly and saving again
                          ' checks that an update is written, not only an insert.
                          f.Data.payroll_periods(1).pp_edate = #11/30/2026#
                          f.ButtonSave.PerformClick()
                          Assert.Equal(#11/30/2026#, TestDb.Scalar("SELECT pp_edate FROM payroll_periods WHERE pp_sdate = '2026-11-15'"))
                          Pick(f.DataGridPayPeriods, 1)
                          ' Lock is checked against the database with no Save in between, and
                          ' against the in-memory row as well, so both stay in step.
                          f.ButtonLock.PerformClick()
                          Assert.Equal(1S, TestDb.Scalar("SELECT pp_lockout FROM payroll_periods WHERE pp_sdate = '2026-11-15'"))
                          Assert.Equal(1S, f.Data.payroll_periods(1).pp_lockout)
                          Pick(f.DataGridPayPeriods, 1)
                          f.ButtonDelete.PerformClick()
                          f.ButtonSave.PerformClick()
                      End Sub)
            ' Delete only marks the row; the following Save removes it from the table, leaving
            ' just the seeded period.
            Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM payroll_periods WHERE pp_sdate = '2026-11-15'"))
            Assert.Equal(1, f.Data.payroll_periods.Count)
        End Using
    End Sub

    <Fact>
    Public Sub WorkCodeIsAddedChangedAndRemoved()
        Using f As New Obritix.WorkcodeEditor
            Answering(Sub()
                          f.Show()
                          ' Press("OK", "YARD") answers the prompt Add opens, giving the new code.
                          f.ButtonAdd.PerformClick()
                      End Sub, Press("OK", "YARD"))
            Answering(Sub()
                          ' Rows sort by code: FIELD, SHOP, YARD.
                          f.DataGridWorkcodes.Rows(2).Cells("DescColumn").Value = "Yard work"
                          f.ButtonSave.PerformClick()
                          ' The wm_status = 1 condition also checks that a new code is saved as
                          ' active.
                          Assert.Equal("Yard work", TestDb.Scalar("SELECT wm_desc FROM workcode_master WHERE wm_wcid = 'YARD' AND wm_status = 1"))
                          ' The typed table looks the row up by its key. Changing it there, rather
                          ' than in the grid, still reaches the database on Save.
                          f.Data.workcode_master.FindBywm_wcid("YARD").wm_hours = 8
                          f.ButtonSave.PerformClick()
                          Assert.Equal(8L, TestDb.Scalar("SELECT wm_hours FROM workcode_master WHERE wm_wcid = 'YARD'"))
                          Pick(f.DataGridWorkcodes, 2)
                          f.ButtonDelete.PerformClick()
                          f.ButtonSave.PerformClick()
                      End Sub)
            ' Only the two seeded codes remain once YARD is deleted.
            Assert.Equal(2L, TestDb.Scalar("SELECT COUNT(*) FROM workcode_master"))
            Assert.Null(f.Data.workcode_master.FindBywm_wcid("YARD"))
        End Using
    End Sub

    <Fact>
    Public Sub TimeOffTypeIsAddedChangedAndRemoved()
        Using f As New Obritix.TimeoffEditor
            Answering(Sub()
                          f.Show()
                          ' The next id after 3; a new type counts as "other" (9).
                          f.ButtonAdd.PerformClick()
                          ' The seeded types take ids 1 to 3, so the added one is found under id
                          ' 4.
                          f.Data.timeoff_types.FindBytt_toid(4).tt_desc = "Jury duty"
                          f.ButtonSave.PerformClick()
                          Assert.Equal("Jury duty", TestDb.Scalar("SELECT tt_desc FROM timeoff_types WHERE tt_toid = 4 AND tt_type = 9 AND tt_status = 1"))
                          f.Data.timeoff_types.FindBytt_toid(4).tt_type = 1
                          f.ButtonSave.PerformClick()
                          ' The column comes back as a Byte, so the expected value must be a Byte
                          ' as well.
                          Assert.Equal(CByte(1), TestDb.Scalar("SELECT tt_type FROM timeoff_types WHERE tt_toid = 4"))
                          ' Row 3 is the fourth row, the added type after the three seeded ones.
                          Pick(f.DataGridTimeoff, 3)
                          f.ButtonDelete.PerformClick()
                          f.ButtonSave.PerformClick()
                      End Sub)
            ' Both the table and the form's own list are back to the three seeded types.
            Assert.Equal(3L, TestDb.Scalar("SELECT COUNT(*) FROM timeoff_types"))
            Assert.Equal(3, f.Data.timeoff_types.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ImportsAddNewRecordsAndSkipKnownKeys()
        ' GetTempFileName creates an empty file; the Finally block deletes it whichever assertion
        ' fails.
        Dim csv As String = Path.GetTempFileName()
        Try
            ' Three lines: YARD is new and its quoted description holds a comma, SHOP is a code
            ' already seeded, and BARN is new.
            File.WriteAllText(csv, "YARD,1,""Yard, grounds"",30,8" & vbLf & "SHOP,0,Changed,0,0" & vbLf & "BARN,1,Barn,0,4" & vbLf)
            Using f As New Obritix.ImportWorkCodes
                Answering(Sub()
                              f.Show()
                              f.TextFile.Text = csv
                              f.ButtonImport.PerformClick()
                          End Sub, Press("OK"))
            End Using
            ' The quoted field keeps its comma and stays one column, so the lunch (30) and hours
            ' (8) fields that follow still land in their own columns.
            Assert.Equal("Yard, grounds", TestDb.Scalar("SELECT wm_desc FROM workcode_master WHERE wm_wcid = 'YARD' AND wm_lunch = 30 AND wm_hours = 8"))
            Assert.Equal("Barn", TestDb.Scalar("SELECT wm_desc FROM workcode_master WHERE wm_wcid = 'BARN'"))
            ' SHOP keeps its seeded description: the import adds new keys only and leaves known
            ' ones unchanged.
            Assert.Equal("Shop work", TestDb.Scalar("SELECT wm_desc FROM workcode_master WHERE wm_wcid = 'SHOP'"))

            ' Employees 6 and 7 are new; employee 3 already exists, and its line must be skipped.
            File.WriteAllText(csv, "6,106,Joe,Jones,joe@example.com,2025-03-01,YARD,W,1" & vbLf & "3,999,Ann,Other,x@example.com,2025-03-01,SHOP,W,1" & vbLf & "7,107,Kim,King,kim@example.com,2025-04-01,SHOP,B,1" & vbLf)
            Using f As New Obritix.ImportEmployees
                Answering(Sub()
                              f.Show()
                              f.TextFile.Text = csv
                              f.ButtonImport.PerformClick()
                          End Sub, Press("OK"))
            End Using
            ' The conditions check how the columns map: export number, hire date, work code, pay
            ' type and active flag.
            Assert.Equal("Jones", TestDb.Scalar("SELECT em_lastname FROM employee_master WHERE em_eid = 6 AND em_export = 106 AND em_doh = '2025-03-01' AND em_wcid = 'YARD' AND em_empp = 'W' AND em_active = 1"))
            Assert.Equal("King", TestDb.Scalar("SELECT em_lastname FROM employee_master WHERE em_eid = 7"))
            Assert.Equal("Able", TestDb.Scalar("SELECT em_lastname FROM employee_master WHERE em_eid = 3"))
        Finally
            File.Delete(csv)
        End Try
    End Sub

    <Fact>
    Public Sub ISeriesConnectionIsSavedAndReadBack()
        ' CreateSubKey opens the key, or creates it if missing. The two values are kept so that
        ' the Finally block can restore the machine as it was.
        Dim key = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Obritix")
        Dim before As Object() = {key.GetValue("AgVantageSystemI"), key.GetValue("AgVantageCompanyLib")}
        Try
            Using f As New Obritix.iSeriesConnection
                f.Show()
                f.TextSystemI.Text = "as400.example"
                f.TextCompanyLib.Text = "AGLIB"
                f.ButtonSave.PerformClick()
            End Using
            Assert.Equal("as400.example", key.GetValue("AgVantageSystemI"))
            ' A fresh form has to load the values saved by the first one.
            Using f As New Obritix.iSeriesConnection
                f.Show()
                Assert.Equal("as400.example", f.TextSystemI.Text)
                Assert.Equal("AGLIB", f.TextCompanyLib.Text)
            End Using
        Finally
            Dim names = {"AgVantageSystemI", "AgVantageCompanyLib"}
            For i = 0 To 1
                ' Values that did not exist before are deleted; the False argument keeps
                ' DeleteValue from throwing if a value is already gone. Any other value gets its
                ' old contents back.
                If before(i) Is Nothing Then key.DeleteValue(names(i), False) Else key.SetValue(names(i), before(i))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub DuplicateKeyTheDatabaseRefusesIsShownAsAnError()
        Dim shown As String = Nothing
        Using f As New Obritix.WorkcodeEditor
            Answering(Sub()
                          f.Show()
                          ' Someone else adds the code after the list was loaded.
                          TestDb.Exec("INSERT INTO workcode_master (wm_wcid, wm_desc) VALUES ('YARD', 'Theirs')")
                          f.ButtonAdd.PerformClick()
                          ' The insert hits the database's unique key. The error box that follows
                          ' is caught by the third handler.
                          f.ButtonSave.PerformClick()
                      End Sub, Press("OK", "YARD"),
                      Sub(box)
                          ' The box's text is read through its non-public msgbox_text field by
                          ' reflection and joined to its title, so both can be checked.
                          shown = box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                          Press("OK")(box)
                      End Sub)
            Assert.Contains("Error Handler", shown)
            Assert.Contains("Duplicate entry 'YARD'", shown)
            Assert.Equal("Theirs", TestDb.Scalar("SELECT wm_desc FROM workcode_master WHERE wm_wcid = 'YARD'"))
            ' After the failed save the form's row holds the database's description, so its list
            ' has been reloaded from the table.
            Assert.Equal("Theirs", f.Data.workcode_master.FindBywm_wcid("YARD").wm_desc)
        End Using
    End Sub

End Class
