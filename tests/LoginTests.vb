Imports System.Windows.Forms
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient

''' <summary>
''' Each test rebuilds the seeded company in the constructor. It then changes employees 1 and 4 to
''' exercise the activation and HR manager flags.
''' </summary>
Public Class LoginTests

    Public Sub New()
        Seed.Company()
        ' Sue (1) the super user may not activate; Bob (4) is HR manager and no admin.
        TestDb.Exec("UPDATE employee_master SET em_preventActivation = 1 WHERE em_eid = 1")
        TestDb.Exec("UPDATE employee_master SET em_admin = 0, em_hrmgr = 1 WHERE em_eid = 4")
    End Sub

    <Fact>
    Public Sub RightPasswordLogsInAndASecondStartLogsInFromSettings()
        Dim l = TryLogin("sue@example.com", "secret", TestDb.Name)
        Assert.Equal(DialogResult.OK, l.DialogResult)
        Assert.Equal(1L, l.EmployeeID)
        Assert.True(l.SuperUser)
        Assert.False(l.HrMgr)
        Assert.True(l.preventActivation)
        ' ConnString is held encrypted. Decrypting it with RijSimple must give a working MySQL
        ' connection string, which is checked by counting the five seeded employees.
        Using c As New MySqlConnection(New Encryption.RijSimple().Decrypt(l.ConnString))
            c.Open()
            Assert.Equal(5L, New MySqlCommand("SELECT COUNT(*) FROM employee_master", c).ExecuteScalar())
        End Using
        ' A successful login stores the database name in the local machine registry, and the
        ' AutoLoad start below relies on it.
        Assert.Equal(TestDb.Name, Registry.LocalMachine.OpenSubKey("SOFTWARE\Obritix").GetValue("coDatabase"))

        ' No fields are filled in here, so the login can only succeed from the saved settings.
        Dim again As New Authentication.Login With {.AdminInterface = True, .AutoLoad = True}
        Answering(Sub()
                      again.Show()
                      ' DoEvents runs the form's queued work inside Answering, so any window it
                      ' opens is handled there.
                      Application.DoEvents()
                  End Sub)
        Assert.Equal(DialogResult.OK, again.DialogResult)
        Assert.Equal(1L, again.EmployeeID)
    End Sub

    <Fact>
    Public Sub RefusesWrongPasswordInactiveEmployeeEmptyFieldAndNonAdmin()
        ' "Secret" differs from the stored "secret" only in case, and it is refused.
        Assert.NotEqual(DialogResult.OK, TryLogin("sue@example.com", "Secret", TestDb.Name, refused:=True).DialogResult)
        ' The cases, in order: inactive employee 5, an empty database field, and employee 4, who
        ' is no admin while AdminInterface is True.
        Assert.NotEqual(DialogResult.OK, TryLogin("ivy@example.com", "secret", TestDb.Name, refused:=True).DialogResult)
        Assert.NotEqual(DialogResult.OK, TryLogin("sue@example.com", "secret", "", refused:=True).DialogResult)
        Assert.NotEqual(DialogResult.OK, TryLogin("bob@example.com", "secret", TestDb.Name, refused:=True).DialogResult)
        ' Outside the admin program the same employee may log in.
        Dim l = TryLogin("bob@example.com", "secret", TestDb.Name, admin:=False)
        Assert.Equal(DialogResult.OK, l.DialogResult)
        Assert.True(l.HrMgr)
    End Sub

    <Fact>
    Public Sub SupportModeOpensOnlyWithTheSupportPassword()
        ' What the stand-in support server answers (db/setup.sh with SUPPORT_PASSWORD).
        Dim password As String = TestDb.Scalar("SELECT ss_password FROM apcupdate.support_settings WHERE ss_id = 1")
        Assert.False(String.IsNullOrEmpty(password), "no support password stored: run db/setup.sh with SUPPORT_PASSWORD")
        Assert.Equal(DialogResult.OK, Support(password))
        ' A trailing extra character and an empty password both end in Cancel.
        Assert.Equal(DialogResult.Cancel, Support(password & "x"))
        Assert.Equal(DialogResult.Cancel, Support(""))
    End Sub

    ''' <summary>Types into the Login form and clicks OK; a refusal must show one message.</summary>
    Private Function TryLogin(email As String, password As String, db As String, Optional admin As Boolean = True, Optional refused As Boolean = False) As Authentication.Login
        Dim l As New Authentication.Login With {.AdminInterface = admin}
        l.Show()
        l.ComboEmail.Text = email
        l.TextPassword.Text = password
        l.TextDatabase.Text = db
        l.TextServer.Text = "localhost"
        ' A refused attempt gets one handler, which presses OK on its message. An accepted one
        ' gets none.
        Answering(Sub() l.OK_Button.PerformClick(), If(refused, {Press("OK")}, {}))
        l.Close()
        Return l
    End Function

    Private Function Support(password As String) As DialogResult
        Using sm As New Authentication.SupportMode
            sm.Show()
            sm.TextPassword.Text = password
            sm.OK_Button.PerformClick()
            ' Returning inside Using disposes the form only after DialogResult has been read.
            Return sm.DialogResult
        End Using
    End Function

End Class
