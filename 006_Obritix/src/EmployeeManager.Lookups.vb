' Loads the lookup data behind an employee editing form and saves its edits, reading from MySQL
' unless SharedParms._ibmI selects the IBM i path over OleDb. Subordinate checkboxes go into
' ListView1, while time defaults and work codes are added as typed rows to the shared Data tables
' that the grids show. GetPayrollPeriod sets prLocked and then always ends in lockPR, which
' enables or disables the editing buttons from that flag. SaveChanges reads the form fields and
' the shared flags haschanges, bSave and bReset, passes the values to SaveEmployee, and then
' restores the employee grid's selection and scroll position.
Imports MySql.Data.MySqlClient
Imports SharedServices
Imports DataCache
Imports System.Data.OleDb

Partial Public Class EmployeeManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists every active employee as a checkbox item, checked when the employee is already a
    ''' subordinate of eid, and takes the MySQL path on the caller's connection c or the IBM i path
    ''' on its own OleDb connection.
    ''' </summary>
    Private Sub GetSubordinates(ByVal c As MySqlConnection, ByVal eid As Integer, Optional ByVal filterString As String = Nothing)

        Dim m As New MySqlCommand
        Dim r1 As MySqlDataReader = Nothing
        Dim d As DataCache.Data.subordinatesRow
        Dim m1 As OleDbCommand
        Dim c1 As OleDbConnection
        Data.subordinates.Rows.Clear()
        Dim r2 As OleDbDataReader = Nothing

        Try
            setBusy(True)

            Try
                If Not IsNothing(r1) Then
                    If Not r1.IsClosed Then r1.Close()
                End If
            Catch ex As Exception

            End Try

            Try
                If Not IsNothing(r2) Then
                    If Not r2.IsClosed Then r2.Close()
                End If
            Catch ex As Exception

            End Try


            ListView1.Clear()

            If Not SharedParms._ibmI Then
                ' loadingSubs stays True while items are added and is lowered again in Finally,
                ' whichever path runs or fails.
                loadingSubs = True
                Me.ListView1.Clear()

                If Not c.State = System.Data.ConnectionState.Open Then

                    c.ConnectionString = Parameters.ConnString
                    c.Open()
                End If

                m.Connection = c
                ' The left outer join keeps every active employee and fills es_seid only where an
                ' employee_subordinates row pairs that employee with eid, so a non-null es_seid
                ' means the item starts checked.
                m.CommandText = "SELECT em_eid, em_lastname, em_firstname, es_seid " & _
                                "FROM employee_master LEFT OUTER JOIN employee_subordinates " & _
                                "ON (em_eid = es_seid AND es_eid = ?es_eid) where em_active = 1 "

                ' On this path filterString only switches the filter on; the value bound comes
                ' from the subordinate filter text box, upper-cased with a trailing %, so "smi"
                ' matches last names starting with SMI.
                If Not IsNothing(filterString) Then
                    m.CommandText &= " and upper(em_lastname) like ?filter"
                    m.Parameters.AddWithValue("?filter", Trim(Me.TextEmployeeSubordinateFilter.Text.ToUpper) & "%")
                End If

                m.CommandText &= " ORDER BY em_active desc,em_lastname, em_firstname"

                m.Parameters.AddWithValue("?es_eid", eid)
                m.Prepare()

                r1 = m.ExecuteReader

                Do While r1.Read

                    Me.ListView1.HeaderStyle = ColumnHeaderStyle.None
                    Dim listItem As New ListViewItem(String.Format("{0}, {1}", r1("em_lastname"), r1("em_firstname")), 0)
                    If Not IsDBNull(r1("es_seid")) Then listItem.Checked = True
                    Dim eid1 As Long = r1("em_eid")
                    ' The employee id is kept as the first subitem next to the "Last, First" text,
                    ' so later code can read the id from the item.
                    listItem.SubItems.Add(eid1)
                    Me.ListView1.Items.Add(listItem)


                Loop
                r1.Close()
            Else
                m1 = New OleDbCommand
                c1 = New OleDbConnection(SharedParms.iSeriesConnSetup())
                loadingSubs = True
                Me.ListView1.Clear()

                m1.Connection = c1

                If Not c1.State = System.Data.ConnectionState.Open Then
                    c1.Open()
                End If

                m1.CommandText = "SELECT em_eid, em_lastname, em_firstname, es_seid " & _
                "FROM employee_master LEFT OUTER JOIN employee_subordinates " & _
                "ON (em_eid = es_seid AND es_eid = ?) where em_active = 1 "

                Dim filterValue As String = Nothing

                ' A numeric filterString is placed into the SQL as an em_export match, so "12"
                ' adds " and em_export = 12". Any other text becomes an upper-cased prefix match
                ' on the last name.
                If Not IsNothing(filterString) Then
                    If IsNumeric(filterString) Then
                        m1.CommandText &= String.Format(" and em_export = {0}", filterString)
                    Else
                        m1.CommandText &= " and upper(em_lastname) like ?"
                        filterValue = filterString.ToUpper & "%"
                    End If

                End If

                m1.CommandText &= " ORDER BY em_active desc,em_lastname, em_firstname"

                ' OleDb binds parameters by position, not by name, so eid must be added before the
                ' filter value to match the order of the ? marks in the SQL.
                m1.Parameters.Add("?es_eid", OleDbType.Integer).Value = eid
                If Not IsNothing(filterValue) Then m1.Parameters.Add("?filter", OleDbType.VarChar).Value = filterValue
                m1.Prepare()

                r2 = m1.ExecuteReader

                Do While r2.Read

                    Me.ListView1.HeaderStyle = ColumnHeaderStyle.None
                    Dim listItem As New ListViewItem(String.Format("{0}, {1}", r2("em_lastname"), r2("em_firstname")), 0)
                    If Not IsDBNull(r2("es_seid")) Then listItem.Checked = True
                    Dim eid1 As Long = r2("em_eid")
                    listItem.SubItems.Add(eid1)
                    Me.ListView1.Items.Add(listItem)

                Loop
                r2.Close()
                loadingSubs = False
            End If


            ' When super is set, rows in Data.subordinates flagged es_subordinate = 1 are counted.
            ' If there are any, every employee_subordinates row for eid is deleted on the active
            ' backend, and the subordinates grid is disabled whether or not rows were deleted.
            If super Then
                Dim cnt As Integer = 0
                For Each row As DataRow In Data.subordinates.Rows
                    If row("es_subordinate") = 1 Then cnt += 1
                Next
                If cnt > 0 Then
                    If Not SharedParms._ibmI Then
                        m = New MySqlCommand
                        m.Connection = c

                        m.CommandText = "delete from employee_subordinates where es_eid = ?es_eid"
                        m.Parameters.AddWithValue("?es_eid", eid)
                        m.Prepare()

                        m.ExecuteNonQuery()
                    Else

                        m1 = New OleDbCommand
                        ' The delete reuses c1, which is still open from the select above on the
                        ' IBM i path.
                        m1.Connection = c1
                        m1.CommandText = "delete from employee_subordinates where es_eid = ?"
                        m1.Parameters.Add("?es_eid", OleDbType.Integer).Value = eid
                        m1.Prepare()
                        m1.ExecuteNonQuery()


                    End If

                End If
                Me.DataGridSubordinates.Enabled = False
            End If

        Catch exception As System.Exception
            Err.Trap(exception, Me.Name, "GetSubordinates", False)

        Finally


            ' Commands and the OleDb connection made here are disposed; c belongs to the caller
            ' and is left open.
            m.Dispose()

            m1?.Dispose()
            c1?.Dispose()
            loadingSubs = False

            setBusy(False)

        End Try

    End Sub
    ''' <summary>
    ''' Fills Data.time_default with the default work code hours for eid from whichever backend is
    ''' active.
    ''' </summary>
    Private Sub GetTimeDefaults(ByVal c As MySqlConnection, ByVal eid As Integer)
        Dim m As New MySqlCommand
        Dim r1 As MySqlDataReader
        Dim d As DataCache.Data.time_defaultRow
        Dim m1 As OleDbCommand
        Dim c1 As OleDbConnection
        ' Mono's grid takes the first row added to an empty list for its own new row and adds a row
        ' of its own in its place, so the new row is left out while the defaults load.
        DataGridTimeDefault.AllowUserToAddRows = False
        Data.time_default.Rows.Clear()
        Dim r2 As OleDbDataReader

        Try
            If Not SharedParms._ibmI Then
                If Not c.State = System.Data.ConnectionState.Open Then
                    c.ConnectionString = Parameters.ConnString
                    c.Open()
                End If

                m.Connection = c
                m.CommandText = "select count(*) from time_default where td_eid = " & eid
                ' With no rows for eid the method leaves at once, but Finally still runs and turns
                ' the grid's new row back on.
                Dim hascount As Long = m.ExecuteScalar
                If hascount = 0 Then Exit Sub


                ' A fresh command is used for the select so the count query's text and state are
                ' not carried over.
                m = New MySqlCommand
                m.Connection = c

                m.CommandText = "SELECT td_eid, td_wcid, td_hours " & _
                "FROM time_default " & _
                "WHERE td_eid = " & eid

                m.Prepare()

                r1 = m.ExecuteReader
                Dim i As Long = 0
                Do While r1.Read

                    d = Data.time_default.Newtime_defaultRow

                    d.td_eid = r1("td_eid")
                    d.td_wcid = r1("td_wcid")
                    d.td_hours = r1("td_hours")

                    Data.time_default.Rows.Add(d)

                Loop

                r1.Close()
            Else
                m1 = New OleDbCommand
                c1 = New OleDbConnection(SharedParms.iSeriesConnSetup())

                m1.Connection = c1
                If Not c1.State = System.Data.ConnectionState.Open Then
                    c1.Open()
                End If

                m1.CommandText = "SELECT td_eid, td_wcid, td_hours " & _
                "FROM time_default " & _
                "WHERE td_eid = ?"

                ' The single positional ? is bound to eid; the MySQL path instead places the
                ' integer straight into the SQL text.
                m1.Parameters.Add("?td_eid", OleDbType.Integer).Value = eid
                m1.Prepare()

                r2 = m1.ExecuteReader

                Do While r2.Read

                    d = Data.time_default.Newtime_defaultRow

                    d.td_eid = r2("td_eid")
                    d.td_wcid = r2("td_wcid")
                    d.td_hours = r2("td_hours")

                    Data.time_default.Rows.Add(d)


                Loop

                r2.Close()
            End If

            ' Only a horizontal scrollbar is shown until the grid has five or more rows; with 3
            ' rows it stays horizontal, with 5 both bars appear.
            Me.DataGridTimeDefault.ScrollBars = ScrollBars.Horizontal
            If Me.DataGridTimeDefault.RowCount >= 5 Then Me.DataGridTimeDefault.ScrollBars = ScrollBars.Both


        Catch exception As System.Exception
            Err.Trap(exception, Me.Name, "GetTimeDefaults", False)

        Finally

            m.Dispose()
            m1?.Dispose()
            c1?.Dispose()
            ' Restored in Finally so the grid regains its new row even when loading fails or exits
            ' early.
            DataGridTimeDefault.AllowUserToAddRows = True
        End Try

    End Sub
    ''' <summary>
    ''' Reads the payroll period for the form's start and end dates, records its lock state and
    ''' updates the lock button.
    ''' </summary>
    Private Sub GetPayrollPeriod()

        Try
            Dim prDates As New PayrollPeriod(Parameters.ConnString, Me.DateTimeStart.Value, Me.DateTimeEnd.Value, False, False)

            ' The period's own start and end dates are stored only while the form is loading;
            ' later calls refresh only the lock state.
            If _isloading Then
                PayrollSDate = prDates.StartingDate
                PayrollEDate = prDates.EndingDate
            End If

            prLocked = prDates.PRLockout

            ' A locked period shows the lock_open image and an unlocked one shows the lock image.
            If prLocked Then
                Me.ButtonLockPR.Image = My.Resources.lock_open
            Else
                Me.ButtonLockPR.Image = My.Resources.lock
            End If

        Catch exception As System.Exception
            Err.Trap(exception, Me.Name, "GetPayrollPeriod", False)

        Finally

            ' Called from Finally so the buttons follow prLocked even if building the
            ' PayrollPeriod threw, in which case prLocked keeps its previous value.
            lockPR()
        End Try

    End Sub
    ''' <summary>
    ''' Shows the vacation and sick balances for eid with two decimals, so a balance of 12.5 shows
    ''' as "12.50".
    ''' </summary>
    Private Sub GetTimeOffRemaining(ByVal eid As Integer)
        Dim loader As New TimeLoader(Parameters.ConnString, False, False)
        Try

            ' With a blank sIseries nothing is loaded and the text boxes keep whatever they held.
            If Trim(SharedParms.sIseries) = "" Then Exit Sub

            loader.ibmI = SharedParms._ibmI

            loader.GetTimeOffRemaining(eid)

            Me.TextVacationRemaining.Text = FormatNumber(loader._VacationBalance, 2)
            Me.TextSickRemaining.Text = FormatNumber(loader._SickBalance, 2)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Adds the active work codes (wm_status = 1) to Data.workcode_master from whichever backend is
    ''' active.
    ''' </summary>
    Private Sub GetWorkcodes()

        If Not SharedParms._ibmI Then
            Dim m As New MySqlCommand
            Dim r As MySqlDataReader
            Dim d As DataCache.Data.workcode_masterRow
            Dim c As New MySqlConnection

            If Not c.State = System.Data.ConnectionState.Open Then
                c.ConnectionString = Parameters.ConnString
                c.Open()
            End If

            m.Connection = c
            ' On MySQL the rows are grouped by description, giving one row per wm_desc; the IBM i
            ' query below has no grouping and can return repeated descriptions.
            m.CommandText = "SELECT wm_wcid, wm_desc " & _
                                "FROM workcode_master " & _
                                "WHERE wm_status = 1 " & _
                                "GROUP BY wm_desc"

            m.Prepare()

            r = m.ExecuteReader

            Do While r.Read

                d = Data.workcode_master.Newworkcode_masterRow
                d.wm_wcid = r("wm_wcid")
                d.wm_desc = r("wm_desc")

                Data.workcode_master.Rows.Add(d)

            Loop

            r.Close()

        Else

            ' If building the IBM i connection string throws, list stays Nothing and no work codes
            ' are loaded.
            Dim list As String = Nothing
            Try
                list = SharedParms.iSeriesConnSetup()
            Catch ex As Exception

            End Try

            If IsNothing(list) Then

            Else
                Dim m As New OleDbCommand
                Dim r As OleDbDataReader
                Dim d As DataCache.Data.workcode_masterRow

                Dim c1 As New OleDbConnection(list)

                If Not c1.State = System.Data.ConnectionState.Open Then
                    c1.Open()
                End If

                m.Connection = c1
                m.CommandText = "SELECT wm_wcid, wm_desc " & _
                                    "FROM workcode_master " & _
                                    "WHERE wm_status = 1"

                m.Prepare()

                r = m.ExecuteReader

                Do While r.Read

                    d = Data.workcode_master.Newworkcode_masterRow
                    d.wm_wcid = r("wm_wcid")
                    d.wm_desc = r("wm_desc")

                    Data.workcode_master.Rows.Add(d)

                Loop

                r.Close()
            End If

        End If


    End Sub
    ''' <summary>
    ''' Disables the nine editing buttons only when the period is locked and the user is neither a
    ''' super user nor an HR manager; in every other case all nine are enabled.
    ''' </summary>
    Private Sub lockPR()

        If (prLocked And Not Parameters.SuperUser And Not Parameters.HrMgr) Then
            Me.ButtonLunch.Enabled = False
            Me.ButtonTimeoff.Enabled = False
            Me.ButtonEditTransaction.Enabled = False
            Me.ButtonManualEntry.Enabled = False
            Me.ButtonMarkInactive.Enabled = False
            Me.ButtonMarkActive.Enabled = False
            Me.ButtonReallocate.Enabled = False
            Me.ButtonApprove.Enabled = False
            Me.ButtonAutoHolidays.Enabled = False

        Else
            Me.ButtonLunch.Enabled = True
            Me.ButtonTimeoff.Enabled = True
            Me.ButtonEditTransaction.Enabled = True
            Me.ButtonManualEntry.Enabled = True
            Me.ButtonMarkInactive.Enabled = True
            Me.ButtonMarkActive.Enabled = True
            Me.ButtonReallocate.Enabled = True
            Me.ButtonApprove.Enabled = True
            Me.ButtonAutoHolidays.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Saves the current employee's form fields through SaveEmployee, first asking for confirmation
    ''' when bPrompt is True, then puts the employee grid's selection and scroll position back.
    ''' </summary>
    Private Sub SaveChanges(ByVal bPrompt As Boolean)
        Dim user As String = Nothing
        Dim admin As Double
        Dim enabled As Double
        Dim super As Double
        Dim allowEdit As Double
        Dim hr As Double
        Dim remoteAccess As Double
        Dim adpCheck As Double
        Dim autoTimeOff As Double
        Dim hoursAllowed As Double
        Dim employeeType As String

        Try

            If haschanges Then

                ' The grid position is remembered only when neither bSave nor bReset is already
                ' set, so Finally can restore it after the save.
                If Not bSave And Not bReset Then
                    lastEmployeeSelection = DataGridEmployees.CurrentRow.Index
                    lastEmployeeScrollIndex = DataGridEmployees.FirstDisplayedScrollingRowIndex
                End If

                ' The change flag is cleared before the prompt, so answering No still drops the
                ' pending changes from haschanges.
                haschanges = False

                If SharedParms._ibmI Then
                    ' The IBM i user is upper-cased and passed on only on that backend; on MySQL
                    ' user stays Nothing.
                    user = Me.TextiSeriesUser.Text.ToUpper
                End If

                ' In VB a string compared with Nothing equals the empty string, so a blank
                ' employee ID skips saving entirely.
                If Me.TextEmployeeID.Text <> Nothing Then

                    If bPrompt Then

                        If MessageBox.Show("Do you want to save your changes?", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                            bSave = False
                        Else
                            bSave = True

                        End If

                    Else
                        bSave = True
                    End If

                    If bSave Then

                        If IsNumeric(Me.TextCardNumber.Text) And IsNumeric(Me.TextEmployeeID.Text) Then

                            ' Each permission checkbox becomes 1 when checked; otherwise the
                            ' Double keeps its default of 0.
                            If Me.CheckAdmin.Checked Then admin = 1
                            If Me.CheckEnabled.Checked Then enabled = 1
                            If Me.CheckSuperUser.Checked Then super = 1
                            If Me.CheckAllowEdit.Checked Then allowEdit = 1
                            If Me.CheckHR.Checked Then hr = 1
                            If Me.CheckRemoteAccess.Checked Then remoteAccess = 1
                            If Me.CheckWorkCodeADP.Checked Then adpCheck = 1
                            If Me.CheckAutoTimeOff.Checked Then autoTimeOff = 1

                            ' The text is converted implicitly, so non-numeric hours throw and are
                            ' reported through Err.Trap without saving.
                            hoursAllowed = Me.TextHoursAllowed.Text

                            ' Pay type codes follow the combo order 0 = B, 1 = S, 2 = W, and any
                            ' other index, including -1 for no selection, falls back to B.
                            Select Case Me.ComboEmployeePR.SelectedIndex

                                Case 0
                                    employeeType = "B"
                                Case 1
                                    employeeType = "S"
                                Case 2
                                    employeeType = "W"

                                Case Else
                                    employeeType = "B"

                            End Select

                            SaveEmployee(Me.TextEmailAddress.Text, _
                                         Me.TextPassword1.Text, _
                                         Me.TextFirstName.Text, _
                                         Me.TextLastName.Text, _
                                         Me.TextEmployeeID.Text, _
                                         admin, _
                                         enabled, _
                                         super, _
                                         Me.DateTimeHire.Value, _
                                         Me.TextCardNumber.Text, _
                                         CStr(Me.ComboDefaultWorkcode.SelectedValue), _
                                         allowEdit, _
                                         hr, _
                                         remoteAccess, _
                                         adpCheck, _
                                         employeeType, _
                                         autoTimeOff, _
                                         hoursAllowed, _
                                         user)


                        Else
                            ' Both the card number and the employee ID must be numeric before
                            ' anything is sent to SaveEmployee.
                            MessageBox.Show("Employeed ID and Kisok ID can only be numbers." & vbNewLine & vbNewLine & _
                     "Please check your entry and try again", "Employee or Kiosk ID Incorrect")
                        End If
                    End If

                End If

            End If

        Catch exception As System.Exception
            Err.Trap(exception, "EmployeeManager", "SaveChanges", False)

        Finally

            ' An Integer equal to Nothing is 0, so a remembered selection of row 0 is not
            ' reselected here, and larger indexes are used only while they are still within the
            ' grid's rows.
            If lastEmployeeSelection <> Nothing And DataGridEmployees.Rows.Count - 1 >= lastEmployeeSelection Then

                Try

                    DataGridEmployees.Rows(lastEmployeeSelection).Selected = True


                Catch ex As Exception

                End Try

            End If

            ' The scroll position is restored only for an index above 0 that still exists, since
            ' setting it to a missing row would throw.
            If lastEmployeeScrollIndex > 0 And DataGridEmployees.Rows.Count - 1 >= lastEmployeeScrollIndex Then

                DataGridEmployees.FirstDisplayedScrollingRowIndex = lastEmployeeScrollIndex
            End If

            ' bSave is cleared on every exit so the next call begins without a pending save
            ' decision.
            bSave = False

        End Try

    End Sub

End Class
