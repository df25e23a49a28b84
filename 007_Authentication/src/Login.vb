Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices.SharedParms
Imports DataCache.ModuleShared

''' <summary>
''' Logs an employee in against employee_master of the company database (MySQL, or IBM i when
''' IBMi is set) and hands the caller the employee, the rights and the connection string,
''' encrypted with Encryption.RijSimple. What was typed is kept in settings.xml, so that AutoLoad
''' can log in again without asking.
''' </summary>
Public Class Login

    ''' <summary>
    ''' Used to decrypt the saved password in Login_Load, and in CheckLogin to encrypt the
    ''' connection string handed to the caller and the password written to settings.
    ''' </summary>
    Private crypt As New Encryption.RijSimple
    Private Err As New SharedServices.ErrorHandler
    ''' <summary>
    ''' Read once in Login_Load, from settings.IsConfigured. Login_Shown logs in on its own only
    ''' when it is True, so a first start always waits for the form to be filled in, even with
    ''' AutoLoad set.
    ''' </summary>
    Private configured As Boolean
    ''' <summary>
    ''' Copied from the SupportMode dialog and read only by Allowed. The same filter therefore
    ''' decides both which emails FillEmployees lists and which row CheckLogin accepts in support
    ''' mode.
    ''' </summary>
    Private showAll As Boolean

    ' Set by the caller before ShowDialog. SupportModeEnabled and IBMi are read back.
    Public Property AdminInterface As Boolean
    Public Property AutoLoad As Boolean
    Public Property SupportModeEnabled As Boolean
    Public Property IBMi As Boolean

    ' Valid after ShowDialog returns OK.
    Public Property ConnString As String
    Public Property EmployeeID As Long
    Public Property SuperUser As Boolean
    Public Property HrMgr As Boolean
    Public Property preventActivation As Boolean
    Public Property ibmISystem As String
    Public Property ibmIdataLibrary As String

    Private Sub Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With IBMi set, the system and library fields replace the database and server fields in
        ' CheckLogin's required-field test. The hidden fields are still loaded from settings and
        ' saved back.
        LabelSystemI.Visible = IBMi
        TextSystemI.Visible = IBMi
        LabelLibrary.Visible = IBMi
        TextLibrary.Visible = IBMi
        LinkSupport.Visible = AdminInterface

        Try
            Dim settings As New SharedServices.Settings
            configured = settings.IsConfigured
            ' On a first start only the defaults are written and every field stays blank.
            ' CheckLogin sets IsConfigured after the first good login.
            If Not configured Then
                settings.CreateDefaultSettings()
            Else
                ComboEmail.Text = settings.uaEmail
                ' A password is stored only after a login outside support mode. Until then the
                ' field stays blank.
                If settings.uaPassword <> "" Then TextPassword.Text = crypt.Decrypt(settings.uaPassword)
                TextDatabase.Text = settings.coDatabase
                TextServer.Text = settings.obritixServer
                TextSystemI.Text = settings.AldeRiaSystemI
                TextLibrary.Text = settings.AldeRiaCompanyLib
            End If
        Catch ex As Exception
            Err.Trap(ex, Name, "Login_Load", True)
        End Try
    End Sub

    ''' <summary>
    ''' Support mode is entered before the automatic login, so an AutoLoad start in support mode
    ''' logs in without a password and under the Allowed filter.
    ''' </summary>
    Private Sub Login_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' A start in support mode (SUPPMODE) asks for the support password again.
        If SupportModeEnabled Then StartSupportMode()

        ' When CheckLogin fails, it has already shown its message, and the form stays open for the
        ' user to correct the fields.
        If AutoLoad AndAlso configured Then
            If CheckLogin() Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The form closes only on success. Each failure path in CheckLogin shows its own message
        ' first.
        If CheckLogin() Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LinkSupport_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkSupport.LinkClicked
        StartSupportMode()
    End Sub

    ''' <summary>
    ''' After the support password, support logs in as any active employee without the employee's
    ''' password; the list holds admin and super users only when ShowAllUsers was checked.
    ''' </summary>
    Private Sub StartSupportMode()
        ' Cancelling the support dialog clears SupportModeEnabled, which the caller reads back, so
        ' the login goes on as a normal one.
        Using sm As New SupportMode
            If sm.ShowDialog(Me) = DialogResult.OK Then
                SupportModeEnabled = True
                ' _isSupportMode is the module-level flag, set together with this form's own
                ' property.
                _isSupportMode = True
                showAll = sm.ShowAllUsers
                ' CheckLogin no longer requires or compares a password in support mode. The link
                ' is disabled so the support dialog cannot be opened twice.
                TextPassword.Enabled = False
                LinkSupport.Enabled = False
                Me.Text = "Log In - Support Mode"
                FillEmployees()
            Else
                SupportModeEnabled = False
            End If
        End Using
    End Sub

    Private Sub FillEmployees()
        Try
            ComboEmail.Items.Clear()
            ' Nothing asks ReadEmployees for every active employee. Stored returns each email
            ' decoded and without trailing blanks, as it would be typed.
            For Each row As DataRow In ReadEmployees(Nothing).Rows
                If Allowed(row) Then ComboEmail.Items.Add(Stored(row, "em_email"))
            Next
        Catch ex As Exception
            Err.Trap(ex, Name, "FillEmployees", True)
        End Try
    End Sub

    Private Function Allowed(ByVal row As DataRow) As Boolean
        ' A row is hidden when em_admin or em_superuser is 1, unless ShowAllUsers was checked. For
        ' example, a super user with em_admin 0 is hidden while showAll is False.
        Return showAll OrElse (row("em_admin") <> 1 AndAlso row("em_superuser") <> 1)
    End Function

    Private Function CheckLogin() As Boolean
        ' Only the email is trimmed, so leading or trailing spaces in the password count in the
        ' comparison.
        Dim email As String = ComboEmail.Text.Trim()
        Dim password As String = TextPassword.Text
        ' In support mode the password may be left empty, so only the email and the connection
        ' fields are required.
        Dim missing As Boolean = email = "" OrElse (password = "" AndAlso Not SupportModeEnabled)
        If IBMi Then
            missing = missing OrElse TextSystemI.Text.Trim() = "" OrElse TextLibrary.Text.Trim() = ""
        Else
            missing = missing OrElse TextDatabase.Text.Trim() = "" OrElse TextServer.Text.Trim() = ""
        End If
        If missing Then
            MessageBox.Show("Please fill in every field.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Try
            If IBMi Then
                ibmISystem = TextSystemI.Text.Trim()
                ibmIdataLibrary = TextLibrary.Text.Trim()
                ' These shared values are set before ReadEmployees, so the lookup below connects
                ' to the system and library just typed.
                sIseries = ibmISystem
                sLibrary = ibmIdataLibrary
                ' Outside support mode iSeriesConnSetup reads the system and library from here.
                If Not SupportModeEnabled Then
                    Dim ireg As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Obritix")
                    ireg.SetValue("AldeRiaSystemI", ibmISystem)
                    ireg.SetValue("AldeRiaCompanyLib", ibmIdataLibrary)
                    ireg.Close()
                End If
            End If

            Dim found As DataRow = Nothing
            Dim notAdmin As Boolean = False
            ' Several active rows may share the email. The first row that passes is used, and
            ' later rows are not looked at.
            For Each row As DataRow In ReadEmployees(email).Rows
                If SupportModeEnabled Then
                    If Allowed(row) Then found = row : Exit For
                ElseIf Stored(row, "em_password") = password Then
                    ' Only employees marked em_admin may use the admin program.
                    If AdminInterface AndAlso row("em_admin") <> 1 Then
                        notAdmin = True
                    Else
                        found = row : Exit For
                    End If
                End If
            Next

            If found Is Nothing Then
                If notAdmin Then
                    MessageBox.Show("You are not allowed to use the administration program.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    MessageBox.Show("The email address or password is not correct.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                Return False
            End If

            ' Each flag is True only for the value 1. Any other value gives False.
            EmployeeID = found("em_eid")
            SuperUser = (found("em_superuser") = 1)
            HrMgr = (found("em_hrmgr") = 1)
            preventActivation = (found("em_preventActivation") = 1)

            Dim conn As String
            If IBMi Then
                ' The IBM i connection string comes from iSeriesConnSetup. The MySQL one is built
                ' from the typed server and database.
                conn = iSeriesConnSetup()
            Else
                conn = MySQLConnString()
                ' The typed table adapters read it from here.
                setConnectionString(conn)
            End If
            ' The caller gets the connection string encrypted and must decrypt it with RijSimple,
            ' which derives the same key from SharedParms.decryptHash.
            ConnString = crypt.Encrypt(conn)
            obritixSVR = TextServer.Text.Trim()

            ' The server and database are written even when logging in to IBM i.
            Dim reg As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Obritix")
            reg.SetValue("obritixServer", TextServer.Text.Trim())
            reg.SetValue("coDatabase", TextDatabase.Text.Trim())
            reg.Close()

            Dim settings As New SharedServices.Settings
            settings.uaEmail = email
            ' A support-mode login keeps the password already saved, while the chosen email
            ' replaces the saved one.
            If Not SupportModeEnabled Then settings.uaPassword = crypt.Encrypt(password)
            settings.coDatabase = TextDatabase.Text.Trim()
            settings.obritixServer = TextServer.Text.Trim()
            settings.constr = ConnString
            settings.AldeRiaSystemI = TextSystemI.Text.Trim()
            settings.AldeRiaCompanyLib = TextLibrary.Text.Trim()
            ' With this set, the next start with AutoLoad logs in from these values without
            ' waiting for input.
            settings.IsConfigured = True

            Return True
        Catch ex As Exception
            ' Any failure, whether connecting, querying or saving, ends here and is reported as a
            ' connection problem. The result is False and the form stays open.
            Err.Trap(ex, Name, "CheckLogin", True)
            MessageBox.Show("A connection to the server could not be established." & vbCrLf & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Active employees, all of them when email is Nothing.
    ''' </summary>
    Private Function ReadEmployees(ByVal email As String) As DataTable
        Dim tbl As New DataTable
        ' One query serves both databases. The email filter is added only when an email is given.
        Dim sql As String = "SELECT em_eid, em_email, em_password, em_admin, em_superuser, em_hrmgr, em_preventActivation FROM employee_master WHERE em_active = 1"

        If Not IBMi Then
            Using cn As New MySqlConnection(MySQLConnString())
                Dim cmd As New MySqlCommand(sql, cn)
                If email IsNot Nothing Then
                    ' On MySQL with _encryptionEnabled the column holds Base64 text, so the typed
                    ' email is encoded the same way and then matched exactly.
                    If _encryptionEnabled Then email = Encryption.RijSimple.EncodeToBase64(email)
                    cmd.CommandText &= " AND em_email = ?em_email"
                    ' MySqlClient binds by the ?name placeholder.
                    cmd.Parameters.AddWithValue("?em_email", email)
                End If
                Dim da As New MySqlDataAdapter(cmd)
                da.Fill(tbl)
            End Using
        Else
            Using icn As New OleDbConnection(iSeriesConnSetup())
                Dim icmd As New OleDbCommand(sql, icn)
                If email IsNot Nothing Then
                    ' OleDb binds by position, so the parameter name is not used. The value is
                    ' sent as a 47-character CHAR.
                    icmd.CommandText &= " AND em_email = ?"
                    icmd.Parameters.Add("?em_email", OleDbType.Char, 47).Value = email
                End If
                Dim ida As New OleDbDataAdapter(icmd)
                ida.Fill(tbl)
            End Using
        End If

        Return tbl
    End Function

    ''' <summary>
    ''' EmployeeManager stores email and password Base64-encoded on MySQL when _encryptionEnabled
    ''' is set, and as typed on IBM i (CHAR columns, padded with blanks).
    ''' </summary>
    Private Function Stored(ByVal row As DataRow, ByVal column As String) As String
        ' TrimEnd drops the padding of fixed-length CHAR columns before any decoding or
        ' comparison.
        Dim value As String = CStr(row(column)).TrimEnd()
        If _encryptionEnabled AndAlso Not IBMi Then value = Encryption.RijSimple.DecodeFromBase64(value)
        Return value
    End Function

    Private Function MySQLConnString() As String
        ' The server and database come from the form. The user and password come from shared
        ' parameters.
        Return String.Format("Data Source={0};Database={1};User ID={2};Password={3};",
                             TextServer.Text.Trim(), TextDatabase.Text.Trim(), obritixUID, obritixPWD)
    End Function

End Class
