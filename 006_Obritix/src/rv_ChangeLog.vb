Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices

''' <summary>
''' The time changes (time_changes rows) of the entries dated in the period picked, requests still
''' waiting included, with the old and new values, the reason and who made each change.
''' </summary>
Public Class rv_ChangeLog
    Private Err As New ErrorHandler

    ''' <summary>
    ''' Sets the date pickers to the payroll period that contains today. It builds a PayrollPeriod
    ''' with today as both bounds and reads back its starting and ending dates, so the first View
    ''' covers the current period.
    ''' </summary>
    Private Sub rv_ChangeLog_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.ico_report
        Dim pp As New DataCache.PayrollPeriod(Parameters.ConnString, Today, Today)
        DateTimePicker1.Value = pp.StartingDate
        DateTimePicker2.Value = pp.EndingDate
    End Sub

    ''' <summary>
    ''' Refills Data.time_changes from one of two databases, chosen by SharedParms._ibmI. Both
    ''' branches take their select text from ApproveChanges and append the same date filter and
    ''' sort. That appended text begins with WHERE, so the shared select text must end just before a
    ''' filter clause.
    ''' </summary>
    Private Sub ButtonView_Click(sender As Object, e As EventArgs) Handles ButtonView.Click
        Dim iConn As OleDbConnection
        Dim iAdapter As OleDbDataAdapter

        Try
            ' Runs before either query. A new View therefore replaces the earlier rows instead of
            ' adding to them, and a failed query leaves the table empty.
            Data.time_changes.Clear()
            If Not SharedParms._ibmI Then
                Using conn As New MySqlConnection(Parameters.ConnString), da As New MySqlDataAdapter(ApproveChanges.SelectChanges & "WHERE tm_date >= ?sdate AND tm_date <= ?edate ORDER BY tm_date, e.em_lastname, e.em_firstname", conn)
                    ' Both bounds are taken with .Date, so times of day are dropped. The filter
                    ' keeps tm_date from the start date through the end date, inclusive at both
                    ' ends.
                    da.SelectCommand.Parameters.AddWithValue("?sdate", DateTimePicker1.Value.Date)
                    da.SelectCommand.Parameters.AddWithValue("?edate", DateTimePicker2.Value.Date)
                    da.Fill(Data.time_changes)
                End Using
            Else
                iConn = New OleDbConnection(SharedParms.iSeriesConnSetup())
                iAdapter = New OleDbDataAdapter(ApproveChanges.SelectChangesI & "WHERE tm_date >= ? AND tm_date <= ? ORDER BY tm_date, e.em_lastname, e.em_firstname", iConn)
                ' OleDb binds ? markers by position, not by name. The start date must be added
                ' before the end date to match the order in the WHERE text.
                iAdapter.SelectCommand.Parameters.Add("?sdate", OleDbType.DBTimeStamp).Value = DateTimePicker1.Value.Date
                iAdapter.SelectCommand.Parameters.Add("?edate", OleDbType.DBTimeStamp).Value = DateTimePicker2.Value.Date
                iAdapter.Fill(Data.time_changes)
                iConn.Close()
            End If
        Catch ex As Exception
            ' Passes the form name and handler name, so a failure in either database branch is
            ' reported against this form and this handler.
            Err.Trap(ex, Me.Name, "ButtonView_Click", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the whole document before the printer dialog opens, and prints only when the dialog
    ''' returns OK. PrintLog is Overridable, so a derived form can change the layout and keep this
    ''' print flow.
    ''' </summary>
    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        Dim D As New Document
        PrintLog(D)

        Dim Printer As New PrinterSelection
        With Printer
            .ShowDialog()
            If .DialogResult = DialogResult.OK Then D.Print(1, False, .Printer, False, Nothing, False, False)
        End With
    End Sub

    ''' <summary>
    ''' One line a change: the entry's date, the employee, old and new hours and who changed it; the
    ''' reason under it.
    ''' </summary>
    Protected Overridable Sub PrintLog(D As Document)
        ' The title dates are read from the pickers at print time. They are not taken from the
        ' range of the last View.
        D.Add(String.Format("Change Log {0} - {1}", DateTimePicker1.Value.ToShortDateString, DateTimePicker2.Value.ToShortDateString), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
        D.Add(String.Format("{0,-10} {1,-16} {2,6} {3,6} {4}", "Date", "Employee", "Old", "New", "Changed By"), D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
        D.Add(Pens.Gray, 25, 750, 0)
        D.Add(5)
        For Each r As DataCache.Data.time_changesRow In Data.time_changes
            ' Widths match the header line above (10, 16, 6, 6). Hours of 7.5 print as "  7.50". A
            ' name longer than 16 characters is not cut and pushes the later columns right.
            D.Add(String.Format("{0,-10:MM/dd/yyyy} {1,-16} {2,6:0.00} {3,6:0.00} {4}", r.tc_date, r.tc_ename, r.tc_ohours, r.tc_nhours, r.tc_cename), D.fCN10, Brushes.Black, 25, D.fCN10.GetHeight, D.jL, True)
            ' A reason prints only when it is non-empty. It goes on its own line at x 45 instead
            ' of 25, so it sits indented under its change.
            If r.tc_reason <> "" Then D.Add(r.tc_reason, D.fCN10, Brushes.Black, 45, D.fCN10.GetHeight, D.jL, True)
        Next
    End Sub

End Class
