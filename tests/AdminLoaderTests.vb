Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

Public Class AdminLoaderTests

    ''' <summary>The folder the update server stand-in serves; its VERSION is the build it announces.</summary>
    Private Shared ReadOnly Served As String = Path.Combine(If(Environment.GetEnvironmentVariable("UPDATE_ROOT"), "/tmp/backend-updates"), "updates", "files")
    Private Shared ReadOnly Own As FileVersionInfo = FileVersionInfo.GetVersionInfo(GetType(Obritix.AdminLoader).Assembly.Location)

    Public Sub New()
        Seed.Company()
        Serve(0)
    End Sub

    ''' <summary>The update server announces Obritix.exe's own build, ahead major versions later.</summary>
    Private Sub Serve(ahead As Integer)
        File.WriteAllText(Path.Combine(Served, "VERSION"), (Own.FileMajorPart + ahead) & "." & Own.FileMinorPart)
    End Sub

    ''' <summary>
    ''' Starts the main window as `Obritix.exe MySQL` does (the command line handed to My.Application
    ''' the way WindowsFormsApplicationBase.Run hands it) and logs in as email. downloadLauncher can't
    ''' reach the maker's IBM i update server (no OleDb on Mono) and shows why; the boxes after it
    ''' are answered by more.
    ''' </summary>
    Private Function Start(email As String, ParamArray more() As Action(Of Form)) As Obritix.AdminLoader
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).
            SetValue(Obritix.My.MyProject.Application, New ReadOnlyCollection(Of String)({"MySQL"}))
        Dim main As New Obritix.AdminLoader
        Dim login As Action(Of Form) =
            Sub(f)
                Dim l = DirectCast(f, Authentication.Login)
                l.ComboEmail.Text = email
                l.TextPassword.Text = "secret"
                l.TextDatabase.Text = TestDb.Name
                l.TextServer.Text = "localhost"
                l.OK_Button.PerformClick()
            End Sub
        Answering(Sub() main.Show(), {login, Press("OK")}.Concat(more).ToArray())
        Return main
    End Function

    <Theory>
    <InlineData("sue@example.com", True)>
    <InlineData("mark@example.com", False)>
    Public Sub TheMySQLStartLogsInAndGivesSetupToSuperUsersOnly(email As String, super As Boolean)
        Using main = Start(email)
            Assert.True(main.Enabled)
            Assert.Equal(super, main.SetupToolStripMenuItem.Enabled)
            Assert.Equal(super, main.InactiveEmployeeListToolStripMenuItem.Available)
        End Using
    End Sub

    <Theory>
    <InlineData(3, True)>
    <InlineData(4, False)>
    Public Sub AManagerIsAskedOnlyAboutHisSubordinatesPendingChanges(eid As Integer, asked As Boolean)
        TestDb.Exec("INSERT INTO time_changes (tc_tid, tc_eid, tc_ceid, tc_request) VALUES (7, ?p0, ?p0, 1)", eid)
        Using main = Start("mark@example.com", If(asked, {Press("Yes")}, {}))
            Assert.Equal(If(asked, {"ApproveChanges"}, {}), main.MdiChildren.Select(Function(f) f.GetType().Name))
        End Using
    End Sub

    <Theory>
    <InlineData(1, True)>
    <InlineData(0, False)>
    Public Sub TheStartTellsOfANewerServedBuild(ahead As Integer, told As Boolean)
        Serve(ahead)
        Start("sue@example.com", If(told, {Press("OK")}, {})).Dispose()
    End Sub

    <Fact>
    Public Sub EveryMenuItemOpensItsWindow()
        Using main = Start("sue@example.com")
            Dim children = {
                (main.ManageEmployeesToolStripMenuItem, "EmployeeManager"), (main.PunchedInToolStripMenuItem, "PunchedIn"),
                (main.ApproveChangesToolStripMenuItem, "ApproveChanges"), (main.NGenerateTimecardsToolStripMenuItem, "nTimecardCreate"),
                (main.TotalsByWorkcodeToolStripMenuItem, "rv_TotalsByWorkcode"), (main.TotalsByWorkcodePerDayToolStripMenuItem, "rv_TotalsByWorkcodePerDay"),
                (main.ChangeLogToolStripMenuItem, "rv_ChangeLog"), (main.TimeOffReportToolStripMenuItem, "TimeOffReport"),
                (main.HoursWorkedToolStripMenuItem, "HoursWorkedReport"), (main.SubListToolStripMenuItem, "SubordinateList"),
                (main.PayrollPeriodsToolStripMenuItem, "PayPeriods"), (main.TimeOffToolStripMenuItem, "TimeoffEditor"),
                (main.WorkcodesToolStripMenuItem, "WorkcodeEditor")}
            ' The designer leaves Combined Report disabled and Time Change Long hidden.
            For Each c In children
                c.Item1.PerformClick()
                Assert.Contains(c.Item2, main.MdiChildren.Select(Function(f) f.GetType().Name))
            Next
            ' The Window menu lists the open windows.
            Assert.Equal(children.Length, main.WindowToolStripMenuItem.DropDownItems.Count)

            ' Windows of their own, and dialogs (closed as they open).
            Dim before = Application.OpenForms.Cast(Of Form).ToArray()
            main.InactiveEmployeeListToolStripMenuItem.PerformClick()
            main.HolidaysToolStripMenuItem.PerformClick()
            Dim own = Application.OpenForms.Cast(Of Form).Except(before).ToArray()
            Assert.Equal({"employeesInactive", "AutoTimeOff"}, own.Select(Function(f) f.GetType().Name))
            For Each f In own : f.Close() : Next
            ' Not here: About reads the entry assembly, which the test host has none of; Exit posts a
            ' quit message that a later test's dialog would take.
            Dim dialogs As New List(Of String)
            Dim note As Action(Of Form) = Sub(f)
                                              dialogs.Add(f.GetType().Name)
                                              f.Close()
                                          End Sub
            Answering(Sub()
                          For Each item In {main.AutoHolidayHoursToolStripMenuItem, main.ImportEmployeesToolStripMenuItem, main.SettingsToolStripMenuItem,
                                            main.ImportWorkCodesToolStripMenuItem, main.ISeriesConnectionToolStripMenuItem}
                              item.PerformClick()
                          Next
                      End Sub, note, note, note, note, note)
            Assert.Equal({"PrinterSelection", "ImportEmployees", "Settings", "ImportWorkCodes", "iSeriesConnection"}, dialogs)
        End Using
    End Sub

End Class
