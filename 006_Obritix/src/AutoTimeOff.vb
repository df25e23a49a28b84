' Maintains a list of dated hour entries stored in the auto_hours table, shown through
' DataSet.Tables(0) and the grid bound to it. On load, GetTimeOff replaces the table's rows with
' the database rows. The user can append single dates or three fixed holidays, then Set wipes the
' database table and reinserts every row in the grid, while clicking a grid cell deletes that
' row's date from the database. Each database routine branches on SharedParms._ibmI: MySQL through
' Parameters.ConnString, or OleDb through iSeriesConnSetup. SetTimeOff and the cell-click handler
' reload through GetTimeOff in their Finally blocks, so the grid then reflects what the database
' holds.
Option Explicit On 

Imports Obritix.My.Resources

Public Class AutoTimeOff
    ''' <summary>
    ''' Shared by every handler: each caught exception goes to Trap with two label strings and
    ''' False.
    ''' </summary>
    Private Err As SharedServices.ErrorHandler = New SharedServices.ErrorHandler

    Private Sub ButtonAddToList_Click(sender As Object, e As EventArgs) Handles ButtonAddToList.Click
        Try
            ' InputBox returns a string that is implicitly converted to Double, so Cancel (an
            ' empty string) or non-numeric text throws and is trapped, and no row is added.
            Dim iHours As Double = InputBox("Enter number of hours for this date " & DateTimeStart.Value.ToString("MM/dd/yyyy") & ". Note that 0 will use emplyee record", "Enter hours for date specified", 0)
            ' Positional values must match the table's column order (dt, active, hours). The row
            ' is only added locally and is saved only when Set is pressed.
            DataSet.Tables(0).Rows.Add(DateTimeStart.Value.ToString("MM/dd/yyyy"), True, iHours)

        Catch ex As Exception
            Err.Trap(ex, "SetTimeOff", "AddToList", False)

        End Try

    End Sub

    Private Sub ButtonAutoPopulate_Click(sender As Object, e As EventArgs) Handles ButtonAutoPopulate.Click

        Try
            ' New Years Day, Christmas, and 4th of July are standard holidays
            Dim iYear As Integer = Today.ToString("yyyy")
            ' The implicit string-to-DateTime conversion uses the current culture, so it assumes
            ' month-first parsing of text like 12/25/year.
            Dim dtChristmas As DateTime = String.Format("12/25/{0}", iYear)
            Dim dtNYD As DateTime = String.Format("01/01/{0}", iYear)
            Dim dt4thJuly As DateTime = String.Format("07/04/{0}", iYear)

            ' from october on, set the holidays for the next year
            If Today.Month > 9 Then
                iYear = Now.AddYears(1).ToString("yyyy")
                dtChristmas = String.Format("12/25/{0}", iYear)
                dtNYD = String.Format("01/01/{0}", iYear)
                dt4thJuly = String.Format("07/04/{0}", iYear)

            End If

            ' if these days fall on a weekend, mark them as not active and 0 hours
            If dtNYD.DayOfWeek <> DayOfWeek.Saturday And dtNYD.DayOfWeek <> DayOfWeek.Sunday Then
                DataSet.Tables(0).Rows.Add(String.Format("01/01/{0}", iYear), True, 0)
            Else
                DataSet.Tables(0).Rows.Add(String.Format("01/01/{0}", iYear), False, 0)

            End If

            If dt4thJuly.DayOfWeek <> DayOfWeek.Saturday And dt4thJuly.DayOfWeek <> DayOfWeek.Sunday Then
                DataSet.Tables(0).Rows.Add(String.Format("07/04/{0}", iYear), True, 0)
            Else
                DataSet.Tables(0).Rows.Add(String.Format("07/04/{0}", iYear), False, 0)

            End If

            If dtChristmas.DayOfWeek <> DayOfWeek.Sunday And dtChristmas.DayOfWeek <> DayOfWeek.Saturday Then
                DataSet.Tables(0).Rows.Add(String.Format("12/25/{0}", iYear), True, 0)
            Else
                DataSet.Tables(0).Rows.Add(String.Format("12/25/{0}", iYear), False, 0)

            End If

        Catch ex As Exception
            Err.Trap(ex, "SetTimeOff", "AutoFill", False)

        End Try

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()

    End Sub

    Private Sub ButtonSet_Click(sender As Object, e As EventArgs) Handles ButtonSet.Click
        ' Only an explicit No cancels; Yes goes on to replace every stored row.
        If MessageBox.Show("Setting new holidays will clear any exisiting holidays." & vbNewLine & "Are you sure you want to continue?", My.Application.Info.Title,
            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Exit Sub

        End If

        SetTimeOff()
    End Sub

    Private Sub AutoTimeOff_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Edit Holidays"
        Me.Icon = My.Resources.ico_edit

        ' Fills the grid from the database before the user edits anything.
        GetTimeOff()

    End Sub

    ''' <summary>
    ''' Reads every auto_hours row ordered by date into DataSet.Tables(0), with dates as MM/dd/yyyy
    ''' text, which is the format SetTimeOff later slices by position.
    ''' </summary>
    Private Sub GetTimeOff()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand()
        Dim dr As MySql.Data.MySqlClient.MySqlDataReader
        Dim drNew As DataRow

        Dim c As OleDb.OleDbCommand
        Dim ir As OleDb.OleDbDataReader
        Dim cc As OleDb.OleDbConnection

        Try
            If Not SharedServices.SharedParms._ibmI Then
                If cn.State <> ConnectionState.Open Then
                    cn.ConnectionString = Parameters.ConnString
                    cn.Open()
                End If

                cmd.Connection = cn

                cmd.CommandText = "SELECT ah_date, ah_hours FROM auto_hours ORDER BY ah_date"
                dr = cmd.ExecuteReader
                Dim dt As DateTime

                ' Clearing happens only after the query has run, so if the connection or query
                ' fails, the grid keeps its previous rows.
                DataSet.Tables(0).Rows.Clear()
                Do While dr.Read
                    drNew = DataSet.Tables(0).NewRow
                    dt = dr("ah_date")
                    drNew.Item("dt") = dt.ToString("MM/dd/yyyy")
                    drNew.Item("hours") = dr("ah_hours")
                    ' The database holds no active flag, so every loaded row shows as active.
                    drNew.Item("active") = True

                    DataSet.Tables(0).Rows.Add(drNew)

                Loop

                dr.Close()
                cn.Close()

            Else
                c = New OleDb.OleDbCommand()
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                cc.Open()
                c.Connection = cc

                c.CommandText = "SELECT ah_date, ah_hours FROM auto_hours ORDER BY ah_date"
                ir = c.ExecuteReader
                Dim dt As DateTime

                DataSet.Tables(0).Rows.Clear()
                Do While ir.Read
                    drNew = DataSet.Tables(0).NewRow
                    ' The OleDb value is turned into text and its first ten characters are
                    ' converted to a date; text shorter than ten characters makes Substring throw.
                    dt = ir("ah_date").ToString.Substring(0, 10)
                    drNew.Item("dt") = dt.ToString("MM/dd/yyyy")
                    drNew.Item("hours") = ir("ah_hours")
                    drNew.Item("active") = True

                    DataSet.Tables(0).Rows.Add(drNew)

                Loop

                ir.Close()
                cc.Close()

            End If

        Catch ex As Exception
            Err.Trap(ex, "SetTimeOff", "GetTimeOff", False)

        Finally
            ' Null-conditional because these objects exist only after the IBM i branch has created
            ' them.
            cc?.Dispose()
            c?.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Deletes all stored rows, then inserts one row per grid row, including inactive ones. There
    ''' is no transaction, so if an insert fails, the deleted rows stay gone and only the rows
    ''' inserted before the failure remain.
    ''' </summary>
    Private Sub SetTimeOff()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand()

        Dim c As OleDb.OleDbCommand
        Dim cc As OleDb.OleDbConnection

        Try
            If Not SharedServices.SharedParms._ibmI Then
                If cn.State <> ConnectionState.Open Then
                    cn.ConnectionString = Parameters.ConnString
                    cn.Open()
                End If

                cmd.Connection = cn

                ' get rid of existing holidays
                cmd.CommandText = "DELETE FROM auto_hours"
                cmd.ExecuteNonQuery()

                ' insert updated holidays
                For Each dr As DataRow In DataSet.Tables(0).Rows
                    ' Lets the form keep processing window messages while the rows are written.
                    Application.DoEvents()

                    Dim dt As String = dr.Item("dt").ToString
                    ' The hours cell is implicitly converted to Double; an empty or non-numeric
                    ' cell throws and ends the loop.
                    Dim dblHour As Double = dr.Item("hours")
                    ' Positions 0-1, 3-4 and 6-9 of the MM/dd/yyyy text are month, day and year,
                    ' which are rebuilt below as year-month-day text for the insert.
                    Dim iMonth As String = dt.Substring(0, 2)
                    Dim iDay As String = dt.Substring(3, 2)
                    Dim iYear As String = dt.Substring(6, 4)
                    Dim myDt As String = String.Format("{0}-{1}-{2}", iYear, iMonth, iDay)

                    ' The MySQL provider binds the ?ah_date and ?ah_hours placeholders by name.
                    cmd.CommandText = "INSERT INTO auto_hours VALUES(?ah_date, ?ah_hours)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("?ah_date", myDt)
                    cmd.Parameters.AddWithValue("?ah_hours", dblHour)
                    cmd.ExecuteNonQuery()

                Next

                cn.Close()

            Else
                c = New OleDb.OleDbCommand()
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                cc.Open()
                c.Connection = cc

                ' get rid of existing holidays
                c.CommandText = "DELETE FROM auto_hours"
                c.ExecuteNonQuery()

                ' insert updated holidays
                For Each dr As DataRow In DataSet.Tables(0).Rows
                    Application.DoEvents()

                    Dim dt As String = dr.Item("dt").ToString
                    Dim dblHour As Double = dr.Item("hours")
                    Dim iMonth As String = dt.Substring(0, 2)
                    Dim iDay As String = dt.Substring(3, 2)
                    Dim iYear As String = dt.Substring(6, 4)
                    Dim myDt As String = String.Format("{0}-{1}-{2}", iYear, iMonth, iDay)

                    ' OleDb binds ? placeholders by position, so the two parameters must be added
                    ' in date-then-hours order; their names are not used for binding.
                    c.CommandText = "INSERT INTO auto_hours VALUES(?, ?)"
                    c.Parameters.Clear()
                    c.Parameters.AddWithValue("?ah_date", myDt)
                    c.Parameters.AddWithValue("?ah_hours", dblHour)
                    c.ExecuteNonQuery()

                Next

                ' The OleDb connection cc is not closed here but disposed in Finally.
                cn.Close()

            End If

        Catch ex As Exception
            Err.Trap(ex, "SetTimeOff", "AutoTimeOff", False)

        Finally
            cn.Dispose()
            cmd.Dispose()
            cc?.Dispose()
            c?.Dispose()

            ' Reloads even after a failure, so the grid shows what the database actually contains.
            GetTimeOff()

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the database row whose date equals the value in cell index 1 of the clicked row,
    ''' without asking first. Only the database is changed; the grid updates through the reload in
    ''' Finally.
    ''' </summary>
    Private Sub DataGridPayPeriods_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridPayPeriods.CellContentClick
        Try
            Dim RowIndex As Integer = e.RowIndex
            ' The cell value is implicitly converted to Date; a value that cannot be converted
            ' throws before any delete runs.
            Dim dt As Date = DataGridPayPeriods.Rows.Item(RowIndex).Cells(1).Value
            Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand()
            Dim sCommand As OleDb.OleDbCommand
            Dim sConnect As OleDb.OleDbConnection

            If Not SharedServices.SharedParms._ibmI Then
                cmd.Connection = cn
                If cn.State <> ConnectionState.Open Then
                    cn.ConnectionString = Parameters.ConnString
                    cn.Open()
                End If

                cmd.CommandText = "Delete from auto_hours where ah_date = ?ah_date"
                cmd.Parameters.AddWithValue("?ah_date", dt)
                cmd.Prepare()
                cmd.ExecuteNonQuery()

            Else
                sCommand = New OleDb.OleDbCommand
                sConnect = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)

                sCommand.Connection = sConnect

                sConnect.Open()

                sCommand.CommandText = "Delete from auto_hours where ah_date = ?"
                ' The parameter is typed DBTimeStamp so the date is compared as a timestamp rather
                ' than as text.
                sCommand.Parameters.Add("?ah_date", OleDb.OleDbType.DBTimeStamp).Value = dt
                sCommand.Prepare()
                sCommand.ExecuteNonQuery()

            End If

        Catch ex As Exception
            ' Me.Text is the window title set on load, used here as the trap's first label.
            Err.Trap(ex, Me.Text, "RemoveDate", False)

        Finally
            GetTimeOff()

        End Try

    End Sub

End Class
