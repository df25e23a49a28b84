Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Partial Public Class EmployeeManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one employee record into the editing controls and the manager label, then sets which
    ''' permission controls and buttons are usable. The storage is chosen by _ibmI: MySQL through
    ''' the form's shared connection c, or a fresh OLE DB connection built from iSeriesConnSetup.
    ''' Both paths fill the same controls in the same order. After the branch, the shared tail sets
    ''' pullSubs, loads time defaults for emp and applies the viewer's rights. Any exception goes to
    ''' Err.Trap, and Finally releases the readers, commands and the OLE DB connection.
    ''' </summary>
    Private Sub GetEmployeeData(ByVal eid As Integer)
        ' Used only on the MySQL path. It is replaced before the manager query, and Finally
        ' disposes whichever command it holds last.
        Dim cmd As New MySqlCommand
        Dim dr As MySqlDataReader
        ' These stay Nothing on the MySQL path, which is why Finally disposes them with ?.
        Dim iroot As OleDbConnection
        Dim icmd As OleDbCommand

        Try
            ' This starting text is also the marker the manager loops test, to tell the first
            ' manager name from the ones after it.
            Dim mgrt As String = "Manager: Unassigned"
            Select Case SharedServices.SharedParms._ibmI
                Case False
                    ' The form-level connection is reused across calls and opened with ConnString
                    ' only when it is not already open.
                    If c.State <> ConnectionState.Open Then
                        c.ConnectionString = ConnString
                        c.Open()
                    End If
                    cmd.Connection = c
                    cmd.CommandText = "SELECT em_eid, em_active, em_admin, em_superuser, em_email, em_password, em_firstname, em_lastname, em_export, " &
                        "em_card, em_wcid, em_doh, em_allowedit, em_hrmgr, em_remoteaccess, em_wcadp, em_empp, em_autotimeoff, em_autohours, " &
                        "em_payType, em_hourType, em_omit, em_preventActivation FROM employee_master WHERE em_eid = ?em_eid"
                    ' MySQL binds ?em_eid by name.
                    cmd.Parameters.AddWithValue("?em_eid", eid)
                    cmd.Prepare()
                    dr = cmd.ExecuteReader
                    ' When eid matches no row, none of the controls below are touched, so they
                    ' keep the values from the previously shown employee. emp also keeps its old
                    ' value and is later passed to GetTimeDefaults.
                    If dr.HasRows Then
                        dr.Read()
                        ' emp comes from the row, not the eid argument, and it is the id used for
                        ' GetTimeDefaults after the branch.
                        emp = dr.Item("em_eid")
                        Dim email As String = CStr(dr.Item("em_email"))
                        Dim createpassword1 As String = CStr(dr.Item("em_password"))
                        ' Email and password are decoded only on this path and only when
                        ' encryption is enabled. The iSeries branch shows the stored text as it
                        ' is.
                        If SharedServices.SharedParms._encryptionEnabled = True Then
                            email = Encryption.RijSimple.DecodeFromBase64(email)
                            createpassword1 = Encryption.RijSimple.DecodeFromBase64(createpassword1)
                        End If
                        TextEmailAddress.Text = email
                        TextPassword1.Text = createpassword1
                        TextFirstName.Text = dr.Item("em_firstname")
                        TextLastName.Text = dr.Item("em_lastname")
                        TextEmployeeID.Text = dr.Item("em_export")
                        TextCardNumber.Text = dr.Item("em_card")
                        ' kioskid holds the same card value that is shown in TextCardNumber.
                        kioskid = dr.Item("em_card")
                        ' The work code combo is matched by value, so it needs its list loaded
                        ' (see GetWorkcodes) before this call.
                        ComboDefaultWorkcode.SelectedValue = dr.Item("em_wcid")
                        DateTimeHire.Value = dr.Item("em_doh")
                        ' Each flag column is checked only when it equals 1. Any other number
                        ' clears the box.
                        If dr.Item("em_remoteaccess") = 1 Then
                            CheckRemoteAccess.Checked = True
                        Else
                            CheckRemoteAccess.Checked = False
                        End If
                        If dr.Item("em_hrmgr") = 1 Then
                            CheckHR.Checked = True
                        Else
                            CheckHR.Checked = False
                        End If
                        If dr.Item("em_active") = 1 Then
                            CheckEnabled.Checked = True
                        Else
                            CheckEnabled.Checked = False
                        End If
                        Dim admin As Integer = dr.Item("em_admin")
                        If dr.Item("em_admin") = 1 Then
                            CheckAdmin.Checked = True
                        Else
                            CheckAdmin.Checked = False
                        End If
                        If dr.Item("em_superuser") = 1 Then
                            CheckSuperUser.Checked = True
                        Else
                            CheckSuperUser.Checked = False
                        End If
                        Dim superFlag As Integer = dr.Item("em_superuser")
                        If dr.Item("em_allowedit") = 1 Then
                            CheckAllowEdit.Checked = True
                        Else
                            CheckAllowEdit.Checked = False
                        End If
                        If dr.Item("em_wcadp") = 1 Then
                            CheckWorkCodeADP.Checked = True
                        Else
                            CheckWorkCodeADP.Checked = False
                        End If
                        If dr.Item("em_autotimeoff") = 1 Then
                            CheckAutoTimeOff.Checked = True
                        Else
                            CheckAutoTimeOff.Checked = False
                        End If
                        If dr.Item("em_preventActivation") = 1 Then
                            CheckPreventActivation.Checked = True
                        Else
                            CheckPreventActivation.Checked = False
                        End If
                        ' These are implicit conversions from the column values. A DBNull here
                        ' would throw, and Catch would trap it with the rest of the form half
                        ' filled.
                        TextHoursAllowed.Text = dr.Item("em_autohours")
                        TextEmpPayType.Text = dr.Item("em_payType").ToString.ToUpper
                        TextFullTime.Text = dr.Item("em_hourType").ToString.ToUpper

                        ' An HR manager record overrides the flags read above. Admin is forced on
                        ' and superuser is forced off, and the edit, reallocate, mark and
                        ' subordinate-grid controls are disabled.
                        If dr.Item("em_hrmgr") = 1 Then
                            hr = True
                            super = False
                            CheckAllowEdit.Checked = False
                            CheckAdmin.Enabled = True
                            CheckAdmin.Checked = True
                            CheckSuperUser.Enabled = False
                            CheckSuperUser.Checked = False
                            ButtonEditTransaction.Enabled = False
                            ButtonReallocate.Enabled = False
                            ButtonMarkActive.Enabled = False
                            ButtonMarkInactive.Enabled = False
                            DataGridSubordinates.Enabled = False
                        End If
                        ' _isAdmin is read after the HR override, so an HR manager counts as admin
                        ' even when em_admin is 0.
                        _isAdmin = CheckAdmin.Checked
                        ' Superuser wins last. A row with both em_hrmgr and em_superuser at 1 ends
                        ' with hr False, super True and _isAdmin False, while CheckSuperUser stays
                        ' unchecked from the HR block.
                        If dr.Item("em_superuser") = 1 Then
                            hr = False
                            _isAdmin = False
                            super = True
                        End If
                        ' Codes map to combo positions B=0, S=1 and W=2. Any other code leaves the
                        ' previous selection, which SaveChanges would then save back.
                        Select Case CStr(dr.Item("em_empp"))
                            Case "B"
                                'Both Selling and Working
                                ComboEmployeePR.SelectedIndex = 0
                            Case "S"
                                ComboEmployeePR.SelectedIndex = 1
                            Case "W"
                                ComboEmployeePR.SelectedIndex = 2
                            Case Else
                        End Select
                        ' em_omit is converted to Boolean, so any non-zero value checks the box.
                        CheckNoPunchIO.Checked = dr.Item("em_omit")
                    End If
                    ' The reader is closed before the next command runs, because a MySQL
                    ' connection allows only one open reader at a time.
                    dr.Close()
                    cmd = New MySqlCommand
                    cmd.Connection = c
                    ' This lists the employees linked to eid through es_seid in
                    ' employee_subordinates, meaning those who have this employee as a
                    ' subordinate.
                    cmd.CommandText = "select em_firstname,em_lastname from employee_master where em_eid in (select es_eid from employee_subordinates where es_seid =?es_seid)"
                    cmd.Parameters.AddWithValue("?es_seid", eid)
                    cmd.Prepare()
                    dr = cmd.ExecuteReader
                    If dr.HasRows Then
                        While dr.Read
                            ' The first name replaces the placeholder. Each later name is added on
                            ' a new line. With two rows Ann Lee and Bob Ray, the label reads
                            ' "Manager: Ann Lee " then a line break, then " Bob Ray".
                            If mgrt = "Manager: Unassigned" Then
                                mgrt = String.Format("Manager: {0} {1}", dr.Item(0), dr.Item(1))
                            Else
                                mgrt = String.Format("{0} {1} {2} {3}", mgrt, vbCrLf, dr.Item(0), dr.Item(1))
                            End If
                        End While
                    End If
                    dr.Close()
                    ' When no rows come back, the label shows "Manager: Unassigned".
                    LabelManager.Text = mgrt
                Case Else
                    ' A new OLE DB connection is made on each call and disposed in Finally.
                    iroot = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                    icmd = New OleDbCommand
                    icmd.Connection = iroot
                    If iroot.State <> ConnectionState.Open Then
                        iroot.Open()
                    End If

                    ' With _isAgVantage set, the query also selects the vacation policy, sick
                    ' policy and second export id, which are read at the end of this branch.
                    If _isAgVantage Then
                        icmd.CommandText = "SELECT em_eid, em_active, em_admin, em_superuser, em_email, em_password, em_firstname, em_lastname, em_export, " &
                            "em_card, em_wcid, em_doh, em_allowedit, em_hrmgr, em_remoteaccess, em_wcadp, em_empp, em_autotimeoff, em_autohours, " &
                            "em_payType, em_hourType, em_omit, em_preventActivation, em_username, em_vacpol, em_sickpol, em_export2 " &
                            "FROM employee_master WHERE em_eid = ?"
                    Else
                        icmd.CommandText = "SELECT em_eid, em_active, em_admin, em_superuser, em_email, em_password, em_firstname, em_lastname, em_export, " &
                            "em_card, em_wcid, em_doh, em_allowedit, em_hrmgr, em_remoteaccess, em_wcadp, em_empp, em_autotimeoff, em_autohours, " &
                            "em_payType, em_hourType, em_omit, em_preventActivation, em_username FROM employee_master WHERE em_eid = ?"
                    End If
                    ' OLE DB binds ? by position, so the name given here plays no part in binding.
                    icmd.Parameters.Add("?em_eid", OleDbType.Integer).Value = eid
                    icmd.Prepare()
                    Dim drr As OleDbDataReader = icmd.ExecuteReader
                    If drr.HasRows Then
                        drr.Read()
                        emp = drr.Item("em_eid")
                        TextEmailAddress.Text = CStr(drr.Item("em_email"))
                        TextPassword1.Text = CStr(drr.Item("em_password"))
                        TextFirstName.Text = drr.Item("em_firstname")
                        TextLastName.Text = drr.Item("em_lastname")
                        TextEmployeeID.Text = drr.Item("em_export")
                        TextCardNumber.Text = drr.Item("em_card")
                        kioskid = drr.Item("em_card")
                        ComboDefaultWorkcode.SelectedValue = drr.Item("em_wcid")
                        ' The first ten characters of the date's text are taken and converted back
                        ' implicitly to a Date, which drops the time part. This depends on the
                        ' date text starting with a ten-character date.
                        DateTimeHire.Value = drr.Item("em_doh").ToString.Substring(0, 10)
                        If drr.Item("em_remoteaccess") = 1 Then
                            CheckRemoteAccess.Checked = True
                        Else
                            CheckRemoteAccess.Checked = False
                        End If
                        If drr.Item("em_hrmgr") = 1 Then
                            CheckHR.Checked = True
                        Else
                            CheckHR.Checked = False
                        End If
                        ' _empActive is set only on this path.
                        If drr.Item("em_active") = 1 Then
                            CheckEnabled.Checked = True
                            _empActive = True
                        Else
                            CheckEnabled.Checked = False
                            _empActive = False
                        End If
                        Dim admin As Integer = drr.Item("em_admin")
                        If drr.Item("em_admin") = 1 Then
                            CheckAdmin.Checked = True
                        Else
                            CheckAdmin.Checked = False
                        End If
                        If drr.Item("em_superuser") = 1 Then
                            CheckSuperUser.Checked = True
                        Else
                            CheckSuperUser.Checked = False
                        End If
                        Dim superFlag As Integer = drr.Item("em_superuser")
                        If drr.Item("em_allowedit") = 1 Then
                            CheckAllowEdit.Checked = True
                        Else
                            CheckAllowEdit.Checked = False
                        End If
                        If drr.Item("em_wcadp") = 1 Then
                            CheckWorkCodeADP.Checked = True
                        Else
                            CheckWorkCodeADP.Checked = False
                        End If
                        If drr.Item("em_autotimeoff") = 1 Then
                            CheckAutoTimeOff.Checked = True
                        Else
                            CheckAutoTimeOff.Checked = False
                        End If
                        If drr.Item("em_preventActivation") = 1 Then
                            CheckPreventActivation.Checked = True
                        Else
                            CheckPreventActivation.Checked = False
                        End If
                        TextHoursAllowed.Text = drr.Item("em_autohours")
                        TextEmpPayType.Text = drr.Item("em_payType").ToString.ToUpper
                        TextFullTime.Text = drr.Item("em_hourType").ToString.ToUpper

                        ' The user name is shown upper-cased, and a DBNull leaves the box
                        ' unchanged. SaveChanges sends this box's text, upper-cased, as the user
                        ' on the iSeries path.
                        If Not IsDBNull(drr.Item("em_username")) Then TextiSeriesUser.Text = drr.Item("em_username").ToString.ToUpper

                        If drr.Item("em_hrmgr") = 1 Then
                            hr = True
                            super = False
                            CheckAllowEdit.Checked = False
                            CheckAdmin.Enabled = True
                            CheckAdmin.Checked = True
                            CheckSuperUser.Enabled = False
                            CheckSuperUser.Checked = False
                            ButtonEditTransaction.Enabled = False
                            ButtonReallocate.Enabled = False
                            ButtonMarkActive.Enabled = False
                            ButtonMarkInactive.Enabled = False
                            DataGridSubordinates.Enabled = False
                        End If
                        _isAdmin = CheckAdmin.Checked
                        If drr.Item("em_superuser") = 1 Then
                            hr = False
                            super = True
                            _isAdmin = False
                        End If
                        Select Case CStr(drr.Item("em_empp"))
                            Case "B"
                                'Both Selling and Working
                                ComboEmployeePR.SelectedIndex = 0
                            Case "S"
                                ComboEmployeePR.SelectedIndex = 1
                            Case "W"
                                ComboEmployeePR.SelectedIndex = 2
                            Case Else
                        End Select

                        CheckNoPunchIO.Checked = drr.Item("em_omit")

                        ' These three columns are read only when the AgVantage query selected
                        ' them.
                        If _isAgVantage = True Then
                            TextVacationPolicy.Text = drr.Item("em_vacpol")
                            TextSickPolicy.Text = drr.Item("em_sickpol")
                            TextExportID.Text = drr.Item("em_export2")
                        End If
                    End If
                    ' The reader is closed before the same connection runs the manager query.
                    drr.Close()
                    icmd = New OleDbCommand
                    icmd.Connection = iroot
                    ' This is the same manager lookup as the MySQL branch, with a positional
                    ' marker.
                    icmd.CommandText = "select em_firstname,em_lastname from employee_master where em_eid in (select es_eid from employee_subordinates where es_seid =?)"
                    icmd.Parameters.Add("?es_seid", OleDbType.Integer).Value = eid
                    icmd.Prepare()
                    drr = icmd.ExecuteReader
                    If drr.HasRows Then
                        While drr.Read
                            If mgrt = "Manager: Unassigned" Then
                                mgrt = String.Format("Manager: {0} {1}", drr.Item(0), drr.Item(1))
                            Else
                                mgrt = String.Format("{0} {1} {2} {3}", mgrt, vbCrLf, drr.Item(0), drr.Item(1))
                            End If
                        End While
                    End If
                    drr.Close()
                    LabelManager.Text = mgrt
            End Select

            ' pullSubs ends True only when admin is checked and superuser is not. Every other
            ' combination sets it False and clears the subordinate list.
            If CheckAdmin.Checked Then pullSubs = True
            If CheckSuperUser.Checked Then pullSubs = False
            If Not CheckSuperUser.Checked And Not CheckAdmin.Checked Then pullSubs = False
            If Not pullSubs Then ListView1.Clear()
            ' The form's MySQL connection is passed even on the iSeries path. There
            ' GetTimeDefaults opens its own OLE DB connection.
            GetTimeDefaults(c, emp)

            ' SuperUser and HrMgr describe the rights of the person using the form. They are
            ' separate from the super and hr fields set from the loaded record.
            If SuperUser Then
                CheckAdmin.Enabled = True
                CheckSuperUser.Enabled = True
                CheckHR.Enabled = True
                DataGridSubordinates.Enabled = True
                'approve timecards
                ButtonApprove.Enabled = True
            ElseIf HrMgr Then
                'Managers & Supervisors cannot make other employees supervisors
                CheckAdmin.Enabled = False
                CheckHR.Enabled = False
                'Managers & Supervisors cannot edit and cannot change subordinates
                CheckSuperUser.Enabled = False
                DataGridSubordinates.Enabled = False
                'disable approve button
                ButtonApprove.Enabled = False
            Else
                ' For a viewer who is neither superuser nor HR manager, the outcome depends on
                ' whether the loaded record is an admin. Non-admins have HR, admin and superuser
                ' unchecked, and the subordinate grid is disabled.
                If _isAdmin = False Then
                    'make sure manager and supervisor permissions are not turned on
                    CheckHR.Checked = False
                    'Managers & Supervisors cannot make other employees supervisors
                    CheckHR.Enabled = False
                    CheckAdmin.Enabled = True
                    CheckAdmin.Checked = False
                    CheckSuperUser.Enabled = False
                    CheckSuperUser.Checked = False
                    'Managers & Supervisors cannot edit and cannot change subordinates
                    DataGridSubordinates.Enabled = False
                    'approve timecards
                    ButtonApprove.Enabled = True
                Else
                    'Managers & Supervisors cannot make other employees supervisors
                    CheckSuperUser.Enabled = False
                    CheckSuperUser.Checked = False
                    'Managers & Supervisors cannot edit and cannot change subordinates
                    DataGridSubordinates.Enabled = True
                    'approve timecards
                    ButtonApprove.Enabled = True
                End If
            End If

            ButtonPermission.Enabled = True
            ' This is reset after every control has been filled, so a freshly loaded record starts
            ' with nothing pending for SaveChanges.
            haschanges = False
            isnew = False
        Catch ex As Exception
            ' The False argument is passed on every Err.Trap call in this class.
            Err.Trap(ex, Name, "GetEmployeeData", False)
        Finally
            ' dr is Nothing on the iSeries path, so it is closed only when it exists and is still
            ' open.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            cmd.Dispose()
            ' This repeats part of lockPR: in a locked period, users without superuser or HR
            ' manager rights lose the lunch and time-off buttons.
            If prLocked And Not SuperUser And Not HrMgr Then
                'disable time changes if pr is locked
                ButtonLunch.Enabled = False
                ButtonTimeoff.Enabled = False
            End If
            icmd?.Dispose()
            iroot?.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reloads Data.employee_master through EmployeeLoader, using the current user's id and rights.
    ''' It then copies the id, name and export columns into employeeList, the table behind the
    ''' employee grid.
    ''' </summary>
    Private Sub GetEmployees()
        Try
            employeeList.Rows.Clear()
            Dim loadIT As New DataCache.EmployeeLoader(Parameters.ConnString)
            loadIT.EmployeeMaster = Data.employee_master
            loadIT.GetAllEmployees(Parameters.EmployeeID, Parameters.SuperUser, Parameters.HrMgr)
            ' The list is cleared again after the loader runs, so the copy below always starts
            ' from an empty list.
            employeeList.Rows.Clear()
            For Each emp As DataRow In Data.employee_master.Rows
                Dim dr As DataRow = employeeList.NewRow
                dr("employee_id") = emp("em_eid")
                dr("employee_name") = emp("em_name")
                dr("employee_export") = emp("em_export")
                employeeList.Rows.Add(dr)
            Next
            ' PerformLayout makes the grid lay out again after the bulk row changes.
            DataGridEmployees.PerformLayout()
        Catch ex As Exception
            Err.Trap(ex, Name, "GetEmployees", False)
        End Try

    End Sub
    ''' <summary>
    ''' Fills the time card, time off and hour totals for eid between sdate and edate using
    ''' TimeLoader. It has no Try, so a loader exception goes back to the caller after the totals
    ''' have already been reset to zero.
    ''' </summary>
    Private Sub GetEmployeeTimeCard(ByVal eid As Integer, ByVal sdate As Date, ByVal edate As Date)
        ' The totals show 0.00 until the loader finishes, so a failed load does not leave the
        ' previous employee's hours on screen.
        TextRegHours.Text = "0.00"
        TextOvertime.Text = "0.00"
        TextTotalHours.Text = "0.00"
        ' The shared tables are emptied before TimeLoader is bound to them, so the results cover
        ' only this employee and range.
        Data.time_card.Rows.Clear()
        Data.time_off.Rows.Clear()
        timeoffList.Rows.Clear()
        Dim gettime As New DataCache.TimeLoader(ConnString, False, False)
        gettime.TimeCard = Data.time_card
        gettime.TimeMaster = Data.time_master
        gettime.TimeOff = Data.time_off
        gettime.TotalTime = Data.total_time
        gettime.ManagerApproval = econst.ManagerApproval
        gettime.ibmI = SharedServices.SharedParms._ibmI
        ' The state argument passed below is 1 for MySQL and 2 on iSeries.
        Dim _state As Long = 1
        If SharedServices.SharedParms._ibmI Then _state = 2
        gettime.GetEmployeeTimecard(eid, sdate, edate, True, True, True, _state, "B")
        ' Each time_off row is copied field by field into timeoffList, the table behind the
        ' time-off grid.
        For Each _time As DataRow In Data.time_off.Rows
            Dim dr As DataRow = timeoffList.NewRow
            dr("to_status") = _time("to_status")
            dr("to_note") = _time("to_note")
            dr("to_tid") = _time("to_tid")
            dr("to_eid") = _time("to_eid")
            dr("to_toid") = _time("to_toid")
            ' The date is stored as short-date text, so the list holds strings, not Date values.
            dr("to_date") = CDate(_time("to_date")).ToShortDateString
            dr("to_desc") = _time("to_desc")
            dr("to_hours") = _time("to_hours")
            dr("to_type") = _time("to_type")
            dr("to_mgrchk") = _time("to_mgrchk")
            dr("to_mgrts") = _time("to_mgrts")
            dr("to_lockout") = _time("to_lockout")
            dr("to_error") = _time("to_error")
            timeoffList.Rows.Add(dr)
        Next
        ' This runs after GetEmployeeData and lockPR, so it overrides how they set ButtonApprove.
        ButtonApprove.Enabled = econst.ManagerApproval
        ' When manager approval is off, CheckApproved keeps its previous state.
        If econst.ManagerApproval Then CheckApproved.Checked = gettime.TimeCardApproved
        ' CalcOT8 runs only for overtime type "D" on iSeries. It runs before the totals are read,
        ' so they include its result.
        If econst.OvertimeType = "D" And SharedServices.SharedParms._ibmI Then gettime.CalcOT8(eid, sdate, edate, ComboEmployeePR.Text.Trim, False)
        TextRegHours.Text = FormatNumber(gettime.RegularHours, 2)
        TextOvertime.Text = FormatNumber(gettime.OvertimeHours, 2)
        ' The total is the sum of the two loader values: 38.5 regular plus 4.25 overtime shows as
        ' 42.75.
        TextTotalHours.Text = FormatNumber(gettime.RegularHours + gettime.OvertimeHours, 2)
        DataGridTimecard.ClearSelection()
        DataGridtimeoff.ClearSelection()
        ' The computer name column shows only when the ShowComputerName setting is on.
        DataGridTimecard.Columns("tm_computerName").Visible = econst.ShowComputerName
        DataGridTimecard.ScrollBars = ScrollBars.Both
        DataGridtimeoff.ScrollBars = ScrollBars.Both
    End Sub

End Class
