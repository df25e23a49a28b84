Imports System.Net
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms.Form
Imports Obritix.AuthenticationEvent
Imports System.IO
Imports Obritix.DataCache
Imports System.Net.Mail
Imports SharedServices.SharedParms

Public Class AdminLoader
    Private crypt As New Encryption.RijSimple
    Private Err As New SharedServices.ErrorHandler
    Private SuppMode As Boolean = False
    Private prtype As String
    Private Sub AdminLoader_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.Title
        Me.Icon = My.Resources.ico_idcards
        Me.Enabled = False
    End Sub
    Private Sub AdminLoader_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim Login As New Authentication.Login
        Login.AdminInterface = True
        Dim rpt As Boolean = False
        Dim cntr As Integer

        Dim didLogin As Boolean = False
        Select Case My.Application.CommandLineArgs.Count
            Case 1
                Select Case My.Application.CommandLineArgs(0)
                    Case "--ibmI"
                        If File.Exists("ibmi.txt") Then
                            Try
                                File.Delete("ibmi.txt")
                            Catch ex As Exception

                            End Try
                            Login.ShowDialog()
                        End If
                    Case "MySQL"
                        _ibmI = False
                        rpt = True
                        Login.ShowDialog()
                    Case "SUPPMODE"
                        Login.AutoLoad = True
                        Login.SupportModeEnabled = True
                        Login.ShowDialog()
                        didLogin = True
                    Case "ibmI"
                        _ibmI = True
                        Login.IBMi = True
                        Login.ShowDialog()
                    Case "STARTUP"
                        If File.Exists("ibmi.txt") Then
                            _ibmI = True
                            Login.IBMi = True
                        End If
                        Login.AutoLoad = True
                        Login.ShowDialog()
                        didLogin = True
                    Case Else
                        Login.ShowDialog()
                End Select
            Case 2
                If My.Application.CommandLineArgs(1) = "debug" Then
                    debug = True
                End If
                Select Case My.Application.CommandLineArgs(0)
                    Case "--ibmI"
                        If File.Exists("ibmi.txt") Then
                            Try
                                File.Delete("ibmi.txt")
                            Catch ex As Exception

                            End Try
                            Login.ShowDialog()
                        End If
                    Case "MySQL"
                        _ibmI = False
                        rpt = True
                        Login.ShowDialog()
                    Case "SUPPMODE"
                        Login.AutoLoad = True
                        Login.SupportModeEnabled = True
                        Login.ShowDialog()
                        didLogin = True
                    Case "ibmI"
                        _ibmI = True
                        Login.IBMi = True
                        Login.ShowDialog()
                    Case "STARTUP"
                        Login.AutoLoad = True
                        Login.ShowDialog()
                        didLogin = True
                    Case Else
                        Login.ShowDialog()
                End Select
            Case Else
                Login.ShowDialog()
        End Select

        If Not Login.IBMi Then
            rpt = True
        End If

        If _ibmI = False Then
            If File.Exists("ibmi.txt") And Not rpt Then
                _ibmI = True
            End If

        End If

        If Login.DialogResult = Windows.Forms.DialogResult.OK Then
            Enabled = True
            Parameters.ConnString = crypt.Decrypt(Login.ConnString)

            Parameters.EmployeeID = Login.EmployeeID

            Parameters.MyID = Login.EmployeeID


            Parameters.SuperUser = Login.SuperUser

            Parameters.preventActivation = Login.preventActivation

            Parameters.HrMgr = Login.HrMgr

            If Parameters.SuperUser = False Then
                SetupToolStripMenuItem.Enabled = False
            End If
            SuppMode = Login.SupportModeEnabled
        Else
            Application.Exit()
        End If

        If Not didLogin Then
            Dim CheckUpdate As New DataCache.CheckForUpdates
            CheckUpdate.downloadLauncher
            Dim fvinfo As FileVersionInfo = FileVersionInfo.GetVersionInfo("Obritix.exe")
            If CheckUpdate.HasUpdate("obritix.exe", fvinfo.FileMajorPart, fvinfo.FileMinorPart) Then
                MessageBox.Show("An update is available for AldeRiaPC ETA.  Please run the update program as soon as possible.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        

            Dim cn As New MySqlConnection
            Dim cn2 As New MySqlConnection
            Dim cn3 As New MySqlConnection
            Dim cmd As New MySqlCommand
            Dim cmd2 As New MySqlCommand
            Dim cmd3 As New MySqlCommand
            Dim Ibmcmd As New OleDb.OleDbCommand
            Dim Ibmcmd2 As New OleDb.OleDbCommand
            Dim Ibmcmd3 As New OleDb.OleDbCommand
            Dim Ibmcn As New OleDb.OleDbConnection(iSeriesConnSetup())
            Dim Ibmcn2 As New OleDb.OleDbConnection(iSeriesConnSetup())
            Dim Ibmcn3 As New OleDb.OleDbConnection(iSeriesConnSetup())
            Try
                If Not _ibmI Then
                    cn2.ConnectionString = Parameters.ConnString
                    cn3.ConnectionString = Parameters.ConnString
                    cn.ConnectionString = Parameters.ConnString
                    cn.Open()
                    cn2.Open()
                    cn3.Open()
                    cmd.Connection = cn
                    If Parameters.HrMgr Then
                        Exit Sub
                    Else
                        If Parameters.SuperUser = True Then
                            'go out and count all pending changes
                            cmd.CommandText = "SELECT COUNT(*) FROM time_changes WHERE tc_request = 1 and tc_tid <> 0"
                            cmd.Prepare()
                            cntr = cmd.ExecuteScalar
                        Else
                            cmd.CommandText = "SELECT tc_ceid FROM time_changes WHERE tc_request = 1 and tc_toid <> 0 and tc_tid <> 0"

                            cmd.Prepare()
                            Dim rdr As MySqlDataReader = cmd.ExecuteReader
                            Dim rdr3 As MySqlDataReader
                            Dim rdr4 As MySqlDataReader
                            Dim tmpList As New List(Of Object)
                            Dim tmpList2 As New List(Of Object)


                            If rdr.HasRows Then
                                While rdr.Read
                                    tmpList.Add(rdr.Item("tc_ceid"))
                                End While
                                rdr.Close()
                                cmd2 = New MySqlCommand
                                cmd2.CommandText = "Select em_eid from employee_master where em_export in( " & String.Join(",", tmpList.Select(Function(v, n) "?ceid" & n)) & " )"
                                For i As Integer = 0 To tmpList.Count - 1
                                    cmd2.Parameters.AddWithValue("?ceid" & i, tmpList(i))
                                Next
                                cmd2.Connection = cn2
                                cmd2.Prepare()
                                rdr3 = cmd2.ExecuteReader
                                If rdr3.HasRows Then


                                    Dim cntr3 As Integer = 0
                                    While rdr3.Read
                                        tmpList2.Add(rdr3.Item("em_eid"))
                                    End While
                                    cmd3 = New MySqlCommand
                                    cmd3.CommandText = "SELECT es_seid FROM employee_subordinates WHERE es_eid = ?eid and es_seid in(" & String.Join(",", tmpList2.Select(Function(v, n) "?seid" & n)) & ")"
                                    cmd3.Parameters.AddWithValue("?eid", Parameters.EmployeeID)
                                    For i As Integer = 0 To tmpList2.Count - 1
                                        cmd3.Parameters.AddWithValue("?seid" & i, tmpList2(i))
                                    Next
                                    cmd3.Connection = cn3
                                    cmd3.Prepare()
                                    rdr4 = cmd3.ExecuteReader

                                    If rdr4.HasRows Then
                                        cntr = 1
                                    End If


                                End If

                                cmd = New MySqlCommand
                                cmd.CommandText = "SELECT COUNT(*) FROM time_changes WHERE tc_request = 1 AND tc_ceid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?eid) and tc_tid <> 0"
                                cmd.Parameters.AddWithValue("?eid", Parameters.EmployeeID)
                                cmd.Connection = cn
                                If Not cn.State = ConnectionState.Open Then
                                    cn.Open()
                                End If

                                cmd.Prepare()
                                'check to make sure there are no changes for these new subordinates
                                cntr += cmd.ExecuteScalar
                            Else
                                rdr.Close()
                                cmd = New MySqlCommand("SELECT COUNT(*) FROM time_changes WHERE tc_request = 1 AND tc_ceid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?eid) and tc_tid <> 0")
                                cmd.Parameters.AddWithValue("?eid", Parameters.EmployeeID)
                                cmd.Connection = cn
                                If Not cn.State = ConnectionState.Open Then
                                    cn.Open()
                                End If

                                cmd.Prepare()
                                cntr = cmd.ExecuteScalar
                            End If
                        End If

                        If cntr <> 0 Then
                            If MessageBox.Show("There are pending changes awaiting your approval.  Would you like to see them now?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                Dim appch As New ApproveChanges
                                appch.MdiParent = Me
                                appch.Show()
                            End If
                        End If
                    End If

                    If SuppMode = True Then
                        cmd = New MySqlCommand("SELECT em_empp FROM employee_master WHERE em_superuser = 1")
                        cmd.Connection = cn
                        If Not cn.State = ConnectionState.Open Then
                            cn.Open()
                        End If
                        cmd.Prepare()
                        prtype = cmd.ExecuteScalar
                    End If


                    cn.Close()

                Else
                    Ibmcn.Open()
                    Ibmcn2.Open()
                    Ibmcn3.Open()
                    Ibmcmd.Connection = Ibmcn
                    If Parameters.HrMgr Then
                        Exit Sub
                    Else
                        If Parameters.SuperUser = True Then
                            'go out and count all pending changes
                            Ibmcmd.CommandText = "SELECT COUNT(*) FROM time_changes WHERE tc_request = 1 and tc_tid <> 0"
                            Ibmcmd.Prepare()
                            cntr = Ibmcmd.ExecuteScalar
                        Else
                            Ibmcmd.CommandText = "SELECT tc_ceid FROM time_changes WHERE tc_request = 1 and tc_toid <> 0 and tc_tid <> 0"

                            Ibmcmd.Prepare()
                            Dim rdr As OleDb.OleDbDataReader = Ibmcmd.ExecuteReader
                            Dim rdr3 As OleDb.OleDbDataReader
                            Dim rdr4 As OleDb.OleDbDataReader
                            Dim tmpList As String = Nothing
                            Dim tmpList2 As String = Nothing


                            If rdr.HasRows Then
                                While rdr.Read
                                    If tmpList = Nothing Then
                                        tmpList = rdr.Item("tc_ceid")
                                    Else
                                        tmpList = tmpList & String.Format(",{0}", rdr.Item("tc_ceid"))
                                    End If
                                End While
                                rdr.Close()
                                Ibmcmd2 = New OleDb.OleDbCommand
                                Ibmcmd2.CommandText = "Select em_eid from employee_master where em_export in( " & tmpList & " )"
                                Ibmcmd2.Connection = Ibmcn2
                                Ibmcmd2.Prepare()
                                rdr3 = Ibmcmd2.ExecuteReader
                                If rdr3.HasRows Then


                                    Dim cntr3 As Integer = 0
                                    While rdr3.Read
                                        If tmpList2 = Nothing Then
                                            tmpList2 = rdr3.Item("em_eid")
                                        Else
                                            tmpList2 = String.Format("{0},{1}", tmpList2, rdr3.Item("em_eid"))
                                        End If
                                    End While
                                    Ibmcmd3 = New OleDb.OleDbCommand
                                    Ibmcmd3.CommandText = "SELECT es_seid FROM employee_subordinates WHERE es_eid = ? and es_seid in(" & tmpList2 & ")"
                                    Ibmcmd3.Parameters.Add("?es_eid", OleDb.OleDbType.Integer).Value = Parameters.EmployeeID
                                    Ibmcmd3.Connection = Ibmcn3
                                    Ibmcmd3.Prepare()
                                    rdr4 = Ibmcmd3.ExecuteReader

                                    If rdr4.HasRows Then
                                        cntr = 1
                                    End If


                                End If

                                Ibmcmd = New OleDb.OleDbCommand
                                Ibmcmd.CommandText = "SELECT COUNT(*) FROM time_changes WHERE tc_request = 1 AND tc_ceid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?) and tc_tid <> 0"
                                Ibmcmd.Parameters.Add("?es_eid", OleDb.OleDbType.Integer).Value = Parameters.EmployeeID
                                Ibmcmd.Connection = Ibmcn
                                If Not Ibmcn.State = ConnectionState.Open Then
                                    Ibmcn.Open()
                                End If

                                Ibmcmd.Prepare()
                                'check to make sure there are no changes for these new subordinates
                                cntr += Ibmcmd.ExecuteScalar
                            Else
                                rdr.Close()
                                Ibmcmd = New OleDb.OleDbCommand("SELECT COUNT(*) FROM time_changes WHERE tc_request = 1 AND tc_ceid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?) and tc_tid <> 0")
                                Ibmcmd.Parameters.Add("?es_eid", OleDb.OleDbType.Integer).Value = Parameters.EmployeeID
                                Ibmcmd.Connection = Ibmcn

                                If Not Ibmcn.State = ConnectionState.Open Then
                                    Ibmcn.Open()
                                End If

                                Ibmcmd.Prepare()
                                cntr = Ibmcmd.ExecuteScalar
                            End If
                        End If
                        If cntr <> 0 Then
                            If MessageBox.Show("There are pending changes awaiting your approval.  Would you like to see them now?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                Dim appch As New ApproveChanges
                                appch.MdiParent = Me
                                appch.Show()
                            End If
                        End If
                    End If
                    If SuppMode = True Then
                        Ibmcmd = New OleDb.OleDbCommand("SELECT em_empp FROM employee_master WHERE em_superuser = 1")

                        Ibmcmd.Connection = Ibmcn
                        If Not Ibmcn.State = ConnectionState.Open Then
                            Ibmcn.Open()
                        End If
                        Ibmcmd.Prepare()
                        prtype = Ibmcmd.ExecuteScalar
                    End If
                    Ibmcn.Close()
                End If

            Catch ex As Exception
                Err.Trap(ex, Name, "AdminLoader_Shown", False)


            Finally

                cn.Dispose()
                cn2.Dispose()
                cn3.Dispose()
                cmd.Dispose()

                If SuppMode Then
                    Parameters.supportSystem = Login.ibmISystem
                    Parameters.supportDatalib = Login.ibmIdataLibrary
                End If
                InactiveEmployeeListToolStripMenuItem.Visible = Parameters.SuperUser

                If _ibmI Then
                    HoursWorkedToolStripMenuItem.Text = "ACA Reporting"
                End If


            End Try
     End If

    End Sub

    Private Sub AboutObritixToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutObritixToolStripMenuItem.Click
        Dim ab As New SharedServices.AboutBox
        ab.ShowDialog()

    End Sub

    Private Sub ApproveChangesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApproveChangesToolStripMenuItem.Click
        Dim ac As New ApproveChanges
        ac.MdiParent = Me
        ac.Show()

    End Sub

    Private Sub AutoHolidayHoursToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoHolidayHoursToolStripMenuItem.Click
        Dim app As New AutoHoursReport
        app.AutoHours

    End Sub

    Private Sub ChangeLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeLogToolStripMenuItem.Click
        Dim rv As New rv_ChangeLog
        rv.MdiParent = Me
        rv.Show()
    End Sub

    Private Sub CombinedReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CombinedReportToolStripMenuItem.Click
        Dim rv As New CombinedHoursReport
        rv.MdiParent = Me
        rv.superuser = Parameters.SuperUser
        rv.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub HolidaysToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HolidaysToolStripMenuItem.Click
        Dim hd As New AutoTimeOff
        hd.Show()


    End Sub

    Private Sub HoursWorkedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HoursWorkedToolStripMenuItem.Click
        Dim hw As New HoursWorkedReport
        With hw
            .superuser = Parameters.SuperUser
            If SuppMode = True Then
                .pt = prtype
            End If
            .MdiParent = Me
            .StartPosition = FormStartPosition.CenterParent
            .Show()
        End With
    End Sub

    Private Sub ImportEmployeesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportEmployeesToolStripMenuItem.Click
        Dim ie As New ImportEmployees
        ie.ShowDialog()
    End Sub

    Private Sub ImportWorkCodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportWorkCodesToolStripMenuItem.Click
        Dim iex As New ImportWorkCodes
        iex.ShowDialog()
    End Sub

    Private Sub ISeriesConnectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ISeriesConnectionToolStripMenuItem.Click
        Dim iseries As New iSeriesConnection
        iseries.ShowDialog()
    End Sub

    Private Sub ManageEmployeesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageEmployeesToolStripMenuItem.Click
        Dim newform As Boolean = True
        For Each frm As Form In My.Application.OpenForms
            If frm.Name = "EmployeeManager" Then
                frm.WindowState = FormWindowState.Normal
                newform = False
            End If
        Next
        If newform = True Then
            Dim mgr As New EmployeeManager
            mgr.MdiParent = Me
            mgr.Show()
        End If

    End Sub

    Private Sub NGenerateTimecardsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NGenerateTimecardsToolStripMenuItem.Click
        Dim ctr As New SharedServices.Constants(Parameters.ConnString)

        If _ibmI Then

            Dim iv As New nTimecardCreate
            With iv
                .MdiParent = Me
                .suppMode = SuppMode
                .StartPosition = FormStartPosition.CenterParent
                .Show()

            End With

        Else


            Dim cf As New nTimecardCreate
            cf.MdiParent = Me
            If SuppMode = True Then
                cf.pt = prtype
            End If
            cf.suppMode = SuppMode
            cf.Show()
        End If
    End Sub

    Private Sub PayrollPeriodsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PayrollPeriodsToolStripMenuItem.Click
        Dim pp As New PayPeriods
        pp.MdiParent = Me
        pp.Show()
    End Sub

    Private Sub PunchedInToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PunchedInToolStripMenuItem.Click
        Dim newform As Boolean = True
        For Each frm As Form In My.Application.OpenForms
            If frm.Name = "PunchedIn" Then
                frm.WindowState = FormWindowState.Normal
                newform = False
            End If
        Next

        If newform = True Then
            Dim punchin As New PunchedIn
            punchin.MdiParent = Me
            punchin.Show()
        End If

    End Sub

    Private Sub ReportsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportsToolStripMenuItem.Click

    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        Dim settingbox As New Settings
        settingbox.ShowDialog()
    End Sub

    Private Sub RoundToQuarterHourToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim round As New RoundToQuarterHour
        round.ShowDialog()
    End Sub

    Private Sub SubListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SubListToolStripMenuItem.Click
        Dim sub_list As New SubordinateList
        With sub_list
            .MdiParent = Me
            .Show()
        End With
    End Sub

    Private Sub SupportToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim rescueedit As New SharedServices.AldeRiaRescue
        rescueedit.Show()
    End Sub

    Private Sub TimeOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TimeOffToolStripMenuItem.Click
        Dim teo As New TimeoffEditor
        teo.MdiParent = Me
        teo.Show()
    End Sub

    Private Sub TimeOffReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TimeOffReportToolStripMenuItem.Click
        Dim tor As New TimeOffReport
        With tor
            .empid = Parameters.EmployeeID
            .MdiParent = Me
            .superuser = Parameters.SuperUser
            .Show()
        End With

    End Sub

    Private Sub TotalsByWorkcodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TotalsByWorkcodeToolStripMenuItem.Click
        Dim rv As New rv_TotalsByWorkcode
        rv.MdiParent = Me
        rv.Show()
    End Sub

    Private Sub TotalsByWorkcodePerDayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TotalsByWorkcodePerDayToolStripMenuItem.Click
        Dim rv As New rv_TotalsByWorkcodePerDay
        rv.MdiParent = Me
        rv.Show()
    End Sub

    Private Sub WorkcodesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WorkcodesToolStripMenuItem.Click
        Dim wce As New WorkcodeEditor
        wce.MdiParent = Me
        wce.Show()
    End Sub

    Private Sub TimeChangeLongToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TimeChangeLongToolStripMenuItem.Click
        Dim tc As New TimeChangesReport
        With tc
            .MdiParent = Me
            .Show()
        End With

    End Sub

    Private Sub AldeRiaSOSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AldeRiaSOSToolStripMenuItem.Click
        Dim fileURLSplash As String = "https://d17kmd0va0f0mp.cloudfront.net/sos/SplashtopSOS.exe "
        Dim localFileName As String = String.Format("{0}\SplastopSOS.exe", My.Computer.FileSystem.SpecialDirectories.Temp)
        Dim sEmailAddress As String = ""
        Dim sPassword As String = ""
        Using WC As New WebClient()

            WC.Credentials = New NetworkCredential(sPassword, sEmailAddress)
            ' Download the Web resource and save it into the current filesystem folder.
            WC.DownloadFile(fileURLSplash, localFileName)

            If File.Exists(localFileName) Then
                Shell(localFileName, AppWinStyle.MinimizedFocus)
            End If

        End Using
    End Sub

    Private Sub InactiveEmployeeListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InactiveEmployeeListToolStripMenuItem.Click
        Dim iel As New employeesInactive
        iel.Show()
    End Sub
End Class
