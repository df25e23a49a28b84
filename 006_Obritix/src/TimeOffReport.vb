Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices

''' <summary>
''' The employees of one pay type who took time off in the period picked (every one for a super
''' user, otherwise empid's subordinates), and, for the employee picked in the list, that time off.
''' </summary>
Public Class TimeOffReport
    ''' <summary>
    ''' Within this class, Err refers to this handler and not to the Visual Basic Err object.
    ''' </summary>
    Private Err As New ErrorHandler
    ''' <summary>
    ''' Set by the caller before View. It is passed to GetEmployeesWithTimeoff together with
    ''' superuser.
    ''' </summary>
    Public empid As Integer
    Public superuser As Boolean

    Private Sub TimeOffReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.ico_report
        ' The payroll period containing today supplies the default date range.
        Dim pp As New DataCache.PayrollPeriod(Parameters.ConnString, Today, Today)
        DateTimePicker1.Value = pp.StartingDate
        DateTimePicker2.Value = pp.EndingDate
        ' Picks the first pay type. Its first character is what View passes on.
        ComboPRType.SelectedIndex = 0
    End Sub

    Private Sub ButtonView_Click(sender As Object, e As EventArgs) Handles ButtonView.Click
        ' .Date drops the time of day, so both ends of the range compare as whole days.
        Dim sdate As Date = DateTimePicker1.Value.Date
        Dim edate As Date = DateTimePicker2.Value.Date
        Dim el As New DataCache.EmployeeLoader(Parameters.ConnString)
        Dim iConn As OleDbConnection
        Dim iAdapter As OleDbDataAdapter

        ' time_off is emptied before each View, so the rows of an earlier range do not remain.
        Data.time_off.Clear()
        ' The loader fills the shared employee_master table, which backs the list, the query loop
        ' and the printout.
        el.EmployeeMaster = Data.employee_master
        ' Only the first character of the chosen pay type's text is passed to the loader.
        el.GetEmployeesWithTimeoff(empid, sdate, edate, superuser, ComboPRType.Text.Substring(0, 1))
        Try
            ' One query is run per employee, and each result is appended to time_off.
            For Each em As DataCache.Data.employee_masterRow In Data.employee_master
                If Not SharedParms._ibmI Then
                    ' Time off is tm_type 1 with a status other than 9, and both dates are
                    ' inclusive. The LEFT JOIN keeps a row whose tm_toid has no timeoff_types
                    ' entry, and COALESCE gives it an empty description.
                    Using conn As New MySqlConnection(Parameters.ConnString), da As New MySqlDataAdapter("SELECT tm_tid AS to_tid, tm_status AS to_status, tm_eid AS to_eid, tm_toid AS to_toid, COALESCE(tt_desc, '') AS to_desc, tm_date AS to_date, tm_hours AS to_hours, tm_note AS to_note " &
                            "FROM time_master LEFT JOIN timeoff_types ON tt_toid = tm_toid WHERE tm_eid = ?tm_eid AND tm_type = 1 AND tm_status <> 9 AND tm_date >= ?sdate AND tm_date <= ?edate ORDER BY tm_date", conn)
                        da.SelectCommand.Parameters.AddWithValue("?tm_eid", em.em_eid)
                        da.SelectCommand.Parameters.AddWithValue("?sdate", sdate)
                        da.SelectCommand.Parameters.AddWithValue("?edate", edate)
                        da.Fill(Data.time_off)
                    End Using
                Else
                    ' On this path a new connection is made for each employee and closed after its
                    ' Fill.
                    iConn = New OleDbConnection(SharedParms.iSeriesConnSetup())
                    iAdapter = New OleDbDataAdapter("SELECT tm_tid AS to_tid, tm_status AS to_status, tm_eid AS to_eid, tm_toid AS to_toid, COALESCE(tt_desc, '') AS to_desc, tm_date AS to_date, tm_hours AS to_hours, tm_note AS to_note " &
                            "FROM time_master LEFT JOIN timeoff_types ON tt_toid = tm_toid WHERE tm_eid = ? AND tm_type = 1 AND tm_status <> 9 AND tm_date >= ? AND tm_date <= ? ORDER BY tm_date", iConn)
                    iAdapter.SelectCommand.Parameters.Add("?tm_eid", OleDbType.Integer).Value = em.em_eid
                    iAdapter.SelectCommand.Parameters.Add("?sdate", OleDbType.DBTimeStamp).Value = sdate.Date
                    iAdapter.SelectCommand.Parameters.Add("?edate", OleDbType.DBTimeStamp).Value = edate.Date
                    iAdapter.Fill(Data.time_off)
                    iConn.Close()
                End If
            Next
        Catch ex As Exception
            ' A failure ends the loop, so the employees after the failing one get no rows.
            Err.Trap(ex, Me.Name, "ButtonView_Click", False)
        End Try
        ' Called directly so the grid's filter follows the list's current employee after the
        ' reload, whether or not the binding raised CurrentChanged.
        EmployeesBinding_CurrentChanged(EmployeesBinding, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The time off grid shows the time off of the employee picked in the list (the first one after
    ''' View).
    ''' </summary>
    Private Sub EmployeesBinding_CurrentChanged(sender As Object, e As EventArgs) Handles EmployeesBinding.CurrentChanged
        If EmployeesBinding.Current Is Nothing Then
            ' The grid shows no rows unless some time-off row has an employee id of 0.
            TimeOffBinding.Filter = "to_eid = 0"
        Else
            ' For example, employee 42 gives the filter "to_eid = 42".
            TimeOffBinding.Filter = "to_eid = " & EmployeesBinding.Current("em_eid")
        End If
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        ' The printout has one bold heading per employee, that employee's time off indented
        ' beneath it, and a total line after it.
        Dim D As New Document
        D.Add(String.Format("Time Off {0} - {1} ({2})", DateTimePicker1.Value.ToShortDateString, DateTimePicker2.Value.ToShortDateString, ComboPRType.Text), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
        D.Add(Pens.Gray, 25, 500, 0)
        D.Add(5)
        For Each em As DataCache.Data.employee_masterRow In Data.employee_master
            D.Add(String.Format("({0}) {1}", em.em_export, em.em_name), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
            ' The rows are taken from the whole time_off table, not the grid's filtered view,
            ' sorted by date.
            For Each r As DataCache.Data.time_offRow In Data.time_off.Select("to_eid = " & em.em_eid, "to_date")
                D.Add(String.Format("{0:MM/dd/yyyy} {1,-25} {2,9:0.00}", r.to_date, r.to_desc, r.to_hours), D.fCN10, Brushes.Black, 45, D.fCN10.GetHeight, D.jL, True)
            Next
            ' The total sums the same employee's hours. For example, rows of 8.00 and 4.00 print
            ' 12.00.
            D.Add(String.Format("{0,-36} {1,9:0.00}", "Total", Data.time_off.Compute("SUM(to_hours)", "to_eid = " & em.em_eid)), D.fCN10, Brushes.Black, 45, D.fCN10.GetHeight, D.jL, True)
            D.Add(10)
        Next

        ' The document prints only when the printer dialog returns OK.
        Dim Printer As New PrinterSelection
        With Printer
            .ShowDialog()
            If .DialogResult = DialogResult.OK Then D.Print(1, False, .Printer, False, Nothing, False, False)
        End With
    End Sub

End Class
