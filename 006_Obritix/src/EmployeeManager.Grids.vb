' Handles the employee manager form's grid, date, text and background-worker events. It loads the
' employee list, shows the selected employee's timecard and time-off rows, and keeps the edit
' buttons and the haschanges flag in step with what the user selects or types. Load opens either
' connection c from Parameters.ConnString or an OleDb connection ic for IBM i, then sets the
' payroll period. Shown starts EmpMastBackgroundWorker, and its completion binds the employee grid
' and sets loaded; until then refreshData and subordinate writes do nothing.
' EmpInfoBackgroundWorker saves pending edits unless skipSave is set, reloads the employee, and on
' completion starts EmpSubsBackgroundWorker when pullSubs is set.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Microsoft.Win32
Partial Public Class EmployeeManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True when econst.CompanyName equals one fixed value. Load copies it into _isAgVantage and
    ''' uses it to show GroupPRid and GroupASiADP.
    ''' </summary>
    Private _isAldeRia As Boolean
    ' Set when the subordinate list is asked for while its worker is busy; the worker runs again
    ' when it completes.
    Private _subsAgain As Boolean

    ''' <summary>
    ''' Opens the EditTime dialog in hours mode for the single selected timecard row, then reloads
    ''' the timecard if the dialog returns OK.
    ''' </summary>
    Private Sub DataGridTimecard_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridTimecard.CellDoubleClick
        ' For anyone but a super user, a selected row with tm_lockout equal to 1 cannot be opened.
        ' This check runs before the payroll lock and HR manager checks.
        If Not Parameters.SuperUser AndAlso DataGridTimecard.SelectedRows.Count > 0 Then
            If DataGridTimecard.SelectedRows(0).Cells("tm_lockout").Value = 1 Then
                Return
            End If

        End If

        ' Nothing opens while the payroll period is locked or the user is an HR manager, so those
        ' users cannot edit from this grid.
        If Not prLocked Then
            If Not Parameters.HrMgr Then
                If DataGridTimecard.SelectedRows.Count = 1 Then
                    Dim EditTransaction As New EditTime()
                    EditTransaction.Employee = DataGridEmployees.SelectedRows(0).Cells("employee_id").Value
                    EditTransaction.TimeID = DataGridTimecard.SelectedRows(0).Cells("time_id").Value
                    EditTransaction.HoursOrTimeOff = "H"
                    EditTransaction.ShowDialog()
                    If EditTransaction.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        ' The reload uses the current PayrollSDate and PayrollEDate, so changes
                        ' made in the dialog appear within the period the date pickers show.
                        GetEmployeeTimeCard(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value, PayrollSDate, PayrollEDate)
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub DataGridTimecard_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridTimecard.ColumnHeaderMouseClick
        ' Clearing the selection on a header click also runs the SelectionChanged handler, which
        ' turns the edit buttons off.
        DataGridTimecard.ClearSelection()
    End Sub

    ''' <summary>
    ''' Colours each row after binding. Later tests overwrite earlier ones: a row with a note,
    ''' status 9 and an error ends up red, and one with only a note and status 9 ends up salmon.
    ''' </summary>
    Private Sub DataGridTimecard_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DataGridTimecard.DataBindingComplete
        For Each row As DataGridViewRow In DataGridTimecard.Rows
            ' A note that reads LUNCH, in any letter case, is not highlighted, so routine lunch
            ' entries stay plain.
            If (Trim(CStr(row.Cells("tm_note").Value)) <> "") And (row.Cells("tm_note").Value.ToString().ToUpper() <> "LUNCH") Then
                row.DefaultCellStyle.BackColor = Color.Yellow
            End If

            If row.Cells("tm_status").Value = 9 Then
                row.DefaultCellStyle.BackColor = Color.DarkSalmon
            End If

            ' The trimmed tm_error text is converted to Boolean by Visual Basic's implicit
            ' conversion, so its text must be one that converts, such as True or False.
            If Trim(row.Cells("tm_error").Value) Then
                row.DefaultCellStyle.BackColor = Color.Red
            End If
        Next

    End Sub

    Private Sub DataGridTimecard_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridTimecard.DataError

    End Sub

    ''' <summary>
    ''' Time-off counterpart of the timecard double-click, wired to CellContentDoubleClick. It
    ''' checks only lockout, not the payroll lock or the HR manager flag, and opens EditTime in "T"
    ''' mode.
    ''' </summary>
    Private Sub DataGridTimeoff_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridtimeoff.CellContentDoubleClick
        If Not Parameters.SuperUser AndAlso DataGridtimeoff.SelectedRows.Count > 0 Then
            If DataGridtimeoff.SelectedRows(0).Cells("to_lockout").Value = 1 Then
                Return
            End If
        End If

        If DataGridtimeoff.SelectedRows.Count = 1 Then
            Dim EditTimeoff As New EditTime()
            EditTimeoff.Employee = DataGridEmployees.SelectedRows(0).Cells("employee_id").Value
            EditTimeoff.TimeID = DataGridtimeoff.SelectedRows(0).Cells("timeoff_id").Value
            EditTimeoff.HoursOrTimeOff = "T"
            EditTimeoff.ShowDialog()
            If EditTimeoff.DialogResult = System.Windows.Forms.DialogResult.OK Then
                GetEmployeeTimeCard(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value, PayrollSDate, PayrollEDate)
            End If
        End If
    End Sub
    Private Sub DataGridTimeoff_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridtimeoff.ColumnHeaderMouseClick
        DataGridtimeoff.ClearSelection()
    End Sub

    ''' <summary>
    ''' Uses the opposite order from the timecard grid: a note overrides status 9, so a noted status
    ''' 9 row is yellow, and an error still wins with red.
    ''' </summary>
    Private Sub DataGridTimeoff_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DataGridtimeoff.DataBindingComplete
        For Each row As DataGridViewRow In DataGridtimeoff.Rows
            If row.Cells("to_status").Value = 9 Then
                row.DefaultCellStyle.BackColor = Color.DarkSalmon
            End If
            If (Trim(CStr(row.Cells("to_note").Value)) <> "") Then
                row.DefaultCellStyle.BackColor = Color.Yellow
            End If

            If row.Cells("to_error").Value = True Then
                row.DefaultCellStyle.BackColor = Color.Red
            End If
        Next

    End Sub

    Private Sub DataGridTimeoff_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridtimeoff.DataError

    End Sub

    ''' <summary>
    ''' Marks the form changed on any edit. Once loaded, on IBM i it writes each subordinate
    ''' checkbox change straight to employee_subordinates, using its own short-lived connection.
    ''' </summary>
    Private Sub DataGridSubordinates_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridSubordinates.CellValueChanged
        haschanges = True
        If loaded Then
            If (SharedServices.SharedParms._ibmI) Then

                Dim eIseriesc As OleDbConnection = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup())
                Dim eIseriesCommand As OleDbCommand = New OleDbCommand()
                ' A checked box adds the link between emp and the row's es_eid, and an unchecked
                ' box deletes it. Both statements are run right away, without waiting for
                ' SaveChanges.
                If (DataGridSubordinates.Rows(e.RowIndex).Cells("es_subordinate").Value = True) Then
                    Try
                        eIseriesCommand = New OleDbCommand()
                        If (eIseriesc.State <> ConnectionState.Open) Then
                            eIseriesc.Open()
                        End If
                        eIseriesCommand.Connection = eIseriesc
                        eIseriesCommand.CommandText = "insert INTO employee_subordinates (es_eid, es_seid) VALUES(?, ?)"
                        ' OleDb binds parameters by position, so es_eid must be added before
                        ' es_seid to match the order of the question marks.
                        eIseriesCommand.Parameters.Add("?es_eid", OleDbType.Integer).Value = emp
                        eIseriesCommand.Parameters.Add("?es_seid", OleDbType.Integer).Value = DataGridSubordinates.Rows(e.RowIndex).Cells("es_eid").Value
                        eIseriesCommand.Prepare()
                        eIseriesCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        ' An error whose text contains SQL0803 is not reported, so checking a box
                        ' for a link that already exists passes silently. Every other error goes
                        ' to Err.Trap.
                        If (Not (ex.ToString().Contains("SQL0803:"))) Then
                            Err.Trap(ex, Me.Name, "SaveEmployee", False)
                        End If
                    End Try
                Else
                    Try
                        eIseriesCommand = New OleDbCommand()
                        If (eIseriesc.State <> ConnectionState.Open) Then
                            eIseriesc.Open()
                        End If
                        eIseriesCommand.Connection = eIseriesc
                        eIseriesCommand.CommandText = "DELETE FROM employee_subordinates WHERE es_eid = ? AND es_seid = ?"
                        eIseriesCommand.Parameters.Add("?es_eid", OleDbType.Integer).Value = emp
                        eIseriesCommand.Parameters.Add("?es_seid", OleDbType.Integer).Value = DataGridSubordinates.Rows(e.RowIndex).Cells("es_eid").Value
                        eIseriesCommand.Prepare()
                        eIseriesCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        Err.Trap(ex, Me.Name, "SaveEmployee", False)
                    End Try
                End If
                ' Disposed here rather than in a Finally, so an exception thrown outside the Try
                ' blocks would leave this connection open.
                eIseriesc.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entering any row stamps the current employee id into its first cell and marks the form
    ''' changed, even when the user is only moving between rows.
    ''' </summary>
    Private Sub DataGridTimeDefault_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridTimeDefault.RowEnter
        DataGridTimeDefault.Rows(e.RowIndex).Cells(0).Value = emp
        haschanges = True

    End Sub

    Private Sub DataGridTimeDefault_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridTimeDefault.RowsRemoved
        haschanges = True

    End Sub

    ''' <summary>
    ''' Also wired to CellContentClick. It first disables the three action buttons and clears the
    ''' time-off selection, so the buttons then reflect only the selected timecard row. HR managers
    ''' keep them disabled.
    ''' </summary>
    Private Sub DataGridTimecard_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridTimecard.SelectionChanged, DataGridTimecard.CellContentClick
        ButtonEditTransaction.Enabled = False
        ButtonMarkActive.Enabled = False
        ButtonMarkInactive.Enabled = False
        DataGridtimeoff.ClearSelection()
        ' Refreshes the payroll period on every selection change, before the buttons are decided.
        GetPayrollPeriod()
        If Not Parameters.HrMgr Then

            If DataGridTimecard.SelectedRows.Count = 1 Then
                ' Status 0 and 1 allow edit and Mark Inactive, and status 1 also allows
                ' reallocation. Status 9 allows only Mark Active. Any other status leaves
                ' everything disabled.
                Select Case DataGridTimecard.SelectedRows(0).Cells("tm_status").Value
                    Case 0
                        ButtonEditTransaction.Enabled = True
                        ButtonMarkActive.Enabled = False
                        ButtonMarkInactive.Enabled = True
                    Case 1
                        ButtonEditTransaction.Enabled = True
                        ButtonMarkActive.Enabled = False
                        ButtonMarkInactive.Enabled = True
                        ButtonReallocate.Enabled = True
                    Case 9
                        ButtonEditTransaction.Enabled = False
                        ButtonMarkActive.Enabled = True
                        ButtonMarkInactive.Enabled = False
                        ButtonReallocate.Enabled = False
                End Select
                ' For non-super users this lockout check replaces whatever the status case set for
                ' the Edit button, but a status 9 row is never enabled for edit.
                If Not Parameters.SuperUser Then
                    If DataGridTimecard.SelectedRows(0).Cells("tm_lockout").Value = 1 Then
                        ButtonEditTransaction.Enabled = False
                    ElseIf DataGridTimecard.SelectedRows(0).Cells("tm_status").Value <> 9 Then
                        ButtonEditTransaction.Enabled = True
                    End If
                End If
            End If
            ' With several rows selected, only the first selected row's status is read. Only
            ' status 1 turns on Mark Inactive; any other status leaves the buttons off.
            If DataGridTimecard.SelectedRows.Count > 1 Then
                Select Case DataGridTimecard.SelectedRows(0).Cells("tm_status").Value
                    Case 1
                        ButtonEditTransaction.Enabled = False
                        ButtonMarkActive.Enabled = False
                        ButtonMarkInactive.Enabled = True
                        ButtonReallocate.Enabled = False
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same button rules as the timecard grid, but it also resets Reallocate and never enables it.
    ''' It acts only when exactly one time-off row is selected, and it clears the timecard selection
    ''' first.
    ''' </summary>
    Private Sub DataGridTimeoff_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridtimeoff.SelectionChanged, DataGridtimeoff.CellContentClick
        ButtonEditTransaction.Enabled = False
        ButtonMarkActive.Enabled = False
        ButtonMarkInactive.Enabled = False
        ButtonReallocate.Enabled = False
        If DataGridtimeoff.SelectedRows.Count = 1 Then
            DataGridTimecard.ClearSelection()
            If DataGridtimeoff.SelectedRows.Count = 1 Then
                Select Case DataGridtimeoff.SelectedRows(0).Cells("to_status").Value
                    Case 0
                        ButtonEditTransaction.Enabled = True
                        ButtonMarkActive.Enabled = False
                        ButtonMarkInactive.Enabled = True
                    Case 1
                        ButtonEditTransaction.Enabled = True
                        ButtonMarkActive.Enabled = False
                        ButtonMarkInactive.Enabled = True
                    Case 9
                        ButtonEditTransaction.Enabled = False
                        ButtonMarkActive.Enabled = True
                        ButtonMarkInactive.Enabled = False
                End Select
            End If
            If Not Parameters.SuperUser Then
                If DataGridtimeoff.SelectedRows.Count = 1 Then
                    If DataGridtimeoff.SelectedRows(0).Cells("to_lockout").Value = 1 Then
                        ButtonEditTransaction.Enabled = False
                    ElseIf DataGridtimeoff.SelectedRows(0).Cells("to_status").Value <> 9 Then
                        ButtonEditTransaction.Enabled = True
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' There is no Handles clause here, so this runs only if the handler is attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub DateTimeBirth_ValueChanged(sender As Object, e As EventArgs)

        haschanges = True

    End Sub

    Private Sub DateTimeEnd_ValueChanged(sender As Object, e As EventArgs) Handles DateTimeEnd.ValueChanged
        ' The end date is kept as text ending in 23:59:59, so a query bounded by it includes the
        ' whole last day. The start date below uses 00:00:00 for the same reason.
        PayrollEDate = DateTimeEnd.Value.ToString("yyyy-MM-dd 23:59:59")
        ' While Load sets the pickers from the payroll period, Refresh is not enabled. A later
        ' user change enables it.
        If Not _isloading Then
            ButtonRefresh.Enabled = True
        End If
    End Sub

    Private Sub DateTimeHire_ValueChanged(sender As Object, e As EventArgs) Handles DateTimeHire.ValueChanged

        haschanges = True

    End Sub

    Private Sub DateTimeStart_ValueChanged(sender As Object, e As EventArgs) Handles DateTimeStart.ValueChanged
        PayrollSDate = DateTimeStart.Value.ToString("yyyy-MM-dd 00:00:00")
        If Not _isloading Then
            ButtonRefresh.Enabled = True
        End If
    End Sub

    Private Sub EmployeeManager_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Mono's employee list reports its selection cleared as the form is disposed: no refresh then.
        loaded = False
        ' Errors from closing an already closed or never opened connection are swallowed, so
        ' closing the form is never blocked.
        Try
            c.Close()
            c.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub EmployeeManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Employee Manager "
        Me.Icon = My.Resources.ico_employees
        _isloading = True
        ' The form title is always the fixed text, and this company check decides whether two
        ' group boxes are visible.
        _isAldeRia = (econst.CompanyName = "AldeRia Software, Inc.")
        _isAgVantage = _isAldeRia
        GroupPRid.Visible = _isAldeRia
        GroupASiADP.Visible = _isAldeRia
        ' Lets the background workers' DoWork handlers set the form title, buttons and grids from
        ' a worker thread without the cross-thread exception.
        Control.CheckForIllegalCrossThreadCalls = False
        DataGridTimecard.ScrollBars = ScrollBars.Both
        DataGridtimeoff.ScrollBars = ScrollBars.Both

        ' Unbound until EmpMastBackgroundWorker finishes and binds Employee_masterBindingSource.
        DataGridEmployees.DataSource = Nothing

        ' The key is opened read-only. If the key is missing,
        ' reg is Nothing and GetValue throws inside the Try, which is reported as a connection
        ' failure.
        reg = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Obritix", False)
        ' Created before the Try, so a failure here is not caught by the connection message below.
        Time = New TimeServer.Time(Parameters.ConnString)
        Try
            ' Non-IBM i installs use connection c and hide the IBM i user box. IBM i installs open
            ' ic and take the UTC offset from econst.
            If Not SharedServices.SharedParms._ibmI Then
                GroupiSeriesUser.Visible = False
                If c.State <> ConnectionState.Open Then
                    c.ConnectionString = Parameters.ConnString
                    c.Open()
                End If
            Else
                ic = New OleDb.OleDbConnection(CStr(SharedServices.SharedParms.iSeriesConnSetup()))
                If ic.State <> ConnectionState.Open Then
                    ic.Open()
                End If
                offset = econst.UTCOffset
            End If

            ' Sets PayrollSDate and PayrollEDate, which the pickers copy next. Their ValueChanged
            ' handlers then write the same values back as formatted text.
            GetPayrollPeriod()

            DateTimeStart.Value = PayrollSDate
            DateTimeEnd.Value = PayrollEDate
            ' Visits each tab page once and returns to the first, so every page has been selected
            ' once before the user sees the form.
            TabControl.SelectedIndex = 1
            TabControl.SelectedIndex = 2
            TabControl.SelectedIndex = 3
            TabControl.SelectedIndex = 0
            LabelVSRemaining.Text = $"{econst.VacationHeading}/{econst.SickHeading} Rem."
            Dim db As String = reg.GetValue("coDatabase")
            ' The HR checkbox is shown for one fixed database name, in support mode, or when it is
            ' already checked.
            If (db = "obritix_asi") Or Global.Obritix.Parameters.isSupportMode Or CheckHR.Checked = True Then
                CheckHR.Visible = True
            Else
                CheckHR.Visible = False
            End If
        Catch ex As Exception
            ' Any failure in this block, including a missing registry key or database value, is
            ' reported as a connection failure, and loading continues.
            MessageBox.Show("A connection to the server could not be established.  The results of the connection attempt are as follows:" & Chr(13) & Chr(10) & ex.ToString(), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Cleared even after a failure, so later picker changes enable Refresh.
        _isloading = False
    End Sub

    Private Sub EmployeeManager_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        DataGridTimecard.ScrollBars = ScrollBars.Both
        DataGridtimeoff.ScrollBars = ScrollBars.Both

        ' Cleared after Load, because setting controls during Load can raise change handlers that
        ' set haschanges.
        haschanges = False
        CheckHR.Enabled = False
        CheckSuperUser.Enabled = False
        ButtonApprove.Enabled = False

        CheckApproved.Visible = True
        CheckApproved.Enabled = False

        ' Starts the employee list load. Until its completion sets loaded, refreshData and
        ' subordinate edits do nothing.
        EmpMastBackgroundWorker.RunWorkerAsync()
        If Parameters.SuperUser Or Parameters.HrMgr Then
            ButtonLockPR.Enabled = True
        Else
            ButtonLockPR.Enabled = False
        End If

        CheckPreventActivation.Enabled = Parameters.SuperUser
        ' When activation is prevented, the enabled and no-punch checkboxes cannot be changed
        ' here.
        CheckEnabled.Enabled = Not Parameters.preventActivation
        CheckNoPunchIO.Enabled = Not Parameters.preventActivation
        DataGridEmployees.Visible = True
        lockPR()
    End Sub


    ''' <summary>
    ''' Ignores events raised while loadingSubs is set, so filling the list does not write links.
    ''' Otherwise it adds or removes the subordinate whose id is in the item's second column.
    ''' </summary>
    Private Sub ListView1_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles ListView1.ItemChecked
        If Not loadingSubs Then
            ' CLng throws if that column does not hold a number.
            Dim sid As Long = CLng(ListView1.Items(e.Item.Index).SubItems(1).Text)
            If ListView1.Items(e.Item.Index).Checked Then
                addRemoveSub(sid, "add")
            Else
                addRemoveSub(sid, "delete")
            End If
        End If
    End Sub


    Private Sub TextHoursAllowed_TextChanged(sender As Object, e As EventArgs) Handles TextHoursAllowed.TextChanged
        haschanges = True
    End Sub

#Region "Validate text entry"
    Private Sub TextCardNumber_TextChanged(sender As Object, e As EventArgs) Handles TextCardNumber.TextChanged
        ' An empty box is accepted silently. Non-numeric text shows a warning but stays in the
        ' box, and neither cardchanged nor haschanges is set.
        If (TextCardNumber.Text <> vbNullString) Then
            If IsNumeric(TextCardNumber.Text) Then
                cardchanged = True
                haschanges = True
            Else
                MessageBox.Show("Kiosk ID can only be numbers." & vbCrLf & vbCrLf & "Please check your entry and try again", "Kiosk ID Incorrect")
            End If
        End If
    End Sub

    Private Sub TextExportID_TextChanged(sender As Object, e As EventArgs) Handles TextExportID.TextChanged
        haschanges = True
    End Sub

    Private Sub TextSickPolicy_TextChanged(sender As Object, e As EventArgs) Handles TextSickPolicy.TextChanged
        haschanges = True
    End Sub

    Private Sub TextVacationPolicy_TextChanged(sender As Object, e As EventArgs) Handles TextVacationPolicy.TextChanged
        haschanges = True
    End Sub

    Private Sub TextiSeriesUser_TextChanged(sender As Object, e As EventArgs) Handles TextiSeriesUser.TextChanged
        haschanges = True
    End Sub

    ''' <summary>
    ''' The IBM i user profile is kept in capitals, as GetEmployeeData shows it and SaveChanges sends it.
    ''' </summary>
    Private Sub TextiSeriesUser_Leave(sender As Object, e As EventArgs) Handles TextiSeriesUser.Leave
        ' Trimming and upper-casing on leave turns an entry with spaces and lower case into the
        ' stored form, such as " abc " becoming "ABC".
        TextiSeriesUser.Text = TextiSeriesUser.Text.Trim.ToUpper
    End Sub

    Private Sub TextEmployeeFilter_TextChanged(sender As Object, e As EventArgs) Handles TextEmployeeFilter.TextChanged

    End Sub

    Private Sub TextEmployeeSubordinateFilter_TextChanged(sender As Object, e As EventArgs) Handles TextEmployeeSubordinateFilter.TextChanged

    End Sub

    Private Sub TextFirstName_TextChanged(sender As Object, e As EventArgs) Handles TextFirstName.TextChanged
        haschanges = True
    End Sub


    Private Sub TextEmailAddress_TextChanged(sender As Object, e As EventArgs) Handles TextEmailAddress.TextChanged
        haschanges = True

    End Sub

    Private Sub TextEmployeeID_TextChanged(sender As Object, e As EventArgs) Handles TextEmployeeID.TextChanged
        If (TextEmployeeID.Text <> vbNullString) Then
            If IsNumeric(TextEmployeeID.Text) Then
                haschanges = True
                ' Copying the id into the card number runs TextCardNumber_TextChanged, which sets
                ' cardchanged for this numeric value.
                TextCardNumber.Text = TextEmployeeID.Text
            Else
                MessageBox.Show("Employee ID can only be numbers." & vbCrLf & vbCrLf & "Please check your entry and try again", "Employee ID Incorrect")
            End If
        End If

    End Sub


    Private Sub TextLastName_TextChanged(sender As Object, e As EventArgs) Handles TextLastName.TextChanged
        haschanges = True
    End Sub
    Private Sub TextPassword1_TextChanged(sender As Object, e As EventArgs) Handles TextPassword1.TextChanged
        haschanges = True
    End Sub

    Private Sub TextPassword2_TextChanged(sender As Object, e As EventArgs)
        haschanges = True

    End Sub

