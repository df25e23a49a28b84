Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices

''' <summary>
''' The time-change requests waiting for a manager (time_changes with tc_request = 1): those of the
''' manager's subordinates, or every one for a super user. While a request waits, its time_master
''' entry already holds the new values and the time_changes row the old ones.
''' </summary>
Public Class ApproveChanges
    Private Err As New ErrorHandler

    ''' <summary>
    ''' A time_changes row as Data.time_changes holds it: the new values are the entry's own, tc_date
    ''' is the entry's date, tc_ename the employee's name and tc_cename the name of who made the
    ''' change (tc_ceid). rv_ChangeLog reads the same columns.
    ''' </summary>
    Friend Const SelectChanges As String = "SELECT tc_tid, tm_eid AS tc_eid, tm_date AS tc_date, COALESCE(tc_reason, '') AS tc_reason, tc_oin, tm_in AS tc_nin, tc_oout, tm_out AS tc_nout, " &
        "tc_owcdesc, COALESCE(wm_desc, '') AS tc_nwcdesc, tc_otoid, COALESCE(tt_desc, '') AS tc_ntoid, COALESCE(CONCAT(c.em_firstname, ' ', c.em_lastname), '') AS tc_cename, " &
        "tc_ohours, tm_hours AS tc_nhours, CONCAT(e.em_firstname, ' ', e.em_lastname) AS tc_ename, tc_ceid " &
        "FROM time_changes JOIN time_master ON tm_tid = tc_tid JOIN employee_master e ON e.em_eid = tm_eid LEFT JOIN employee_master c ON c.em_eid = tc_ceid " &
        "LEFT JOIN workcode_master ON wm_wcid = tm_wcid LEFT JOIN timeoff_types ON tt_toid = tm_toid "

    Friend Const SelectChangesI As String = "SELECT tc_tid, tm_eid AS tc_eid, tm_date AS tc_date, COALESCE(tc_reason, '') AS tc_reason, tc_oin, tm_in AS tc_nin, tc_oout, tm_out AS tc_nout, " &
        "tc_owcdesc, COALESCE(wm_desc, '') AS tc_nwcdesc, tc_otoid, COALESCE(tt_desc, '') AS tc_ntoid, COALESCE(concat(concat(trim(c.em_firstname), ' '), trim(c.em_lastname)), '') AS tc_cename, " &
        "tc_ohours, tm_hours AS tc_nhours, concat(concat(trim(e.em_firstname), ' '), trim(e.em_lastname)) AS tc_ename, tc_ceid " &
        "FROM time_changes JOIN time_master ON tm_tid = tc_tid JOIN employee_master e ON e.em_eid = tm_eid LEFT JOIN employee_master c ON c.em_eid = tc_ceid " &
        "LEFT JOIN workcode_master ON wm_wcid = tm_wcid LEFT JOIN timeoff_types ON tt_toid = tm_toid "

    Private Sub ApproveChanges_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.ico_edit
        GetChanges()
    End Sub

    Private Sub GetChanges()
        Dim iConn As OleDbConnection
        Dim iAdapter As OleDbDataAdapter

        Try
            Data.time_changes.Clear()
            If Not SharedParms._ibmI Then
                Using conn As New MySqlConnection(Parameters.ConnString), da As New MySqlDataAdapter(SelectChanges & "WHERE tc_request = 1" &
                        If(Parameters.SuperUser, "", " AND tm_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid)") & " ORDER BY tm_date, e.em_lastname, e.em_firstname", conn)
                    da.SelectCommand.Parameters.AddWithValue("?es_eid", Parameters.EmployeeID)
                    da.Fill(Data.time_changes)
                End Using
            Else
                iConn = New OleDbConnection(SharedParms.iSeriesConnSetup())
                iAdapter = New OleDbDataAdapter(SelectChangesI & "WHERE tc_request = 1" &
                        If(Parameters.SuperUser, "", " AND tm_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?)") & " ORDER BY tm_date, e.em_lastname, e.em_firstname", iConn)
                If Not Parameters.SuperUser Then iAdapter.SelectCommand.Parameters.Add("?es_eid", OleDbType.Integer).Value = Parameters.EmployeeID
                iAdapter.Fill(Data.time_changes)
                iConn.Close()
            End If
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "GetChanges", False)
        End Try
    End Sub

    Private Function SelectedChanges() As List(Of DataCache.Data.time_changesRow)
        Return DataGridView1.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CType(CType(r.DataBoundItem, DataRowView).Row, DataCache.Data.time_changesRow)).ToList()
    End Function

    ''' <summary>
    ''' The change stays in the entry; the time_changes row is kept as the change log.
    ''' </summary>
    Private Sub ButtonApprove_Click(sender As Object, e As EventArgs) Handles ButtonApprove.Click
        Try
            For Each r As DataCache.Data.time_changesRow In SelectedChanges()
                RunSql("UPDATE time_changes SET tc_request = 0 WHERE tc_tid = ?p0", r.tc_tid)
            Next
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "ButtonApprove_Click", False)
        End Try
        GetChanges()
    End Sub

    ''' <summary>
    ''' The entry goes back to its old values and the request is removed. A request with no old
    ''' values added its entry (AddTimeOff books the time off, then asks), so that entry is deleted.
    ''' </summary>
    Private Sub ButtonDeny_Click(sender As Object, e As EventArgs) Handles ButtonDeny.Click
        Try
            For Each r As DataCache.Data.time_changesRow In SelectedChanges()
                If r.Istc_oinNull And r.tc_ohours = 0 Then
                    RunSql("UPDATE time_master SET tm_status = 9 WHERE tm_tid = ?p0", r.tc_tid)
                Else
                    RunSql("UPDATE time_master SET tm_in = ?p0, tm_out = ?p1, tm_hours = ?p2 WHERE tm_tid = ?p3",
                           If(r.Istc_oinNull, DBNull.Value, r.tc_oin), If(r.Istc_ooutNull, DBNull.Value, r.tc_oout), r.tc_ohours, r.tc_tid)
                End If
                RunSql("DELETE FROM time_changes WHERE tc_tid = ?p0", r.tc_tid)
            Next
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "ButtonDeny_Click", False)
        End Try
        GetChanges()
    End Sub

    ''' <summary>
    ''' Runs one statement whose values are ?p0, ?p1 ... in order (plain ? markers on IBM i).
    ''' </summary>
    Private Sub RunSql(sql As String, ParamArray values() As Object)
        If Not SharedParms._ibmI Then
            Using conn As New MySqlConnection(Parameters.ConnString), cmd As New MySqlCommand(sql, conn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("?p" & i, values(i))
                Next
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Else
            Using iConn As New OleDbConnection(SharedParms.iSeriesConnSetup()), iCmd As New OleDbCommand(System.Text.RegularExpressions.Regex.Replace(sql, "\?p\d+", "?"), iConn)
                For i As Integer = 0 To values.Length - 1
                    iCmd.Parameters.AddWithValue("?p" & i, values(i))
                Next
                iConn.Open()
                iCmd.ExecuteNonQuery()
            End Using
        End If
    End Sub

End Class
