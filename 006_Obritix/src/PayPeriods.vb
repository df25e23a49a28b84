Option Explicit On

''' <summary>
''' Lists the payroll_periods rows in a grid: Add proposes the next period, the dates are edited in
''' the grid, Delete removes the selected row, and Save writes every change. Lock/Unlock turns the
''' selected stored period's lock over through DataCache.PayrollPeriod. The _ibmI setting chooses
''' the OleDb connection over MySQL for every read and write.
''' </summary>
Public Class PayPeriods
    ''' <summary>
    ''' Within this class, Err refers to this handler and not to the Visual Basic Err object.
    ''' </summary>
    Private Err As SharedServices.ErrorHandler = New SharedServices.ErrorHandler

    Private Sub PayPeriods_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Payroll Periods"
        Me.Icon = My.Resources.ico_edit

        GetPayPeriods()

    End Sub

    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        Try
            ' A new period starts the day after the last one ends (today when there is none) and
            ' runs 14 days, like the window PayrollPeriod falls back to.
            Dim lastEnd As Object = Data.payroll_periods.Compute("MAX(pp_edate)", "")
            Dim sdate As Date = If(IsDBNull(lastEnd), Today, CDate(lastEnd).AddDays(1))

            Data.payroll_periods.Addpayroll_periodsRow(sdate, sdate.AddDays(13), 0)

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "Add", False)

        End Try

    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        ' The row is only marked deleted; Save removes it from the table.
        If DataGridPayPeriods.CurrentRow IsNot Nothing Then
            CType(DataGridPayPeriods.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
        End If

    End Sub

    ''' <summary>
    ''' Locks the selected period when it is open and opens it when it is locked. This acts on the
    ''' stored period at once and reloads the grid.
    ''' </summary>
    Private Sub ButtonLock_Click(sender As Object, e As EventArgs) Handles ButtonLock.Click
        If DataGridPayPeriods.CurrentRow Is Nothing Then Exit Sub

        Try
            Dim r As DataRow = CType(DataGridPayPeriods.CurrentRow.DataBoundItem, DataRowView).Row
            Dim period As New DataCache.PayrollPeriod(Parameters.ConnString, r("pp_sdate"), r("pp_edate"), SharedServices.SharedParms._ibmI, False)
            period.LockPR(Parameters.ConnString, r("pp_sdate"), r("pp_edate"), Not period.PRLockout, Parameters.EmployeeID, "PayPeriods")

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "Lock", False)

        Finally
            GetPayPeriods()

        End Try

    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        DataGridPayPeriods.EndEdit()
        ' Ends the grid's pending row edit too, so that the row shows as changed.
        Me.BindingContext(Data, "payroll_periods").EndCurrentEdit()
        SavePayPeriods()

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the stored periods, sorted by start date.
    ''' </summary>
    Private Sub GetPayPeriods()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()

        Dim c As OleDb.OleDbCommand
        Dim ir As OleDb.OleDbDataReader
        Dim cc As OleDb.OleDbConnection

        Try
            Data.payroll_periods.Clear()
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter("SELECT pp_sdate, pp_edate, pp_lockout FROM payroll_periods ORDER BY pp_sdate", cn)
                da.Fill(Data.payroll_periods)

            Else
                c = New OleDb.OleDbCommand()
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                cc.Open()
                c.Connection = cc

                c.CommandText = "SELECT pp_sdate, pp_edate, pp_lockout FROM payroll_periods ORDER BY pp_sdate"
                ir = c.ExecuteReader

                ' Only the first 10 characters of the provider's text are converted to a date, which
                ' drops any time part.
                Do While ir.Read
                    Data.payroll_periods.Addpayroll_periodsRow(ir("pp_sdate").ToString.Substring(0, 10), ir("pp_edate").ToString.Substring(0, 10), ir("pp_lockout"))
                Loop
                Data.payroll_periods.AcceptChanges()

                ir.Close()
                cc.Close()

            End If

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "GetPayPeriods", False)

        Finally
            cn.Dispose()
            cc?.Dispose()
            c?.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Deletes, inserts and updates the periods changed since the last load, each by its original
    ''' dates, then reloads. The lock is left to Lock/Unlock.
    ''' </summary>
    Private Sub SavePayPeriods()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand

        Dim c As OleDb.OleDbCommand
        Dim cc As OleDb.OleDbConnection

        Try
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                cn.Open()

                ' Each statement runs on its own, so a failing one leaves the rows already written.
                For Each r As DataRow In Data.payroll_periods.Rows
                    cmd = New MySql.Data.MySqlClient.MySqlCommand()
                    cmd.Connection = cn
                    Select Case r.RowState
                        Case DataRowState.Deleted
                            cmd.CommandText = "DELETE FROM payroll_periods WHERE pp_sdate = ?old_sdate AND pp_edate = ?old_edate"
                        Case DataRowState.Added
                            cmd.CommandText = "INSERT INTO payroll_periods (pp_sdate, pp_edate, pp_lockout) VALUES (?pp_sdate, ?pp_edate, ?pp_lockout)"
                            cmd.Parameters.AddWithValue("?pp_lockout", r("pp_lockout"))
                        Case DataRowState.Modified
                            cmd.CommandText = "UPDATE payroll_periods SET pp_sdate = ?pp_sdate, pp_edate = ?pp_edate WHERE pp_sdate = ?old_sdate AND pp_edate = ?old_edate"
                        Case Else
                            Continue For
                    End Select
                    If r.RowState <> DataRowState.Deleted Then
                        cmd.Parameters.AddWithValue("?pp_sdate", r("pp_sdate"))
                        cmd.Parameters.AddWithValue("?pp_edate", r("pp_edate"))
                    End If
                    If r.RowState <> DataRowState.Added Then
                        cmd.Parameters.AddWithValue("?old_sdate", r("pp_sdate", DataRowVersion.Original))
                        cmd.Parameters.AddWithValue("?old_edate", r("pp_edate", DataRowVersion.Original))
                    End If
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()

                Next

            Else
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                cc.Open()

                ' OleDb binds ? markers by position, so parameters are added in the order of the
                ' markers, the original dates last.
                For Each r As DataRow In Data.payroll_periods.Rows
                    c = New OleDb.OleDbCommand()
                    c.Connection = cc
                    Select Case r.RowState
                        Case DataRowState.Deleted
                            c.CommandText = "DELETE FROM payroll_periods WHERE pp_sdate = ? AND pp_edate = ?"
                        Case DataRowState.Added
                            c.CommandText = "INSERT INTO payroll_periods (pp_sdate, pp_edate, pp_lockout) VALUES (?, ?, ?)"
                            c.Parameters.Add("?pp_sdate", OleDb.OleDbType.DBTimeStamp).Value = CDate(r("pp_sdate")).ToString("yyyy-MM-dd")
                            c.Parameters.Add("?pp_edate", OleDb.OleDbType.DBTimeStamp).Value = CDate(r("pp_edate")).ToString("yyyy-MM-dd")
                            c.Parameters.Add("?pp_lockout", OleDb.OleDbType.Integer).Value = r("pp_lockout")
                        Case DataRowState.Modified
                            c.CommandText = "UPDATE payroll_periods SET pp_sdate = ?, pp_edate = ? WHERE pp_sdate = ? AND pp_edate = ?"
                            c.Parameters.Add("?pp_sdate", OleDb.OleDbType.DBTimeStamp).Value = CDate(r("pp_sdate")).ToString("yyyy-MM-dd")
                            c.Parameters.Add("?pp_edate", OleDb.OleDbType.DBTimeStamp).Value = CDate(r("pp_edate")).ToString("yyyy-MM-dd")
                        Case Else
                            Continue For
                    End Select
                    If r.RowState <> DataRowState.Added Then
                        c.Parameters.Add("?old_sdate", OleDb.OleDbType.DBTimeStamp).Value = CDate(r("pp_sdate", DataRowVersion.Original)).ToString("yyyy-MM-dd")
                        c.Parameters.Add("?old_edate", OleDb.OleDbType.DBTimeStamp).Value = CDate(r("pp_edate", DataRowVersion.Original)).ToString("yyyy-MM-dd")
                    End If
                    c.Prepare()
                    c.ExecuteNonQuery()
                    c.Dispose()

                Next

                cc.Close()

            End If

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "SavePayPeriods", False)

        Finally
            cn.Dispose()
            cc?.Dispose()

            ' Always reloads, even after a failure, so the grid shows what is actually stored.
            GetPayPeriods()

        End Try

    End Sub

End Class
