Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices

''' <summary>
''' Hours worked and time off per employee for the period picked: every employee for a super user,
''' otherwise the logged-in manager's subordinates.
''' </summary>
Public Class CombinedHoursReport
    Private Err As New ErrorHandler
    ''' <summary>
    ''' When True the query leaves out the subordinate filter and lists every employee; it must be
    ''' set before ButtonView_Click runs.
    ''' </summary>
    Public superuser As Boolean
    ''' <summary>
    ''' Holds the last successful result. ButtonPrint_Click prints from it, so before any View it
    ''' prints only the headings.
    ''' </summary>
    Friend Hours As New DataTable

    Private Sub CombinedHoursReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.ico_report
        ' The pickers start at the pay period containing today.
        Dim pp As New DataCache.PayrollPeriod(Parameters.ConnString, Today, Today)
        DateTimePicker1.Value = pp.StartingDate
        DateTimePicker2.Value = pp.EndingDate
    End Sub

    Private Sub ButtonView_Click(sender As Object, e As EventArgs) Handles ButtonView.Click
        Dim t As New DataTable
        Dim iConn As OleDbConnection
        Dim iAdapter As OleDbDataAdapter

        Try
            If Not SharedParms._ibmI Then
                ' Each employee's rows in the range are summed three ways: type 1 rows count as
                ' time off, every other type as worked, and total is both. For example, 8 worked
                ' hours and 4 hours of type 1 give 8, 4 and 12. Status 9 rows are left out and
                ' both dates are inclusive.
                Using conn As New MySqlConnection(Parameters.ConnString), da As New MySqlDataAdapter("SELECT em_export, CONCAT(em_lastname, ', ', em_firstname) AS em_name, SUM(CASE WHEN tm_type = 1 THEN 0 ELSE tm_hours END) AS worked, " &
                        "SUM(CASE WHEN tm_type = 1 THEN tm_hours ELSE 0 END) AS timeoff, SUM(tm_hours) AS total FROM time_master JOIN employee_master ON em_eid = tm_eid WHERE tm_status <> 9 AND tm_date >= ?sdate AND tm_date <= ?edate" &
                        If(superuser, "", " AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid)") & " GROUP BY em_eid, em_export, em_lastname, em_firstname ORDER BY em_lastname, em_firstname", conn)
                    da.SelectCommand.Parameters.AddWithValue("?sdate", DateTimePicker1.Value.Date)
                    da.SelectCommand.Parameters.AddWithValue("?edate", DateTimePicker2.Value.Date)
                    da.SelectCommand.Parameters.AddWithValue("?es_eid", Parameters.EmployeeID)
                    da.Fill(t)
                End Using
            Else
                iConn = New OleDbConnection(SharedParms.iSeriesConnSetup())
                ' The IBM i form of the same query: plain ? markers are bound by position, and
                ' trim strips padding from the names before they are joined.
                iAdapter = New OleDbDataAdapter("SELECT em_export, concat(concat(trim(em_lastname), ', '), trim(em_firstname)) AS em_name, SUM(CASE WHEN tm_type = 1 THEN 0 ELSE tm_hours END) AS worked, " &
                        "SUM(CASE WHEN tm_type = 1 THEN tm_hours ELSE 0 END) AS timeoff, SUM(tm_hours) AS total FROM time_master JOIN employee_master ON em_eid = tm_eid WHERE tm_status <> 9 AND tm_date >= ? AND tm_date <= ?" &
                        If(superuser, "", " AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?)") & " GROUP BY em_eid, em_export, em_lastname, em_firstname ORDER BY em_lastname, em_firstname", iConn)
                ' Parameters must be added in the order of the ? markers: start date, end date,
                ' then the manager id only when the subordinate filter is in the SQL.
                iAdapter.SelectCommand.Parameters.Add("?sdate", OleDbType.DBTimeStamp).Value = DateTimePicker1.Value.Date
                iAdapter.SelectCommand.Parameters.Add("?edate", OleDbType.DBTimeStamp).Value = DateTimePicker2.Value.Date
                If Not superuser Then iAdapter.SelectCommand.Parameters.Add("?es_eid", OleDbType.Integer).Value = Parameters.EmployeeID
                iAdapter.Fill(t)
                iConn.Close()
            End If
            ' Hours is replaced only when the query succeeds, so after an error the grid and the
            ' printout keep the previous result.
            Hours = t
            DataGridView1.DataSource = Hours
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "ButtonView_Click", False)
        End Try
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        Dim D As New Document
        D.Add(String.Format("Combined Report {0} - {1}", DateTimePicker1.Value.ToShortDateString, DateTimePicker2.Value.ToShortDateString), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
        D.Add(String.Format("{0,-8} {1,-25} {2,8} {3,8} {4,8}", "Number", "Employee", "Worked", "Time Off", "Total"), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
        D.Add(Pens.Gray, 25, 700, 0)
        D.Add(5)
        For Each r As DataRow In Hours.Rows
            ' Uses the same widths as the heading so the columns line up; the three hour columns
            ' are right-aligned with two decimals.
            D.Add(String.Format("{0,-8} {1,-25} {2,8:0.00} {3,8:0.00} {4,8:0.00}", r("em_export"), r("em_name"), r("worked"), r("timeoff"), r("total")), D.fCN10, Brushes.Black, 25, D.fCN10.GetHeight, D.jL, True)
        Next

        Dim Printer As New PrinterSelection
        With Printer
            .ShowDialog()
            ' Nothing prints unless the dialog returns OK; the document is built before the
            ' dialog, so cancelling just discards it.
            If .DialogResult = DialogResult.OK Then D.Print(1, False, .Printer, False, Nothing, False, False)
        End With
    End Sub

End Class
