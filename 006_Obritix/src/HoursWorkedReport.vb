Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices

''' <summary>
''' Hours worked per employee of one pay type for the period picked: every employee for a super
''' user, otherwise the logged-in manager's subordinates.
''' </summary>
Public Class HoursWorkedReport
    Private Err As New ErrorHandler
    ''' <summary>
    ''' When true, the subordinate filter is left out of the query and every employee of the chosen
    ''' pay type is listed.
    ''' </summary>
    Public superuser As Boolean
    ''' <summary>
    ''' B, S or W. AdminLoader sets it in support mode; otherwise the pay type box starts at its
    ''' first entry.
    ''' </summary>
    Public pt As String

    Private Sub HoursWorkedReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.ico_report
        ' Both pickers start at the bounds of the payroll period DataCache returns for today.
        Dim pp As New DataCache.PayrollPeriod(Parameters.ConnString, Today, Today)
        DateTimePicker1.Value = pp.StartingDate
        DateTimePicker2.Value = pp.EndingDate
        ' For a String, <> Nothing is also false for an empty string, so an empty pt falls to
        ' index 0. IndexOf maps B, S and W to 0, 1 and 2; any other letter gives -1, which leaves
        ' no pay type selected.
        If pt <> Nothing Then
            ComboPRType.SelectedIndex = "BSW".IndexOf(pt)
        Else
            ComboPRType.SelectedIndex = 0
        End If
    End Sub

    Private Sub ButtonView_Click(sender As Object, e As EventArgs) Handles ButtonView.Click
        Dim iConn As OleDbConnection
        Dim iAdapter As OleDbDataAdapter

        ' The first letter of the chosen entry is the em_empp value both queries filter on.
        pt = ComboPRType.Text.Substring(0, 1)
        Try
            ' Cleared first so that each View replaces the table instead of adding to rows from an
            ' earlier run.
            Data.totals_employee.Clear()
            If Not SharedParms._ibmI Then
                ' Only tm_type 0 entries that are not inactive (status 9) are summed, one row per
                ' employee, ordered by last name and then first name.
                Using conn As New MySqlConnection(Parameters.ConnString), da As New MySqlDataAdapter("SELECT em_eid AS te_eid, CONCAT(em_lastname, ', ', em_firstname) AS te_name, SUM(tm_hours) AS te_hours " &
                        "FROM time_master JOIN employee_master ON em_eid = tm_eid WHERE tm_type = 0 AND tm_status <> 9 AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp" &
                        If(superuser, "", " AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid)") & " GROUP BY em_eid, em_lastname, em_firstname ORDER BY em_lastname, em_firstname", conn)
                    da.SelectCommand.Parameters.AddWithValue("?sdate", DateTimePicker1.Value.Date)
                    da.SelectCommand.Parameters.AddWithValue("?edate", DateTimePicker2.Value.Date)
                    da.SelectCommand.Parameters.AddWithValue("?em_empp", pt)
                    da.SelectCommand.Parameters.AddWithValue("?es_eid", Parameters.EmployeeID)
                    da.Fill(Data.totals_employee)
                End Using
            Else
                iConn = New OleDbConnection(SharedParms.iSeriesConnSetup())
                ' trim removes leading and trailing blanks from each name before they are joined
                ' with a comma.
                iAdapter = New OleDbDataAdapter("SELECT em_eid AS te_eid, concat(concat(trim(em_lastname), ', '), trim(em_firstname)) AS te_name, SUM(tm_hours) AS te_hours " &
                        "FROM time_master JOIN employee_master ON em_eid = tm_eid WHERE tm_type = 0 AND tm_status <> 9 AND tm_date >= ? AND tm_date <= ? AND em_empp = ?" &
                        If(superuser, "", " AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?)") & " GROUP BY em_eid, em_lastname, em_firstname ORDER BY em_lastname, em_firstname", iConn)
                iAdapter.SelectCommand.Parameters.Add("?sdate", OleDbType.DBTimeStamp).Value = DateTimePicker1.Value.Date
                iAdapter.SelectCommand.Parameters.Add("?edate", OleDbType.DBTimeStamp).Value = DateTimePicker2.Value.Date
                iAdapter.SelectCommand.Parameters.Add("?em_empp", OleDbType.Char, 1).Value = pt
                ' The subordinate marker exists only for non-super users, and OleDb binds by
                ' position, so this parameter is added only then.
                If Not superuser Then iAdapter.SelectCommand.Parameters.Add("?es_eid", OleDbType.Integer).Value = Parameters.EmployeeID
                iAdapter.Fill(Data.totals_employee)
                iConn.Close()
            End If
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "ButtonView_Click", False)
        End Try
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        Dim D As New Document
        ' The heading line shows the window title, both dates and the pay type as it appears in
        ' the box.
        D.Add(String.Format("{0} {1} - {2} ({3})", Me.Text, DateTimePicker1.Value.ToShortDateString, DateTimePicker2.Value.ToShortDateString, ComboPRType.Text), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
        D.Add(String.Format("{0,-30} {1,9}", "Employee", "Hours"), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
        D.Add(Pens.Gray, 25, 400, 0)
        D.Add(5)
        ' Prints whatever is in totals_employee, which View fills; with no View yet, only the
        ' headings and the rule appear.
        For Each r As DataCache.Data.totals_employeeRow In Data.totals_employee
            ' Names are left-aligned in 30 characters and hours right-aligned in 9 with two
            ' decimals, so 37.5 prints as four spaces then 37.50. A name longer than 30 characters
            ' pushes the hours column right.
            D.Add(String.Format("{0,-30} {1,9:0.00}", r.te_name, r.te_hours), D.fCN10, Brushes.Black, 25, D.fCN10.GetHeight, D.jL, True)
        Next

        Dim Printer As New PrinterSelection
        With Printer
            .ShowDialog()
            ' Nothing prints unless the printer dialog closes with OK.
            If .DialogResult = DialogResult.OK Then D.Print(1, False, .Printer, False, Nothing, False, False)
        End With
    End Sub

End Class
