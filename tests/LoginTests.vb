Imports System.Windows.Forms
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient

Public Class LoginTests

    Public Sub New()
        TestDb.Reset()
        TestDb.Exec("INSERT INTO employee_master (em_eid, em_active, em_email, em_password, em_doh, em_admin, em_superuser, em_hrmgr, em_preventActivation) VALUES " &
                    "(7, 1, 'boss@example.com', 'Secret1', '2020-01-01', 1, 1, 0, 1), " &
                    "(8, 0, 'gone@example.com', 'Secret2', '2020-01-01', 1, 0, 0, 0), " &
                    "(9, 1, 'clerk@example.com', 'Secret3', '2020-01-01', 0, 0, 1, 0)")
    End Sub

    <Fact>
    Public Sub RightPasswordLogsInAndASecondStartLogsInFromSettings()
        Dim l = TryLogin("boss@example.com", "Secret1", TestDb.Name)
        Assert.Equal(DialogResult.OK, l.DialogResult)
        Assert.Equal(7L, l.EmployeeID)
        Assert.True(l.SuperUser)
        Assert.False(l.HrMgr)
        Assert.True(l.preventActivation)
        Using c As New MySqlConnection(New Encryption.RijSimple().Decrypt(l.ConnString))
            c.Open()
            Assert.Equal(3L, New MySqlCommand("SELECT COUNT(*) FROM employee_master", c).ExecuteScalar())
        End Using
        Assert.Equal(TestDb.Name, Registry.LocalMachine.OpenSubKey("SOFTWARE\Obritix").GetValue("coDatabase"))

        Dim again As New Authentication.Login With {.AdminInterface = True, .AutoLoad = True}
        Using New DialogCloser(again)
            Assert.Equal(DialogResult.OK, again.ShowDialog())
        End Using
        Assert.Equal(7L, again.EmployeeID)
    End Sub

    <Fact>
    Public Sub RefusesWrongPasswordInactiveEmployeeEmptyFieldAndNonAdmin()
        Assert.NotEqual(DialogResult.OK, TryLogin("boss@example.com", "secret1", TestDb.Name).DialogResult)
        Assert.NotEqual(DialogResult.OK, TryLogin("gone@example.com", "Secret2", TestDb.Name).DialogResult)
        Assert.NotEqual(DialogResult.OK, TryLogin("boss@example.com", "Secret1", "").DialogResult)
        Assert.NotEqual(DialogResult.OK, TryLogin("clerk@example.com", "Secret3", TestDb.Name).DialogResult)
        ' Outside the admin program the same employee may log in.
        Dim l = TryLogin("clerk@example.com", "Secret3", TestDb.Name, admin:=False)
        Assert.Equal(DialogResult.OK, l.DialogResult)
        Assert.True(l.HrMgr)
    End Sub

    <Fact>
    Public Sub SupportModeOpensOnlyWithTheSupportPassword()
        ' What the stand-in support server answers (db/setup.sh with SUPPORT_PASSWORD).
        Dim password As String = TestDb.Scalar("SELECT ss_password FROM apcupdate.support_settings WHERE ss_id = 1")
        Assert.False(String.IsNullOrEmpty(password), "no support password stored: run db/setup.sh with SUPPORT_PASSWORD")
        Assert.Equal(DialogResult.OK, Support(password))
        Assert.Equal(DialogResult.Cancel, Support(password & "x"))
        Assert.Equal(DialogResult.Cancel, Support(""))
    End Sub

    ''' <summary>Types into the Login form and clicks OK; a refusal must show one message.</summary>
    Private Function TryLogin(email As String, password As String, db As String, Optional admin As Boolean = True) As Authentication.Login
        Dim l As New Authentication.Login With {.AdminInterface = admin}
        Using closer As New DialogCloser
            l.Show()
            l.ComboEmail.Text = email
            l.TextPassword.Text = password
            l.TextDatabase.Text = db
            l.TextServer.Text = "localhost"
            l.OK_Button.PerformClick()
            Assert.Equal(If(l.DialogResult = DialogResult.OK, 0, 1), closer.Count)
        End Using
        l.Close()
        Return l
    End Function

    Private Function Support(password As String) As DialogResult
        Using sm As New Authentication.SupportMode
            sm.Show()
            sm.TextPassword.Text = password
            sm.OK_Button.PerformClick()
            Return sm.DialogResult
        End Using
    End Function

End Class
