Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices

''' <summary>
''' Hours worked, time off and their total per work code for the period picked. Time off is
''' counted under the employee's own work code (its time_master rows carry none).
''' </summary>
Public Class rv_TotalsByWorkcode
    Private Err As New ErrorHandler

    Private Sub rv_TotalsByWorkcode_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.ico_report
        Dim pp As New DataCache.PayrollPeriod(Parameters.ConnString, Today, Today)
        DateTimePicker1.Value = pp.StartingDate
        DateTimePicker2.Value = pp.EndingDate
    End Sub

    ''' <summary>
    ''' Sums time_master rows in the picked range, skipping tm_status 9. Each row is assigned a work
    ''' code: type 1 rows take the employee's em_wcid, and all others take tm_wcid. Hours and time
    ''' off are split by type, so hours plus time off equals the total. For example, an employee on
    ''' code A with 8 worked hours under B and 4 type-1 hours gives B 8/0/8 and A 0/4/4. The LEFT
    ''' JOIN keeps codes that have no workcode_master row, and COALESCE gives those an empty
    ''' description.
    ''' </summary>
    Private Sub ButtonView_Click(sender As Object, e As EventArgs) Handles ButtonView.Click
        ' Captured once. It serves as the query's start bound and also as the date stamped on
        ' every result row, because the grouped query returns no date column.
        Dim sdate As Date = DateTimePicker1.Value.Date
        Dim t As New DataTable
        Dim iConn As OleDbConnection
        Dim iAdapter As OleDbDataAdapter

        Try
            If Not SharedParms._ibmI Then
                Using conn As New MySqlConnection(Parameters.ConnString), da As New MySqlDataAdapter("SELECT tw_wcid, COALESCE(wm_desc, '') AS tw_desc, tw_hours, tw_timeOff, tw_totalHours FROM " &
                        "(SELECT CASE WHEN tm_type = 1 THEN em_wcid ELSE tm_wcid END AS tw_wcid, SUM(CASE WHEN tm_type = 1 THEN 0 ELSE tm_hours END) AS tw_hours, SUM(CASE WHEN tm_type = 1 THEN tm_hours ELSE 0 END) AS tw_timeOff, SUM(tm_hours) AS tw_totalHours " &
                        "FROM time_master JOIN employee_master ON em_eid = tm_eid WHERE tm_date >= ?sdate AND tm_date <= ?edate AND tm_status <> 9 GROUP BY CASE WHEN tm_type = 1 THEN em_wcid ELSE tm_wcid END) t " &
                        "LEFT JOIN workcode_master ON wm_wcid = tw_wcid ORDER BY tw_wcid", conn)
                    da.SelectCommand.Parameters.AddWithValue("?sdate", sdate)
                    da.SelectCommand.Parameters.AddWithValue("?edate", DateTimePicker2.Value.Date)
                    da.Fill(t)
                End Using
            Else
                iConn = New OleDbConnection(SharedParms.iSeriesConnSetup())
                iAdapter = New OleDbDataAdapter("SELECT tw_wcid, COALESCE(wm_desc, '') AS tw_desc, tw_hours, tw_timeOff, tw_totalHours FROM " &
                        "(SELECT CASE WHEN tm_type = 1 THEN em_wcid ELSE tm_wcid END AS tw_wcid, SUM(CASE WHEN tm_type = 1 THEN 0 ELSE tm_hours END) AS tw_hours, SUM(CASE WHEN tm_type = 1 THEN tm_hours ELSE 0 END) AS tw_timeOff, SUM(tm_hours) AS tw_totalHours " &
                        "FROM time_master JOIN employee_master ON em_eid = tm_eid WHERE tm_date >= ? AND tm_date <= ? AND tm_status <> 9 GROUP BY CASE WHEN tm_type = 1 THEN em_wcid ELSE tm_wcid END) t " &
                        "LEFT JOIN workcode_master ON wm_wcid = tw_wcid ORDER BY tw_wcid", iConn)
                ' As in the other branch, the ? markers are positional, so the start date must be
                ' added before the end date.
                iAdapter.SelectCommand.Parameters.Add("?sdate", OleDbType.DBTimeStamp).Value = sdate.Date
                iAdapter.SelectCommand.Parameters.Add("?edate", OleDbType.DBTimeStamp).Value = DateTimePicker2.Value.Date
                iAdapter.Fill(t)
                ' The results land in the local table t, not in the cached table. The cached table
                ' is cleared only after a query succeeds, so a failed View leaves the previous
                ' totals in place.
                iConn.Close()
            End If

            ' One row per work code for the whole period, dated by its first day.
            Data.totals_workcode.Clear()
            For Each r As DataRow In t.Rows
                ' Trim strips surrounding spaces from the code and description before they reach
                ' the print columns. The arguments follow the row method's order: code, date,
                ' hours, description, time off, total.
                Data.totals_workcode.Addtotals_workcodeRow(Trim(r("tw_wcid")), sdate, r("tw_hours"), Trim(r("tw_desc")), r("tw_timeOff"), r("tw_totalHours"))
            Next
        Catch ex As Exception
            ' Catches failures from either query and from the copy loop, with the form and handler
            ' names.
            Err.Trap(ex, Me.Name, "ButtonView_Click", False)
        End Try
    End Sub

    ''' <summary>
    ''' Prints whatever Data.totals_workcode holds from the last View. The title uses the pickers'
    ''' current dates.
    ''' </summary>
    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        Dim D As New Document
        D.Add(String.Format("Totals by Workcode {0} - {1}", DateTimePicker1.Value.ToShortDateString, DateTimePicker2.Value.ToShortDateString), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
        D.Add(String.Format("{0,-10} {1,-25} {2,8} {3,8} {4,8}", "Workcode", "Description", "Hours", "Time Off", "Total"), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
        D.Add(Pens.Gray, 25, 750, 0)
        D.Add(5)
        For Each r As DataCache.Data.totals_workcodeRow In Data.totals_workcode
            ' Widths match the header (10, 25, 8, 8, 8), and hours print with two decimals. A
            ' description longer than 25 characters is not cut and shifts the number columns
            ' right.
            D.Add(String.Format("{0,-10} {1,-25} {2,8:0.00} {3,8:0.00} {4,8:0.00}", r.tw_wcid, r.tw_desc, r.tw_hours, r.tw_timeOff, r.tw_totalHours), D.fCN10, Brushes.Black, 25, D.fCN10.GetHeight, D.jL, True)
        Next

        Dim Printer As New PrinterSelection
        With Printer
            .ShowDialog()
            ' Nothing is sent to the printer unless the selection dialog returns OK.
            If .DialogResult = DialogResult.OK Then D.Print(1, False, .Printer, False, Nothing, False, False)
        End With
    End Sub

End Class
