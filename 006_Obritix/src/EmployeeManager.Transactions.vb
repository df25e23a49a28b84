Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices.SharedParms

Partial Public Class EmployeeManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the form busy (wait cursor, red light) or ready again (green light, and the usual
    ''' title unless an employee is being added). The background workers call it as well, so it
    ''' runs on the form's own thread (and not at all once the window is gone).
    ''' </summary>
    Private Sub setBusy(ByVal busy As Boolean)
        ' When a background worker calls, InvokeRequired is true and the call is re-posted to the
        ' form's thread with the same argument. Invoke needs a window handle, so without the
        ' IsHandleCreated check a call arriving after the window is destroyed would throw here.
        If InvokeRequired Then
            If IsHandleCreated Then Invoke(New Action(Of Boolean)(AddressOf setBusy), busy)
            Return
        End If
        If busy Then
            Cursor = Cursors.WaitCursor
            PictureBusy.Image = My.Resources.nav_plain_red1
        Else
            Cursor = Cursors.Default
            PictureBusy.Image = My.Resources.nav_plain_green1
            If Not _addEmployee Then Text = "Employee Manager"
        End If
    End Sub

    ''' <summary>
    ''' Marks in yellow, in the employee list, everyone whose time in the period shown has active
    ''' entries that no manager has approved yet (tm_mgrchk 0 or blank); the others lose the mark.
    ''' </summary>
    Private Sub TimeCardsNeedingApproval()
        ' Holds the IDs of employees with at least one unapproved entry. List.Contains scans it
        ' once for each grid row, so the colouring pass costs rows times pending IDs.
        Dim pending As New List(Of Long)
        Try
            ' In MySQL mode the form's shared connection c is reused and left open afterwards. In
            ' IBM i mode a separate connection is opened and closed within the branch.
            If Not _ibmI Then
                Dim cmd As New MySqlCommand
                cmd.Connection = c
                If c.State <> ConnectionState.Open Then
                    c.Open()
                End If
                ' Both date bounds are inclusive. Status 9 rows are left out, the same value
                ' TransactionInactivate writes, so inactive entries never make an employee yellow.
                cmd.CommandText = "SELECT DISTINCT tm_eid FROM time_master WHERE tm_date >= ?sdate AND tm_date <= ?edate " &
                                  "AND tm_status <> 9 AND (tm_mgrchk IS NULL OR tm_mgrchk = '0' OR tm_mgrchk = '')"
                ' .Date drops the pickers' time of day, so both bounds are midnight of the chosen
                ' days.
                cmd.Parameters.AddWithValue("?sdate", PayrollSDate.Date)
                cmd.Parameters.AddWithValue("?edate", PayrollEDate.Date)
                Dim dr As MySqlDataReader = cmd.ExecuteReader
                While dr.Read
                    pending.Add(dr("tm_eid"))
                End While
                dr.Close()
            Else
                Dim cmd As New OleDbCommand
                Dim conn As New OleDbConnection(iSeriesConnSetup)
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                cmd.Connection = conn
                ' OleDb ignores the names given to the parameters and binds the ? markers by
                ' position, so the start date must be added before the end date.
                cmd.CommandText = "SELECT DISTINCT tm_eid FROM time_master WHERE tm_date >= ? AND tm_date <= ? " &
                                  "AND tm_status <> 9 AND (tm_mgrchk IS NULL OR tm_mgrchk = '0' OR tm_mgrchk = '')"
                cmd.Parameters.Add("?sdate", OleDbType.DBDate).Value = PayrollSDate.Date
                cmd.Parameters.Add("?edate", OleDbType.DBDate).Value = PayrollEDate.Date
                Dim dr As OleDbDataReader = cmd.ExecuteReader
                While dr.Read
                    pending.Add(dr("tm_eid"))
                End While
                dr.Close()
                conn.Close()
            End If

            ' Rows are matched on the employee_id cell. CLng on an empty cell throws, and the
            ' Catch then leaves that row and all later rows with their old colour.
            For Each row As DataGridViewRow In DataGridEmployees.Rows
                If pending.Contains(CLng(row.Cells("employee_id").Value)) Then
                    row.DefaultCellStyle.BackColor = Color.Yellow
                Else
                    ' Color.Empty removes the row's own back colour so the grid's default style
                    ' shows again, which clears a mark left by an earlier call.
                    row.DefaultCellStyle.BackColor = Color.Empty
                End If
            Next
        Catch ex As Exception
            ' Any failure, in either query or in the colouring loop, goes to the shared error
            ' handler and the method simply returns.
            Err.Trap(ex, Name, "TimeCardsNeedingApproval", False)
        End Try
    End Sub

    ''' <summary>
    ''' Makes time entry tid of employee eid active again (tm_status 1), so that it counts.
    ''' </summary>
    Private Sub TransactionActivate(ByVal tid As Integer, ByVal eid As Integer)
        Try
            If Not _ibmI Then
                Dim cmd As New MySqlCommand
                cmd.Connection = c
                If c.State <> ConnectionState.Open Then
                    c.Open()
                End If
                ' Matching on both tid and eid means a tid belonging to another employee updates
                ' no row, and no error is raised when zero rows change.
                cmd.CommandText = "UPDATE time_master SET tm_status = ?tm_status WHERE tm_tid = ?tm_tid AND tm_eid = ?tm_eid"
                ' 1 is the active status; TransactionInactivate writes 9 through the same
                ' statement.
                cmd.Parameters.AddWithValue("?tm_status", 1)
                cmd.Parameters.AddWithValue("?tm_tid", tid)
                cmd.Parameters.AddWithValue("?tm_eid", eid)
                cmd.Prepare()
                cmd.ExecuteNonQuery()
            Else
                Dim cmd As New OleDbCommand
                Dim conn As New OleDbConnection(iSeriesConnSetup)
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                cmd.Connection = conn
                ' Markers bind by position: status, then tid, then eid, matching the order of the
                ' Add calls below.
                cmd.CommandText = "UPDATE time_master SET tm_status = ? WHERE tm_tid = ? AND tm_eid = ?"
                cmd.Parameters.Add("?tm_status", OleDbType.Integer).Value = 1
                cmd.Parameters.Add("?tm_tid", OleDbType.Integer).Value = tid
                cmd.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                cmd.Prepare()
                cmd.ExecuteNonQuery()
                conn.Close()
            End If
        Catch ex As Exception
            Err.Trap(ex, Name, "TransactionActivate", False)
        End Try
    End Sub

    ''' <summary>
    ''' Marks time entry tid of employee eid inactive (tm_status 9): it stays on the card, shown in
    ''' salmon, but no longer counts.
    ''' </summary>
    Private Sub TransactionInactivate(ByVal tid As Integer, ByVal eid As Integer)
        Try
            If Not _ibmI Then
                Dim cmd As New MySqlCommand
                cmd.Connection = c
                If c.State <> ConnectionState.Open Then
                    c.Open()
                End If
                ' Same statement as TransactionActivate; only the status value differs.
                cmd.CommandText = "UPDATE time_master SET tm_status = ?tm_status WHERE tm_tid = ?tm_tid AND tm_eid = ?tm_eid"
                ' 9 is the value TimeCardsNeedingApproval and HoursWorkedReport exclude, so the
                ' entry drops out of both without being deleted.
                cmd.Parameters.AddWithValue("?tm_status", 9)
                cmd.Parameters.AddWithValue("?tm_tid", tid)
                cmd.Parameters.AddWithValue("?tm_eid", eid)
                cmd.Prepare()
                cmd.ExecuteNonQuery()
            Else
                Dim cmd As New OleDbCommand
                Dim conn As New OleDbConnection(iSeriesConnSetup)
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                cmd.Connection = conn
                ' Positional binding again: status, tid, eid.
                cmd.CommandText = "UPDATE time_master SET tm_status = ? WHERE tm_tid = ? AND tm_eid = ?"
                cmd.Parameters.Add("?tm_status", OleDbType.Integer).Value = 9
                cmd.Parameters.Add("?tm_tid", OleDbType.Integer).Value = tid
                cmd.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                cmd.Prepare()
                cmd.ExecuteNonQuery()
                conn.Close()
            End If
        Catch ex As Exception
            Err.Trap(ex, Name, "TransactionInactivate", False)
        End Try
    End Sub

End Class