#End Region

    ''' <summary>
    ''' Does nothing while an employee is being added.
    ''' </summary>
    Private Sub refreshData()
        ' The second condition below repeats the count test, so in practice only loaded decides
        ' whether the employee data reloads.
        If _addEmployee Then
            Return
        End If
        If DataGridEmployees.SelectedRows.Count = 0 Then
            MessageBox.Show("Please select an employee before hitting refresh.", "No Employee Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If loaded And DataGridEmployees.SelectedRows.Count <> 0 Then

                ' The busy picture turns red while the loads run on this thread and green again at
                ' the end.
                PictureBusy.Image = My.Resources.nav_plain_red1
                GetEmployeeData(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value)
                GetEmployeeTimeCard(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value, PayrollSDate, PayrollEDate)

                If econst.ManagerApproval Then
                    TimeCardsNeedingApproval()
                End If
                ' Uses emp, which GetEmployeeData is expected to have set for the selected
                ' employee.
                GetTimeOffRemaining(emp)

            End If
            GetPayrollPeriod()
            If pullSubs Then
                ' If a subordinate load is already running, _subsAgain asks its completion handler
                ' to run once more instead of starting a second run.
                If EmpSubsBackgroundWorker.IsBusy Then _subsAgain = True Else EmpSubsBackgroundWorker.RunWorkerAsync()
            Else
                ListView1.Clear()
            End If

            PictureBusy.Image = My.Resources.nav_plain_green1

            DataGridTimecard.PerformLayout()
            DataGridtimeoff.PerformLayout()
            LabelEmpID.Visible = True
            ' Shows employee_export, not employee_id, as the visible Employee ID.
            LabelEmpID.Text = $"Employee ID: {DataGridEmployees.SelectedRows(0).Cells("employee_export").Value}"
            ButtonFilterEmployees.Enabled = True
        End If
    End Sub
#Region "Backgound workers"
    ''' <summary>
    ''' Runs on a worker thread. It saves the previous employee's pending changes unless skipSave is
    ''' set, clears the form, then loads the single selected employee.
    ''' </summary>
    Private Sub EmpInfoBackgroundWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles EmpInfoBackgroundWorker.DoWork

        If Not skipSave Then
            SaveChanges(True)
        End If

        ClearData(False)

        If DataGridEmployees.SelectedRows.Count = 1 Then
            Me.Text = "Getting employee data..."
            ' Lets the form repaint the title change before the load starts.
            Application.DoEvents()
            CheckApproved.Checked = False

            GetEmployeeData(DataGridEmployees.SelectedRows(0).Cells("employee_id").Value)

            GetTimeOffRemaining(emp)
            ButtonRefresh.Enabled = True
            ' HR managers get no manual entry, time-off, lunch or delete buttons, and Reallocate
            ' is turned off for them.
            If Not Parameters.HrMgr Then
                ButtonManualEntry.Enabled = True
                ButtonTimeoff.Enabled = True
                ButtonLunch.Enabled = True
                ButtonDelete.Enabled = True
                ButtonReallocate.Enabled = True
            Else
                ButtonReallocate.Enabled = False
            End If

            ' Applied after the enabling above, so for an ordinary user a locked payroll overrides
            ' the lunch and time-off buttons.
            If prLocked And Not Parameters.SuperUser And Not Parameters.HrMgr Then
                ButtonLunch.Enabled = False
                ButtonTimeoff.Enabled = False
            End If
            ' Delete and Add stay available only to super users, whatever was enabled earlier.
            If Not Parameters.SuperUser Then
                ButtonDelete.Enabled = False
                ButtonAdd.Enabled = False
            End If
        End If

        ' Reset on every run, so skipSave skips the save for one employee change only.
        skipSave = False
        GetPayrollPeriod()
    End Sub

    Private Sub EmpInfoBackgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles EmpInfoBackgroundWorker.RunWorkerCompleted
        Me.Text = "Employee Manager"
        LabelEmpID.Visible = True
        ' Reads SelectedRows(0) without checking the count, so this handler expects a selected
        ' employee.
        LabelEmpID.Text = $"Employee ID: {DataGridEmployees.SelectedRows(0).Cells("employee_export").Value}"
        ButtonFilterEmployees.Enabled = True
        If pullSubs Then

            EmpSubsBackgroundWorker.RunWorkerAsync()

        Else
            ListView1.Clear()

        End If
    End Sub


    ''' <summary>
    ''' Loads the employee master and work codes on a worker thread. The busy state set here is
    ''' cleared in the completion handler.
    ''' </summary>
    Private Sub EmpMastBackgroundWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles EmpMastBackgroundWorker.DoWork
        setBusy(True)
        GetEmployees()
        GetWorkcodes()
    End Sub

    Private Sub EmpMastBackgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles EmpMastBackgroundWorker.RunWorkerCompleted
        ' Bound on the UI thread after loading. The grid is then cleared, and the previously
        ' selected employee is reselected by id when _selectedEid is not 0.
        DataGridEmployees.DataSource = Employee_masterBindingSource
        DataGridEmployees.ClearSelection()
        ' Set before the reselection, so selection handlers that check loaded can act on it.
        loaded = True
        If _selectedEid <> 0 Then

            For Each row As DataGridViewRow In DataGridEmployees.Rows
                If row.Cells("employee_id").Value = _selectedEid Then
                    row.Selected = True
                    Exit For
                End If
            Next
        End If

        If econst.ManagerApproval Then
            TimeCardsNeedingApproval()
        End If
        DataGridTimecard.ScrollBars = ScrollBars.Both
        DataGridtimeoff.ScrollBars = ScrollBars.Both
        setBusy(False)
    End Sub

    ''' <summary>
    ''' Loads the subordinate list for emp over the shared connection c.
    ''' </summary>
    Private Sub EmpSubsBackgroundWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles EmpSubsBackgroundWorker.DoWork
        setBusy(True)
        GetSubordinates(c, emp, Nothing)

    End Sub

    Private Sub EmpSubsBackgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles EmpSubsBackgroundWorker.RunWorkerCompleted
        ' Bound here on the UI thread after GetSubordinates has filled the data behind
        ' Employee_subordinateBindingSource.
        DataGridSubordinates.DataSource = Employee_subordinateBindingSource
        DataGridSubordinates.ScrollBars = ScrollBars.Both

        setBusy(False)
        ' A list asked for while this load ran is loaded now, for the employee shown now.
        If _subsAgain AndAlso loaded AndAlso pullSubs Then EmpSubsBackgroundWorker.RunWorkerAsync()
        ' Cleared after the check, so one request gives at most one extra run. A request made
        ' during that extra run sets the flag again.
        _subsAgain = False

    End Sub

#End Region

End Class
