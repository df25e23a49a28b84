Imports MySql.Data.MySqlClient

''' <summary>
''' The kiosk's main window. The employee at the shared terminal logs in, sees the time entries of
''' the pay period that holds today, and notes an entry, records a lunch or chooses the kiosk's
''' printer.
''' </summary>
Public Class KioskLoader
    Private crypt As New Encryption.RijSimple
    Private Err As New SharedServices.ErrorHandler
    Private connString As String
    Private eid As Long
    Private wcid As String
    ' The printer chosen at this kiosk, kept until the program closes.
    Private printer As String

    Private Sub KioskLoader_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim login As New Authentication.Login With {.AdminInterface = False}
        If login.ShowDialog(Me) <> DialogResult.OK Then
            Close()
            Exit Sub
        End If
        connString = crypt.Decrypt(login.ConnString)
        eid = login.EmployeeID
        LoadTime()
    End Sub

    ''' <summary>
    ''' Reads the employee's default work code and lists the employee's time_master rows of the
    ''' current pay period.
    ''' </summary>
    Private Sub LoadTime()
        Try
            Dim period As New DataCache.PayrollPeriod(connString, Today, Today)
            Using conn As New MySqlConnection(connString)
                conn.Open()
                Dim cmd As New MySqlCommand("SELECT em_wcid FROM employee_master WHERE em_eid = ?eid", conn)
                cmd.Parameters.AddWithValue("?eid", eid)
                wcid = cmd.ExecuteScalar()
                cmd.CommandText = "SELECT tm_tid, tm_date, tm_in, tm_out, tm_wcid, tm_hours, tm_note FROM time_master " &
                                  "WHERE tm_eid = ?eid AND tm_date >= ?sdate AND tm_date <= ?edate ORDER BY tm_date, tm_in"
                cmd.Parameters.AddWithValue("?sdate", period.StartingDate.Date)
                cmd.Parameters.AddWithValue("?edate", period.EndingDate.Date)
                Dim entries As New DataTable
                entries.Load(cmd.ExecuteReader())
                GridTime.DataSource = entries
            End Using
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "LoadTime", False)
        End Try
    End Sub

    Private Sub ButtonNote_Click(sender As Object, e As EventArgs) Handles ButtonNote.Click
        If GridTime.CurrentRow Is Nothing Then Exit Sub
        Using f As New AddNote
            f.ConnString = connString
            f.Employee = eid
            f.TimeID = GridTime.CurrentRow.Cells("tm_tid").Value
            If f.ShowDialog(Me) = DialogResult.OK Then LoadTime()
        End Using
    End Sub

    Private Sub ButtonLunch_Click(sender As Object, e As EventArgs) Handles ButtonLunch.Click
        Using f As New Lunch
            f.EmployeeID = eid
            f.connString = connString
            f.WorkCodeID = wcid
            If f.ShowDialog(Me) = DialogResult.OK Then LoadTime()
        End Using
    End Sub

    Private Sub ButtonPrinter_Click(sender As Object, e As EventArgs) Handles ButtonPrinter.Click
        Using f As New PrinterSelection
            f.DefaultPrinter = printer
            If f.ShowDialog(Me) = DialogResult.OK Then printer = f.Printer
        End Using
    End Sub
End Class
