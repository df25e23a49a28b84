' Handles the employee manager form's buttons, check boxes and grid events: approving, editing,
' reallocating, activating and inactivating an employee's time and time-off entries, locking the
' pay period, filtering the employee list, and editing the employee's own settings. Most actions
' bracket their work with setBusy(True) and setBusy(False). After a dialog returns OK they reload
' the grids through GetEmployeeTimeCard with PayrollSDate and PayrollEDate. Setting edits only
' raise the shared haschanges flag, which SaveChanges acts on later, while dialog-driven actions
' set skipSave. _isSaving and loaded control whether a change of employee selection reloads the
' grids.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class EmployeeManager
    Inherits Form

    Private Sub ButtonApprove_Click(sender As Object, e As EventArgs) Handles ButtonApprove.Click
        ' Every exit path below must call setBusy(False) again, or the form stays in its busy
        ' state.
        setBusy(True)
        Dim pObserveExceptions As Boolean = False
        ' Refreshes the payroll period first, so the approval and the reload at the end use the
        ' current period dates.
        GetPayrollPeriod()
        Dim candoit As Boolean = False
        Dim dcGenericDataRequests As DataCache.GenericDataRequests = New DataCache.GenericDataRequests(Parameters.ConnString)
        Dim mgrid As Long = 0
        Dim ids As String = Nothing
        ' Super users keep mgrid at 0; any other user passes their own employee ID as the manager
        ' to the pending-request check.
        If Parameters.SuperUser = False Then mgrid = Parameters.EmployeeID
        'check for pending EC requests
        'purpose is to accomodate mode 3 and 4 that auto approve without review
        candoit = dcGenericDataRequests.canApproveTimecards(DateTimeStart.Value, DateTimeEnd.Value, pObserveExceptions, mgrid, emp)
        Dim hasError As Boolean

        ' Both grids must be empty to stop here; one time-off row with no hour rows is still
        ' approvable.
        If DataGridTimecard.RowCount = 0 And DataGridtimeoff.RowCount = 0 Then
            MessageBox.Show(String.Format("There are no time entries to approve for this employee and date range {0} to {1}.",
                                          DateTimeStart.Value.ToShortDateString, DateTimeEnd.Value.ToShortDateString()),
                                          "Employee has no time entries", MessageBoxButtons.OK, MessageBoxIcon.Information)
            setBusy(False)
            Exit Sub
        End If

        'check for invalid work code
        If candoit Then
            'No then check for bad workcode
            hasError = False
            ' Scans every hour row and stops at the first one flagged tm_error; a single flagged
            ' row blocks the whole approval.
            For Each row As DataGridViewRow In DataGridTimecard.Rows
                If row.Cells("tm_error").Value = True Then
                    hasError = True
                    candoit = False
                    Exit For
                End If
            Next
            If hasError Then
                MessageBox.Show("Employee has time records with invalid work codes. Use Edit Transaction to enter valid work code", "Invalid Work Code", MessageBoxButtons.OK, MessageBoxIcon.Information)
                setBusy(False)
                Exit Sub
            End If

            ' Time-off rows are checked only when the hour rows passed, so the user sees one kind
            ' of error at a time.
            If Not hasError Then
                For Each row As DataGridViewRow In DataGridtimeoff.Rows
                    If row.Cells("to_error").Value = True Then
                        hasError = True
                        candoit = False
                        Exit For
                    End If
                Next
            End If
            If hasError Then
                MessageBox.Show("Employee has time records with invalid time off types. Use Edit Transaction to enter valid time off type", "Invalid Time Off Type", MessageBoxButtons.OK, MessageBoxIcon.Information)
                setBusy(False)
                Exit Sub
            End If
        End If

        ' Builds one comma-separated ID list from both grids, hour IDs first. Example: time_id 12
        ' and 15 plus timeoff_id 7 give "12,15,7".
        If candoit Then
            If DataGridTimecard.Rows.Count >= 1 Then
                For index = 0 To DataGridTimecard.Rows.Count - 1
                    ' ids starts as Nothing, so the first value is taken as is and later values
                    ' get a leading comma.
                    If IsNothing(ids) Then
                        ids = DataGridTimecard.Rows(index).Cells("time_id").Value.ToString
                    Else
                        ids += "," & DataGridTimecard.Rows(index).Cells("time_id").Value
                    End If
                Next
            End If


            If DataGridtimeoff.Rows.Count >= 1 Then
                For index = 0 To DataGridtimeoff.Rows.Count - 1
                    If IsNothing(ids) Then
                        ids = DataGridtimeoff.Rows(index).Cells("timeoff_id").Value.ToString
                    Else
                        ids += "," & DataGridtimeoff.Rows(index).Cells("timeoff_id").Value
                    End If
                Next
            End If
            ' Requires a selected employee row; the same employee ID is used for the approval and
            ' for the reload.
            ApproveTimeCards(ids, DataGridEmployees.SelectedRows(0).Cells("employee_id").Value)
            MessageBox.Show("Time Card Successfully Approved", "Time Card has been Approved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CheckApproved.Checked = True
            GetEmployeeTimeCard(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value, PayrollSDate, PayrollEDate)
            ' With manager approval on, the list of cards still needing approval is rebuilt after
            ' this approval.
            If econst.ManagerApproval Then TimeCardsNeedingApproval()
            skipSave = True
        Else
            ' employeeList separates names with "::"; each is put on its own line of the message.
            ' Example: "A::B" shows A and B on two lines.
            Dim employeelist As String = dcGenericDataRequests.employeeList.Replace("::", vbCrLf)
            MessageBox.Show(String.Format("The following employees have pending change requests for this date range {0} to {1}.",
                                          DateTimeStart.Value.ToShortDateString, DateTimeEnd.Value.ToShortDateString()) &
                                          String.Format("{0}{1}", vbCrLf, employeelist),
                                          "Employees have open requests",
                                          MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        setBusy(False)
    End Sub

    Private Sub ButtonClrDefaults_Click(sender As Object, e As EventArgs) Handles ButtonClrDefaults.Click
        ' Empties the employee's default-time table and flags the form as changed, so the clearing
        ' is only written when changes are saved.
        Data.time_default.Rows.Clear()
        haschanges = True
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        ' Runs SaveChanges with True before the form closes.
        SaveChanges(True)
        Close()
    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        setBusy(True)
        ' Deletion happens only on an explicit Yes; any other answer leaves the employee
        ' untouched.
        If MessageBox.Show("Are you sure you want to delete this employee?" & vbCrLf &
                           "This operation cannot be undone and will delete all associated data.",
                           "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            DeleteEmployee(emp)
        End If
        setBusy(False)
    End Sub

    Private Sub ButtonEditTransaction_Click(sender As Object, e As EventArgs) Handles ButtonEditTransaction.Click
        setBusy(True)
        GetPayrollPeriod()
        'Neither datagrid has a selected row so get out
        If DataGridTimecard.SelectedRows.Count = 0 And DataGridtimeoff.SelectedRows.Count = 0 Then
            setBusy(False)
            Exit Sub
        End If
        ' For users who are not super users, a locked-out row (lockout value 1) disables the
        ' button, but the editor below still opens for this click.
        If Parameters.SuperUser = False Then
            If DataGridTimecard.SelectedRows.Count = 1 Then
                If DataGridTimecard.SelectedRows(0).Cells("tm_lockout").Value = 1 Then
                    ButtonEditTransaction.Enabled = False
                Else
                    ButtonEditTransaction.Enabled = True
                End If
            ElseIf DataGridtimeoff.SelectedRows.Count > 0 Then
                If DataGridtimeoff.SelectedRows(0).Cells("to_lockout").Value = 1 Then
                    ButtonEditTransaction.Enabled = False
                Else
                    ButtonEditTransaction.Enabled = True
                End If
            End If
        End If

        ' The editor is opened once per grid with exactly one selected row, with "H" for hours or
        ' "T" for time off, and the grids reload only when it returns OK.
        If DataGridTimecard.SelectedRows.Count = 1 Then
            Dim EditForm As New EditTime
            EditForm.Employee = DataGridEmployees.SelectedRows(0).Cells("employee_id").Value
            EditForm.TimeID = DataGridTimecard.SelectedRows(0).Cells("time_id").Value
            EditForm.HoursOrTimeOff = "H"
            EditForm.ShowDialog()
            If EditForm.DialogResult = Windows.Forms.DialogResult.OK Then GetEmployeeTimeCard(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value, PayrollSDate, PayrollEDate)
        End If
        If DataGridtimeoff.SelectedRows.Count = 1 Then
            Dim EditForm As New EditTime
            EditForm.Employee = DataGridEmployees.SelectedRows(0).Cells("employee_id").Value
            EditForm.TimeID = DataGridtimeoff.SelectedRows(0).Cells("timeoff_id").Value
            EditForm.HoursOrTimeOff = "T"
            EditForm.ShowDialog()
            If EditForm.DialogResult = Windows.Forms.DialogResult.OK Then GetEmployeeTimeCard(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value, PayrollSDate, PayrollEDate)
        End If
        setBusy(False)

    End Sub

    Private Sub ButtonFilterEmployees_Click(sender As Object, e As EventArgs) Handles ButtonFilterEmployees.Click
        ' _employeeFilter marks that filtering is in progress until the end of this handler, and
        ' hiding the headers during the rebind is undone at the end.
        _employeeFilter = True
        ButtonFilterEmployees.Enabled = False
        DataGridEmployees.ColumnHeadersVisible = False
        ClearData(False)
        ' Filtering clears the displayed employee data and resets haschanges, so unsaved edits are
        ' dropped rather than saved.
        haschanges = False
        If Not IsNothing(Trim(TextEmployeeFilter.Text)) And TextEmployeeFilter.Text.Trim.Length <> 0 Then
            ' A numeric entry filters by employee_export, other text by name prefix with quotes
            ' doubled. Example: "123" gives employee_export = 123, and ab'c gives employee_name
            ' like 'ab''c%'.
            If IsNumeric(TextEmployeeFilter.Text) Then
                'search by employee export
                Employee_masterBindingSource.Filter = String.Format("employee_export = {0}", Trim(TextEmployeeFilter.Text))
            Else
                'search by employee name
                Employee_masterBindingSource.Filter = String.Format("employee_name like '{0}%'", Trim(TextEmployeeFilter.Text).Replace("'", "''"))
            End If
            If econst.ManagerApproval Then TimeCardsNeedingApproval()
        Else
            ' A blank entry removes the filter and reloads the full employee list, with bSave set
            ' first so the selection handler does not overwrite the remembered scroll and row
            ' position.
            bSave = True
            Employee_masterBindingSource.Filter = Nothing
            GetEmployees()
            If econst.ManagerApproval Then TimeCardsNeedingApproval()
        End If
        DataGridEmployees.ColumnHeadersVisible = True
        ButtonFilterEmployees.Enabled = True
        _employeeFilter = False
    End Sub

    Private Sub ButtonFilterSubordinates_Click(sender As Object, e As EventArgs) Handles ButtonFilterSubordinates.Click
        If Not IsNothing(Trim(TextEmployeeSubordinateFilter.Text)) Then
            ' Passes the typed text to GetSubordinates along with the connection c and the current
            ' employee emp.
            GetSubordinates(c, emp, TextEmployeeSubordinateFilter.Text)
        Else
            GetSubordinates(c, emp, Nothing)
        End If

    End Sub


    Private Sub ButtonLockPR_Click(sender As Object, e As EventArgs) Handles ButtonLockPR.Click
        Dim dcPayrollPeriod As DataCache.PayrollPeriod = New DataCache.PayrollPeriod(Parameters.ConnString, DateTimeStart.Value, DateTimeEnd.Value, False, False)
        Dim sdirection As String
        ' The message word is taken from the state before the toggle, so it names the action just
        ' done.
        If prLocked = True Then
            sdirection = "Unlocked"
        Else
            sdirection = "Locked"
        End If
        ' Asks for the opposite of the current lock state and records the acting user and the
        ' "buttonClick" source.
        dcPayrollPeriod.LockPR(Parameters.ConnString, DateTimeStart.Value, DateTimeEnd.Value, Not prLocked, Parameters.EmployeeID, "buttonClick")
        ' Reloads the pay period instead of flipping prLocked locally, so the button shows the
        ' state actually stored.
        dcPayrollPeriod = New DataCache.PayrollPeriod(Parameters.ConnString, DateTimeStart.Value, DateTimeEnd.Value, False, False)
        prLocked = dcPayrollPeriod.PRLockout
        ' A locked period shows the open-lock image, matching the "To Unlock PR" tooltip.
        If prLocked = True Then
            ButtonLockPR.Image = My.Resources.lock_open
        Else
            ButtonLockPR.Image = My.Resources.lock
        End If
        MsgBox("Pay Period " & sdirection)
    End Sub

    Private Sub ButtonLockPR_MouseHover(sender As Object, e As EventArgs) Handles ButtonLockPR.MouseHover
        Dim tiptext As String
        If prLocked = True Then
            tiptext = "To Unlock PR"
        Else
            tiptext = "To Lock PR"
        End If
        ToolTip1.Show(tiptext, ButtonLockPR)
    End Sub


    Private Sub ButtonLunch_Click(sender As Object, e As EventArgs) Handles ButtonLunch.Click
        setBusy(True)
        ' Lunch entry needs a default work code, because its ID is handed to the dialog as
        ' WorkCodeID.
        If ComboDefaultWorkcode.SelectedIndex = -1 Then
            MessageBox.Show("This employee does not have a default workcode. You must set a default workcode to continue.",
                            "Default Workcode Missing", MessageBoxButtons.OK, MessageBoxIcon.Error)
            setBusy(False)
            Exit Sub
        End If
        Dim pEmployeeID As Long = DataGridEmployees.SelectedRows(0).Cells("employee_id").Value
        Dim EditForm As New Lunch
        EditForm.WorkCodeID = ComboDefaultWorkcode.SelectedValue
        EditForm.EmployeeNumber = DataGridEmployees.SelectedRows(0).Cells("employee_id").Value
        If EditForm.ShowDialog() = Windows.Forms.DialogResult.OK Then GetEmployeeTimeCard(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value, PayrollSDate, PayrollEDate)
        skipSave = True
        setBusy(False)
    End Sub

    Private Sub ButtonManualEntry_Click(sender As Object, e As EventArgs) Handles ButtonManualEntry.Click
        setBusy(True)
        Dim EditForm As New ManualEntry
        ' Passes export number, ID and name from the selected employee row, and the signed-in user
        ' as manager, so a selected employee row is required.
        EditForm.EmployeeExport = DataGridEmployees.SelectedRows(0).Cells("employee_export").Value
        EditForm.EmployeeID = DataGridEmployees.SelectedRows(0).Cells("employee_id").Value
        EditForm.EmployeeName = DataGridEmployees.SelectedRows(0).Cells("employee_name").Value
        EditForm.ManagerID = Parameters.EmployeeID
        If EditForm.ShowDialog() = Windows.Forms.DialogResult.OK Then GetEmployeeTimeCard(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value, PayrollSDate, PayrollEDate)
        skipSave = True
        setBusy(False)
    End Sub

    Private Sub ButtonMarkActive_Click(sender As Object, e As EventArgs) Handles ButtonMarkActive.Click
        setBusy(True)
        ' Does nothing when neither grid has a selection.
        If DataGridTimecard.SelectedRows.Count = 0 And DataGridtimeoff.SelectedRows.Count = 0 Then setBusy(False) : Exit Sub
        ' Each grid with exactly one selected row is reactivated and reloaded separately, with a
        ' 350 ms pause on the UI thread before each reload.
        If DataGridTimecard.SelectedRows.Count = 1 Then
            TransactionActivate(DataGridTimecard.SelectedRows(0).Cells("time_id").Value, DataGridEmployees.SelectedRows(0).Cells("employee_id").Value)
            Threading.Thread.Sleep(350)
            refreshData()
        End If
        If DataGridtimeoff.SelectedRows.Count = 1 Then
            TransactionActivate(DataGridtimeoff.SelectedRows(0).Cells("timeoff_id").Value, DataGridEmployees.SelectedRows(0).Cells("employee_id").Value)
            Threading.Thread.Sleep(350)
            refreshData()
        End If
        skipSave = True
        setBusy(False)
    End Sub

    Private Sub ButtonMarkInactive_Click(sender As Object, e As EventArgs) Handles ButtonMarkInactive.Click
        setBusy(True)
        If DataGridTimecard.SelectedRows.Count = 0 And DataGridtimeoff.SelectedRows.Count = 0 Then setBusy(False) : Exit Sub
        ' Single selections are handled first; the two blocks after this one handle multi-row
        ' selections with one reload per grid.
        If DataGridTimecard.SelectedRows.Count = 1 Then
            TransactionInactivate(DataGridTimecard.SelectedRows(0).Cells("time_id").Value, DataGridEmployees.SelectedRows(0).Cells("employee_id").Value)
            refreshData()
        End If
        If DataGridtimeoff.SelectedRows.Count = 1 Then
            TransactionInactivate(DataGridtimeoff.SelectedRows(0).Cells("timeoff_id").Value, DataGridEmployees.SelectedRows(0).Cells("employee_id").Value)
            refreshData()
        End If
        If DataGridTimecard.SelectedRows.Count > 1 Then
            ' Each selected row is inactivated on its own, always under the employee selected in
            ' the employee grid, and the grid reloads once after the loop.
            For Each row As DataGridViewRow In DataGridTimecard.SelectedRows
                Dim trow As Integer = row.Cells("time_id").Value
                Call TransactionInactivate(row.Cells("time_id").Value, DataGridEmployees.SelectedRows(0).Cells("employee_id").Value)
            Next
            refreshData()
        End If
        If DataGridtimeoff.SelectedRows.Count > 1 Then
            For Each row As DataGridViewRow In DataGridtimeoff.SelectedRows
                Call TransactionInactivate(row.Cells("timeoff_id").Value, DataGridEmployees.SelectedRows(0).Cells("employee_id").Value)
            Next
            refreshData()
        End If
        skipSave = True
        setBusy(False)
    End Sub

    Private Sub ButtonRefresh_Click(sender As Object, e As EventArgs) Handles ButtonRefresh.Click
        refreshData()
    End Sub

    Private Sub ButtonReallocate_Click(sender As Object, e As EventArgs) Handles ButtonReallocate.Click
        setBusy(True)
        Try
            'If the datagridview is sorted, take the selected time id from the selected row rather than the entire grid view.
            If DataGridTimecard.SelectedRows.Count = 1 Then

                Dim EditForm As New EditReallocations
                EditForm.TimeID = DataGridTimecard.SelectedRows(0).Cells("time_id").Value
                EditForm.Employee = DataGridEmployees.SelectedRows(0).Cells("employee_id").Value
                EditForm.WorkCode = DataGridTimecard.SelectedRows(0).Cells("TmwcidDataGridViewTextBoxColumn").Value
                EditForm.WorkCodeDesc = DataGridTimecard.SelectedRows(0).Cells("tm_desc").Value
                EditForm.ShowDialog()
                skipSave = True
            End If

        Catch ex As Exception
            ' Any error is shown with its full text, and the busy state is still cleared
            ' afterwards.
            MsgBox(ex.ToString)
        End Try
        setBusy(False)

    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' While _isSaving is True the employee selection handler exits early, so rebinding during
        ' the save does not trigger a reload.
        _isSaving = True
        setBusy(True)
        Me.Text = "Saving employee data..."
        SaveChanges(False)
        setBusy(False)
        _isSaving = False
    End Sub

    Private Sub ButtonTimeoff_Click(sender As Object, e As EventArgs) Handles ButtonTimeoff.Click
        setBusy(True)
        ' Like lunch entry, time off requires a default work code before the dialog opens.
        If ComboDefaultWorkcode.SelectedIndex = -1 Then
            MessageBox.Show("This employee does not have a default workcode. You must set a default workcode to continue.", "Default Workcode Missing", MessageBoxButtons.OK, MessageBoxIcon.Error)
            setBusy(False)
            Exit Sub
        End If
        Dim EditForm As New TimeOff
        EditForm.EmployeeExport = DataGridEmployees.SelectedRows(0).Cells("employee_export").Value
        EditForm.EmployeeID = DataGridEmployees.SelectedRows(0).Cells("employee_id").Value
        EditForm.EmployeeName = DataGridEmployees.SelectedRows(0).Cells("employee_name").Value
        ' The remaining vacation and sick balances are passed as displayed in their text boxes.
        EditForm.VacationBalance = TextVacationRemaining.Text
        EditForm.SickBalance = TextSickRemaining.Text
        If EditForm.ShowDialog() = Windows.Forms.DialogResult.OK Then GetEmployeeTimeCard(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value, PayrollSDate, PayrollEDate)
        skipSave = True
        setBusy(False)
    End Sub

    Private Sub CheckAdmin_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAdmin.CheckedChanged
        Try
            haschanges = True
            ' Super user and HR can only be set while admin is checked, and unchecking admin
            ' clears both, which also runs their own change handlers.
            CheckSuperUser.Enabled = CheckAdmin.Checked
            CheckHR.Enabled = CheckAdmin.Checked
            If CheckAdmin.Checked = True Then
                DataGridSubordinates.Enabled = True
            Else
                CheckSuperUser.Checked = False
                CheckHR.Checked = False
                DataGridSubordinates.Enabled = False
            End If
        Catch ex As Exception
            Err.Trap(ex, "Employee Manager", "CheckAdmin", False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a mouse click only, not when code changes Checked, and writes to the database at
    ''' once instead of waiting for a save.
    ''' </summary>
    Private Sub CheckAdmin_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckAdmin.MouseUp
        Try
            If CheckAdmin.Checked = False Then
                ' Clears the subordinate flag in every grid row first, so the grid matches the
                ' deleted links.
                For index = 0 To DataGridSubordinates.Rows.Count - 1
                    DataGridSubordinates.Rows(index).Cells("es_subordinate").Value = 0
                Next
                ' Uses MySQL with a named ?es_eid parameter unless the IBM i setting is on, in
                ' which case OLE DB with a positional ? parameter is used.
                If Not SharedServices.SharedParms._ibmI Then
                    Dim sqlUpdate As New MySqlCommand
                    ' The delete runs once for each row of Data.subordinates, so with an empty
                    ' table no delete is issued.
                    For Each dr As DataCache.Data.subordinatesRow In Data.subordinates.Rows
                        sqlUpdate.Dispose()
                        sqlUpdate = New MySqlCommand
                        sqlUpdate.Connection = c
                        sqlUpdate.CommandText = "DELETE FROM employee_subordinates WHERE es_eid = ?es_eid"
                        sqlUpdate.Parameters.AddWithValue("?es_eid", emp)
                        sqlUpdate.Prepare()
                        sqlUpdate.ExecuteNonQuery()
                    Next
                    sqlUpdate.Dispose()
                Else
                    Dim iCmd As New OleDbCommand
                    iCmd.Connection = ic
                    iCmd.CommandText = "Select count(*) from employee_subordinates where es_eid = ?"
                    iCmd.Parameters.Add("?es_eid", OleDbType.Integer).Value = emp
                    iCmd.Prepare()
                    ' On IBM i the links are counted first and the delete is skipped when none
                    ' exist for this employee.
                    If iCmd.ExecuteScalar <> 0 Then
                        'delete subordinate entry employee_subordinates
                        For Each dr As DataCache.Data.subordinatesRow In Data.subordinates.Rows
                            iCmd.Dispose()
                            iCmd = New OleDbCommand
                            iCmd.Connection = ic
                            iCmd.CommandText = "DELETE FROM employee_subordinates WHERE es_eid = ?"
                            iCmd.Parameters.Add("?es_eid", OleDbType.Integer).Value = emp
                            iCmd.Prepare()
                            iCmd.ExecuteNonQuery()
                        Next
                    End If
                    iCmd.Dispose()
                End If
            End If

        Catch ex As Exception
            ' Errors are handed to Err.Trap with the form and event names instead of being thrown
            ' to the caller.
            Err.Trap(ex, "EmployeeManager", "CheckAdminMouse", False)
        End Try
    End Sub
    Private Sub CheckAllowEdit_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAllowEdit.CheckedChanged
        haschanges = True
    End Sub

    Private Sub CheckAutoTimeOff_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAutoTimeOff.CheckedChanged
        TextHoursAllowed.Enabled = CheckAutoTimeOff.Checked
        ' Turning auto time off off resets the allowed hours to 0 and disables the field.
        If CheckAutoTimeOff.Checked = False Then TextHoursAllowed.Text = 0
        haschanges = True
    End Sub

    Private Sub CheckEnabled_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEnabled.CheckedChanged
        haschanges = True
        'disabling an employee (not deleting) so check for pending requests
        If CheckEnabled.Checked = False Then
            'check for Pending requests
            If SharedServices.SharedParms._ibmI Then
                ' The pending-request check runs only for IBM i and only when the employee is
                ' currently active; otherwise disabling goes straight to the resets below.
                Dim iConnection = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup())
                Dim iCmd = New OleDbCommand
                Dim sqlCommand As String
                Dim iResult As Boolean
                If _empActive = True Then
                    'look for pending requests
                    sqlCommand = "select count(*) from time_changes where tc_request = 1 and tc_tid in (select tm_tid from time_master where tm_eid=?)"
                    iCmd.Connection = iConnection
                    If iConnection.State <> ConnectionState.Open Then iConnection.Open()
                    iCmd.CommandText = sqlCommand
                    iCmd.Parameters.Add("?tc_eid", OleDbType.Integer).Value = emp
                    iCmd.Prepare()
                    ' iResult is True when the count is zero, meaning no requests with tc_request
                    ' = 1 exist for any of this employee's time rows.
                    iResult = iCmd.ExecuteScalar = 0
                    iCmd.Dispose()
                    iConnection.Dispose()
                    If Not iResult Then
                        MessageBox.Show("This employee has pending change requests. Please address pending requests before proceeding,", "Pending Change Requests", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Re-checking the box reruns this handler, which sets haschanges again, so
                        ' it is cleared after that to leave the form unchanged.
                        CheckEnabled.Checked = True
                        haschanges = False
                        Exit Sub
                    End If
                End If
            End If
            ' A disabled employee gets no punching, no allowed hours, no auto time off and no
            ' remote access; checking CheckNoPunchIO also runs its own handler, which repeats
            ' these resets.
            CheckNoPunchIO.Checked = True
            TextHoursAllowed.Text = "0"
            CheckAutoTimeOff.Checked = False
            CheckRemoteAccess.Checked = False
        End If
    End Sub

    Private Sub CheckHR_CheckedChanged(sender As Object, e As EventArgs) Handles CheckHR.CheckedChanged
        haschanges = True
        ' HR and super user are kept exclusive: checking HR clears and locks super user, and
        ' unchecking HR unlocks it.
        If CheckHR.Checked = True Then
            CheckSuperUser.Checked = False
            CheckSuperUser.Enabled = False
        Else
            CheckSuperUser.Enabled = True
        End If
    End Sub

    Private Sub CheckNoPunchIO_CheckedChanged(sender As Object, e As EventArgs) Handles CheckNoPunchIO.CheckedChanged
        haschanges = True
        ' Checking no-punch clears allowed hours, auto time off and remote access; the auto time
        ' off handler then disables the hours field.
        If CheckNoPunchIO.Checked = True Then
            TextHoursAllowed.Text = "0"
            CheckAutoTimeOff.Checked = False
            CheckRemoteAccess.Checked = False
        End If
    End Sub

    Private Sub CheckPreventActivation_CheckedChanged(sender As Object, e As EventArgs) Handles CheckPreventActivation.CheckedChanged
        haschanges = True

    End Sub

    Private Sub CheckRemoteAccess_CheckedChanged(sender As Object, e As EventArgs) Handles CheckRemoteAccess.CheckedChanged
        haschanges = True
    End Sub

    Private Sub CheckSuperUser_CheckedChanged(sender As Object, e As EventArgs) Handles CheckSuperUser.CheckedChanged
        haschanges = True
        If CheckSuperUser.Checked = True Then
            ' Checking super user clears es_subordinate on every subordinate row in the data
            ' table; the grid stays enabled in both cases.
            For Each row As DataRow In Data.subordinates.Rows
                row("es_subordinate") = False
            Next
            DataGridSubordinates.Enabled = True
        Else
            DataGridSubordinates.Enabled = True
        End If
    End Sub

    Private Sub ComboDefaultWorkcode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboDefaultWorkcode.SelectedIndexChanged
        haschanges = True
    End Sub

    Private Sub ComboEmployeePR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboEmployeePR.SelectedIndexChanged
        haschanges = True
    End Sub

    Private Sub CheckWorkCodeADP_CheckedChanged(sender As Object, e As EventArgs) Handles CheckWorkCodeADP.CheckedChanged
        haschanges = True
    End Sub

    Private Sub DataGridEmployees_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridEmployees.DataError
        ' Handling DataError, even with no action, keeps the grid from showing its default error
        ' dialog for bad cell values.
        Exit Sub
    End Sub

    Private Sub DataGridEmployees_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridEmployees.SelectionChanged
        ' The employee ID label is hidden on every selection change, even while a save is running.
        LabelEmpID.Visible = False
        If _isSaving Then
            Exit Sub
        End If
        ' Nothing is reloaded before the form has finished loading.
        If loaded Then
            _retryCount = 0
            _selectLastEID = False
            ' When bSave is False, stores the top visible row index (only if above 0) and the
            ' selected row's index, not its employee ID, so the position can be restored later.
            If bSave = False Then
                If DataGridEmployees.FirstDisplayedScrollingRowIndex > 0 Then
                    lastEmployeeScrollIndex = DataGridEmployees.FirstDisplayedScrollingRowIndex
                End If
                If DataGridEmployees.SelectedRows.Count Then
                    _lastEID = DataGridEmployees.SelectedRows(0).Index
                End If
            End If
            ' Reloads the data for the newly selected employee.
            refreshData()
        End If
    End Sub

    ''' <summary>
    ''' Left empty so that bad values in the default-time grid are ignored without the grid's
    ''' default error dialog.
    ''' </summary>
    Private Sub DataGridTimeDefault_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridTimeDefault.DataError

    End Sub
End Class
