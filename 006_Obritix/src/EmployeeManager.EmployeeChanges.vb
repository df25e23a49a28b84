Imports System.Data.OleDb
Imports SharedServices
Imports SharedServices.SharedParms
Imports MySql.Data.MySqlClient

Partial Public Class EmployeeManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a new employee and then reloads the list. The new em_eid is the largest nonzero em_eid
    ''' plus one, so if that maximum is 41 the new employee gets 42. The employee row is written
    ''' first. The default work-centre hours held in Data.time_default are then copied to the new
    ''' eid. The MySQL path uses the shared connection c, and the IBM i path opens its own OleDb
    ''' connection. Any exception goes to Err.Trap, so no later step in the Try runs.
    ''' </summary>
    Private Sub AddEmployee(email As String, password As String, firstname As String, lastname As String, empid As String, admin As Integer, active As Integer, dob As Date, doh As Date, autotimeoff As Integer, autohours As Integer)
        Dim cmd As New MySqlCommand
        Dim iscmd As OleDbCommand
        Dim conn As OleDbConnection
        Try
            ' _ibmI selects the back end. Both branches run the same SQL steps in the same order;
            ' only the provider and the parameter style differ.
            If Not _ibmI Then
                cmd = New MySqlCommand
                ' The shared connection is reused across calls. It is given ConnString and opened
                ' only when it is not already open.
                If c.State <> ConnectionState.Open Then
                    c.ConnectionString = ConnString
                    c.Open()
                End If
                cmd.Connection = c
                cmd.CommandText = "SELECT MAX(em_eid) FROM employee_master where em_eid <> 0"
                ' ExecuteScalar returns an Object, and late binding adds 1 to it. The result is
                ' stored in the form-level emp, which the following inserts and addRemoveSub read.
                emp = cmd.ExecuteScalar + 1
                cmd = New MySqlCommand
                cmd.Connection = c
                cmd.CommandText = "INSERT INTO employee_master (em_eid, em_active, em_email, em_password, em_firstname, em_lastname, em_export, em_admin, em_dob, em_doh, em_empp, em_autotimeoff, em_autohours, em_omit) VALUES (?em_eid, ?em_active, ?em_email, ?em_password, " &
                                  "?em_firstname, ?em_lastname, ?em_export, ?em_admin, ?em_dob, ?em_doh, ?em_empp, ?em_autotimeoff, ?em_autohours, ?em_omit)"
                cmd.Parameters.AddWithValue("?em_eid", emp)
                cmd.Parameters.AddWithValue("?em_active", active)
                cmd.Parameters.AddWithValue("?em_email", email)
                cmd.Parameters.AddWithValue("?em_password", password)
                cmd.Parameters.AddWithValue("?em_firstname", firstname)
                cmd.Parameters.AddWithValue("?em_lastname", lastname)
                cmd.Parameters.AddWithValue("?em_export", empid)
                cmd.Parameters.AddWithValue("?em_admin", admin)
                ' Both dates are passed as yyyy-MM-dd strings, so any time-of-day part of dob or
                ' doh is dropped.
                cmd.Parameters.AddWithValue("?em_dob", dob.ToString("yyyy-MM-dd"))
                cmd.Parameters.AddWithValue("?em_doh", doh.ToString("yyyy-MM-dd"))
                Dim prt As String
                ' The pay-period code is taken from the combo position. Index 0 gives B, 1 gives S
                ' and 2 gives W. Any other index, including -1 when nothing is selected, falls
                ' back to B.
                Select Case ComboEmployeePR.SelectedIndex
                    Case 0
                        prt = "B"
                    Case 1
                        prt = "S"
                    Case 2
                        prt = "W"
                    Case Else
                        prt = "B"
                End Select
                cmd.Parameters.AddWithValue("?em_empp", prt)
                cmd.Parameters.AddWithValue("?em_autotimeoff", autotimeoff)
                cmd.Parameters.AddWithValue("?em_autohours", autohours)
                ' em_omit is set to 1 when the no-punch checkbox is ticked and to 0 otherwise.
                If CheckNoPunchIO.Checked Then
                    cmd.Parameters.AddWithValue("?em_omit", 1)
                Else
                    cmd.Parameters.AddWithValue("?em_omit", 0)
                End If
                cmd.Prepare()
                cmd.ExecuteNonQuery()
                cmd = New MySqlCommand
                cmd.Connection = c
                ' Any time_default rows already under the new eid are removed first. This leaves
                ' only the rows copied from the grid below.
                cmd.CommandText = "DELETE FROM time_default WHERE td_eid = ?td_eid"
                cmd.Parameters.AddWithValue("?td_eid", emp)
                cmd.Prepare()
                cmd.ExecuteNonQuery()
                ' One INSERT runs per cached row. If Data.time_default is empty, the employee ends
                ' up with no default hours.
                For Each r As DataCache.Data.time_defaultRow In Data.time_default.Rows
                    cmd = New MySqlCommand
                    cmd.Connection = c
                    cmd.CommandText = "INSERT INTO time_default (td_eid, td_wcid, td_hours) VALUES(?td_eid, ?td_wcid, ?td_hours)"
                    cmd.Parameters.AddWithValue("?td_eid", emp)
                    cmd.Parameters.AddWithValue("?td_wcid", r.td_wcid)
                    cmd.Parameters.AddWithValue("?td_hours", r.td_hours)
                    cmd.Prepare()
                    cmd.ExecuteNonQuery()
                Next
            Else
                ' This connection is local to the method and is disposed in the Finally block.
                conn = New OleDbConnection(iSeriesConnSetup)
                iscmd = New OleDbCommand
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                iscmd.Connection = conn
                iscmd.CommandText = "SELECT MAX(em_eid) FROM employee_master where em_eid <> 0"
                emp = iscmd.ExecuteScalar + 1

                iscmd = New OleDbCommand
                iscmd.Connection = conn
                ' OleDb binds ? markers by position, not by name. The Parameters.Add calls below
                ' must therefore stay in exactly the column order of this INSERT.
                iscmd.CommandText = "INSERT INTO employee_master (em_eid, em_active, em_email, em_password, em_firstname, em_lastname, em_export, em_admin, em_dob, em_doh, em_empp, em_autotimeoff, em_autohours, em_omit) VALUES (?, ?, ?, ?, " &
                                  "?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                iscmd.Parameters.Add("?em_eid", OleDbType.Integer).Value = emp
                iscmd.Parameters.Add("?em_active", OleDbType.Integer).Value = active
                ' The Char sizes given here (47, 22, 17, 27) set the parameter lengths sent to the
                ' provider for these text columns.
                iscmd.Parameters.Add("?em_email", OleDbType.Char, 47).Value = email
                iscmd.Parameters.Add("?em_password", OleDbType.Char, 22).Value = password
                iscmd.Parameters.Add("?em_firstname", OleDbType.Char, 17).Value = firstname
                iscmd.Parameters.Add("?em_lastname", OleDbType.Char, 27).Value = lastname
                ' empid is a String but is bound as OleDbType.Integer, so it must hold text that
                ' converts to an integer.
                iscmd.Parameters.Add("?em_export", OleDbType.Integer).Value = empid
                iscmd.Parameters.Add("?em_admin", OleDbType.Integer).Value = admin
                iscmd.Parameters.Add("?em_dob", OleDbType.DBTimeStamp).Value = dob.ToString("yyyy-MM-dd")
                iscmd.Parameters.Add("?em_doh", OleDbType.DBTimeStamp).Value = doh.ToString("yyyy-MM-dd")
                Dim prt As String
                Select Case ComboEmployeePR.SelectedIndex
                    Case 0
                        prt = "B"
                    Case 1
                        prt = "S"
                    Case 2
                        prt = "W"
                    Case Else
                        prt = "B"
                End Select
                iscmd.Parameters.Add("?em_empp", OleDbType.Char, 1).Value = prt
                iscmd.Parameters.Add("?em_autotimeoff", OleDbType.Integer).Value = autotimeoff
                iscmd.Parameters.Add("?em_autohours", OleDbType.Integer).Value = autohours
                If CheckNoPunchIO.Checked Then
                    iscmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 1
                Else
                    iscmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 0
                End If
                iscmd.Prepare()
                iscmd.ExecuteNonQuery()

                iscmd = New OleDbCommand
                iscmd.Connection = conn
                iscmd.CommandText = "DELETE FROM time_default WHERE td_eid = ?"
                iscmd.Parameters.Add("?td_eid", OleDbType.Integer).Value = emp
                iscmd.Prepare()
                iscmd.ExecuteNonQuery()

                For Each r As DataCache.Data.time_defaultRow In Data.time_default.Rows
                    iscmd = New OleDbCommand
                    iscmd.Connection = conn
                    iscmd.CommandText = "INSERT INTO time_default (td_eid, td_wcid, td_hours) VALUES(?, ?, ?)"
                    iscmd.Parameters.Add("?td_eid", OleDbType.Integer).Value = emp
                    iscmd.Parameters.Add("?td_wcid", OleDbType.Char, 12).Value = r.td_wcid
                    iscmd.Parameters.Add("?td_hours", OleDbType.Double).Value = r.td_hours
                    iscmd.Prepare()
                    iscmd.ExecuteNonQuery()
                Next
            End If

            ' These lines run only after every insert has succeeded. They clear the pending-edit
            ' state, select the new employee and refresh the list through GetEmployees.
            haschanges = False
            isnew = False
            _selectedEid = emp
            GetEmployees()
        Catch ex As Exception
            Err.Trap(ex, Name, "AddEmployee", False)
        Finally
            ' This disposes only the last MySqlCommand assigned to cmd. conn is disposed only when
            ' the IBM i branch created it.
            cmd.Dispose()
            If conn IsNot Nothing Then conn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Adds or removes the pairing between the current employee emp and the subordinate subEID. Any
    ''' action value other than "add" is treated as a delete.
    ''' </summary>
    Private Sub addRemoveSub(ByVal subEID As Long, ByVal action As String)
        If _ibmI Then
            Using conn As New OleDbConnection(iSeriesConnSetup)
            Dim cmd As New OleDbCommand
            ' On IBM i, an add that fails with SQL0803, the duplicate-key error, is ignored, so
            ' adding an existing pair is a no-op. Other failures are trapped under the label
            ' SaveEmployee.
            If action = "add" Then
                Try
                    cmd = New OleDbCommand
                    If conn.State <> ConnectionState.Open Then
                        conn.Open()
                    End If
                    cmd.Connection = conn
                    cmd.CommandText = "insert INTO employee_subordinates (es_eid, es_seid) VALUES(?, ?)"
                    cmd.Parameters.Add("?es_eid", OleDbType.Integer).Value = emp
                    cmd.Parameters.Add("?es_seid", OleDbType.Integer).Value = subEID
                    cmd.Prepare()
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    If Not ex.ToString.Contains("SQL0803:") Then
                        Err.Trap(ex, Name, "SaveEmployee", False)
                    End If
                End Try
            Else
                ' The IBM i delete has no Try of its own, so its exceptions reach the caller.
                cmd = New OleDbCommand
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                cmd.Connection = conn
                cmd.CommandText = "DELETE FROM employee_subordinates WHERE es_eid = ? AND es_seid = ?"
                cmd.Parameters.Add("?es_eid", OleDbType.Integer).Value = emp
                cmd.Parameters.Add("?es_seid", OleDbType.Integer).Value = subEID
                cmd.Prepare()
                cmd.ExecuteNonQuery()
            End If
            End Using
        Else
            ' The MySQL path uses the shared connection c and has no exception handling here.
            Dim cmd As New MySqlCommand
            If c.State <> ConnectionState.Open Then
                c.ConnectionString = ConnString
                c.Open()
            End If
            If action = "add" Then
                cmd = New MySqlCommand
                cmd.Connection = c
                ' REPLACE INTO overwrites an existing row with the same key instead of failing.
                ' This makes adding a pair that already exists harmless, matching the SQL0803
                ' handling above.
                cmd.CommandText = "REPLACE INTO employee_subordinates (es_eid, es_seid) VALUES(?es_eid, ?es_seid)"
                cmd.Parameters.AddWithValue("?es_eid", emp)
                cmd.Parameters.AddWithValue("?es_seid", subEID)
                cmd.Prepare()
                cmd.ExecuteNonQuery()
            Else
                cmd = New MySqlCommand
                cmd.Connection = c
                cmd.CommandText = "DELETE FROM employee_subordinates WHERE es_eid = ?es_eid AND es_seid = ?es_seid"
                cmd.Parameters.AddWithValue("?es_eid", emp)
                cmd.Parameters.AddWithValue("?es_seid", subEID)
                cmd.Prepare()
                cmd.ExecuteNonQuery()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks one or more time cards of employee eid as approved. It stamps MyID as the approving
    ''' manager and Time.CurrentTime(offset) as the approval time.
    ''' </summary>
    Private Sub ApproveTimeCards(ByVal tid As String, ByVal eid As Integer)
        Try
            ' tid is a comma-separated list. Appending an empty string turns Nothing into "". That
            ' empty string splits into one empty element, which then matches no tm_tid.
            Dim tids As String() = (tid & "").Split(","c)
            If Not _ibmI Then
                Dim cmd As New MySqlCommand
                cmd.Connection = c
                If c.State <> ConnectionState.Open Then
                    c.Open()
                End If
                ' One placeholder is built per id. For the input "'12', '15'" this gives ?tid0 and
                ' ?tid1, and the IN list becomes (?tid0, ?tid1).
                Dim tidNames As New List(Of String)
                For i As Integer = 0 To tids.Length - 1
                    tidNames.Add("?tid" & i)
                Next
                cmd.CommandText = String.Format("UPDATE time_master SET tm_mgrchk = ?tm_mgrchk, tm_mgrts = ?tm_mgrts WHERE tm_tid in ({0}) AND tm_eid = ?tm_eid", String.Join(", ", tidNames))
                cmd.Parameters.AddWithValue("?tm_mgrchk", MyID)
                cmd.Parameters.AddWithValue("?tm_mgrts", Time.CurrentTime(offset))
                For i As Integer = 0 To tids.Length - 1
                    ' Each id is trimmed of spaces and then of single quotes. The values are bound
                    ' as parameters rather than spliced into the SQL text.
                    cmd.Parameters.AddWithValue("?tid" & i, tids(i).Trim.Trim("'"c))
                Next
                cmd.Parameters.AddWithValue("?tm_eid", eid)
                cmd.Prepare()
                cmd.ExecuteNonQuery()
            Else
                Dim cmd As New OleDbCommand
                Using conn As New OleDbConnection(iSeriesConnSetup)
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                cmd.Connection = conn
                ' Enumerable.Repeat gives one positional ? per id. The parameters below must be
                ' added in SQL order: manager, timestamp, every id, and then eid.
                cmd.CommandText = String.Format("UPDATE time_master SET tm_mgrchk = ?, tm_mgrts = ? WHERE tm_tid in ({0}) AND tm_eid = ?", String.Join(", ", Enumerable.Repeat("?", tids.Length)))
                cmd.Parameters.Add("?tm_mgrchk", OleDbType.Integer).Value = MyID
                ' The timestamp is sent as a yyyy-MM-dd HH:mm:ss string.
                cmd.Parameters.Add("?tm_mgrts", OleDbType.DBTimeStamp).Value = Time.CurrentTime(offset).ToString("yyyy-MM-dd HH:mm:ss")
                For i As Integer = 0 To tids.Length - 1
                    cmd.Parameters.AddWithValue("?tm_tid" & i, tids(i).Trim.Trim("'"c))
                Next
                cmd.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                cmd.Prepare()
                cmd.ExecuteNonQuery()
                End Using
            End If

        Catch ex As Exception
            Err.Trap(ex, Name, "ApproveTimeCard", False)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every employee field, the cached time-card, time-off, default-hours and subordinate
    ''' tables, and the buttons that need a selected employee. With bNew True it also clears the
    ''' grid selection, disables Delete, and sets haschanges and isnew, which puts the form in
    ''' new-employee mode.
    ''' </summary>
    Private Sub ClearData(ByVal bNew As Boolean)
        If bNew Then
            DataGridEmployees.ClearSelection()
            ButtonDelete.Enabled = False
            Data.time_card.Rows.Clear()
            Data.time_off.Rows.Clear()
            ButtonManualEntry.Enabled = False
            Data.time_default.Rows.Clear()
            Data.subordinates.Rows.Clear()
            ButtonPermission.Enabled = False
            CheckAdmin.Checked = False
            CheckEnabled.Checked = True
            TextEmailAddress.Text = Nothing
            TextEmployeeID.Text = Nothing
            TextFirstName.Text = Nothing
            TextLastName.Text = Nothing
            TextCardNumber.Text = Nothing
            TextPassword1.Text = Nothing
            DateTimeHire.Value = Date.Now
            ComboEmployeePR.SelectedIndex = 0
            CheckAutoTimeOff.Checked = False
            ' Assigning the integer 0 to Text stores the string "0".
            TextHoursAllowed.Text = 0
            haschanges = True
            isnew = True
        Else
            ' get rid of previous employees punches
            Data.time_card.Rows.Clear()
            Data.time_off.Rows.Clear()
            ButtonManualEntry.Enabled = False
            Data.time_default.Rows.Clear()
            Data.subordinates.Rows.Clear()
            ButtonPermission.Enabled = False
            CheckAdmin.Checked = False
            CheckEnabled.Checked = True
            TextEmailAddress.Text = Nothing
            TextEmployeeID.Text = Nothing
            TextFirstName.Text = Nothing
            TextLastName.Text = Nothing
            TextCardNumber.Text = Nothing
            TextPassword1.Text = Nothing
            DateTimeHire.Value = Date.Now
            ComboEmployeePR.SelectedIndex = 0
            CheckAutoTimeOff.Checked = False
            TextHoursAllowed.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Deletes employee eid through a stored procedure named DeleteEmployee, then clears the edit
    ''' flags and reloads the list. Exceptions are passed to Err.Trap.
    ''' </summary>
    Private Sub DeleteEmployee(ByVal eid As Integer)
        Try
            If Not _ibmI Then
                Dim cmd As New MySqlCommand
                If c.State <> ConnectionState.Open Then
                    c.ConnectionString = ConnString
                    c.Open()
                End If
                cmd.Connection = c
                ' On MySQL the procedure must already exist on the server. What it removes is
                ' defined there.
                cmd.CommandText = "CALL DeleteEmployee(?eid)"
                cmd.Parameters.AddWithValue("?eid", eid)
                cmd.Prepare()
                cmd.ExecuteNonQuery()
            Else
                Using conn As New OleDbConnection(iSeriesConnSetup)
                Dim cmd As New OleDbCommand
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                Dim sp As String
                Try
                    ' UASetLibl is called with SharedParms.sLibrary before the procedure is
                    ' created and again before it is called.
                    UASetLibl(conn, SharedParms.sLibrary)
                    ' This tries to create QGPL.DeleteEmployee on each delete. The empty Catch
                    ' discards any exception from this step, so the call below runs whether or not
                    ' creation succeeded. The body created here deletes only from employee_master.
                    cmd = New OleDbCommand("CREATE PROCEDURE QGPL.DeleteEmployee(IN eid INTEGER) BEGIN() DELETE FROM employee_master WHERE em_eid = eid; End")
                    cmd.Connection = conn
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try

                ' The connection is checked again before use, and it is reopened if it is not
                ' open.
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                UASetLibl(conn, SharedParms.sLibrary)

                sp = "QGPL.DeleteEmployee"
                cmd = New OleDbCommand(sp, conn)
                cmd.CommandType = CommandType.StoredProcedure
                ' With CommandType.StoredProcedure, the single parameter is matched to the
                ' procedure's IN eid by position, not by the name @EID.
                cmd.Parameters.Add("@EID", OleDbType.Integer).Direction = ParameterDirection.Input
                cmd.Parameters(0).Value = eid
                cmd.ExecuteNonQuery()
                End Using
            End If

            ' This is reached only if the delete raised no exception. The edit flags are cleared,
            ' and GetEmployees refreshes the grid so the removed employee disappears.
            haschanges = False
            isnew = False
            GetEmployees()
        Catch ex As Exception
            Err.Trap(ex, Name, "DeleteEmployee", False)
        Finally

        End Try
    End Sub

End Class
