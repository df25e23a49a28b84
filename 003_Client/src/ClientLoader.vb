Imports MySql.Data.MySqlClient
Imports SharedServices.SharedParms

''' <summary>
''' The Client's main window: logs the employee in, lists the employee's time entries of the pay
''' period that holds today, and opens the dialogs. The dialogs read Parameters, so they are
''' created only after the login has set it.
''' </summary>
Public Class ClientLoader
    Private crypt As New Encryption.RijSimple
    Private Err As New SharedServices.ErrorHandler
    Private wcid As String
    Private status As String

    Private Sub ClientLoader_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.Title
        Me.Icon = My.Resources.ico_clock
    End Sub

    ''' <summary>
    ''' Runs on Shown, after the window is first displayed. Cancelling the login closes this window
    ''' before anything is loaded.
    ''' </summary>
    Private Sub ClientLoader_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim Login As New Authentication.Login
        Login.AdminInterface = False
        If Login.ShowDialog() <> DialogResult.OK Then
            Me.Close()
            Exit Sub
        End If
        ' Parameters must be set here, before LoadTime or any dialog runs, since they read
        ' ConnString and EmployeeID.
        Parameters.ConnString = crypt.Decrypt(Login.ConnString)
        Parameters.EmployeeID = Login.EmployeeID

        Try
            ' Reads the name, default work code and status message. The LEFT JOIN keeps the
            ' employee when there is no employee_status row; es_desc is then DBNull, which
            ' ToString turns into an empty string.
            Using cn As New MySqlConnection(Parameters.ConnString), cmd As New MySqlCommand(
                    "SELECT em_firstname, em_lastname, em_wcid, es_desc FROM employee_master LEFT JOIN employee_status ON es_eid = em_eid WHERE em_eid = ?em_eid", cn)
                cmd.Parameters.AddWithValue("?em_eid", Parameters.EmployeeID)
                cn.Open()
                Using rdr As MySqlDataReader = cmd.ExecuteReader
                    rdr.Read()
                    Parameters.EmployeeName = rdr("em_firstname") & " " & rdr("em_lastname")
                    wcid = rdr("em_wcid")
                    status = rdr("es_desc").ToString
                End Using
            End Using
        Catch ex As Exception
            ' The error is trapped and LoadTime still runs, so the entries are listed even when
            ' the name lookup fails.
            Err.Trap(ex, Name, "ClientLoader_Shown", False)
        End Try
        LoadTime()
    End Sub

    ''' <summary>
    ''' The employee's time entries (work, lunches, time off) of the pay period that holds today.
    ''' </summary>
    Private Sub LoadTime()
        ' Today is passed as both start and end, so the period found is the pay period containing
        ' today.
        Dim pp As New DataCache.PayrollPeriod(Parameters.ConnString, Date.Today, Date.Today, _ibmI)
        Dim entries As New DataTable
        Try
            ' Columns come out already formatted as text: MM/dd/yyyy dates and 24-hour In and Out.
            ' Code shows the time-off description for type 1 rows and the work code otherwise; the
            ' LEFT JOIN keeps work rows, which have no timeoff_types match. The six columns must
            ' stay in this order, because ButtonPrint_Click formats each row's ItemArray by
            ' position.
            Using cn As New MySqlConnection(Parameters.ConnString), cmd As New MySqlCommand(
                    "SELECT DATE_FORMAT(tm_date, '%m/%d/%Y') AS `Date`, DATE_FORMAT(tm_in, '%H:%i') AS `In`, DATE_FORMAT(tm_out, '%H:%i') AS `Out`, " &
                    "IF(tm_type = 1, tt_desc, tm_wcid) AS `Code`, tm_hours AS `Hours`, tm_note AS `Note` " &
                    "FROM time_master LEFT JOIN timeoff_types ON tt_toid = tm_toid " &
                    "WHERE tm_eid = ?tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND tm_status <> 9 ORDER BY tm_date, tm_in", cn)
                cmd.Parameters.AddWithValue("?tm_eid", Parameters.EmployeeID)
                cmd.Parameters.AddWithValue("?sdate", pp.StartingDate)
                cmd.Parameters.AddWithValue("?edate", pp.EndingDate)
                ' The adapter's Fill opens and closes the connection itself.
                Call New MySqlDataAdapter(cmd).Fill(entries)
            End Using
        Catch ex As Exception
            Err.Trap(ex, Name, "LoadTime", False)
        End Try
        ' entries is a new table on each call, so after a failed query the grid is cleared rather
        ' than left showing stale rows.
        GridTime.DataSource = entries
        LabelPeriod.Text = String.Format("{0}: {1:MM/dd/yyyy} - {2:MM/dd/yyyy}", Parameters.EmployeeName, pp.StartingDate, pp.EndingDate)
    End Sub

    Private Sub ButtonTimeOff_Click(sender As Object, e As EventArgs) Handles ButtonTimeOff.Click
        Using f As New TimeOff
            ' As EmployeeManager does: the balances are looked up only where an IBM i system is set.
            If Trim(sIseries) <> "" Then
                Dim loader As New DataCache.TimeLoader(Parameters.ConnString, False, False)
                loader.ibmI = _ibmI
                ' The two balances are read from the loader after this call and copied into the
                ' dialog before it is shown.
                loader.GetTimeOffRemaining(Parameters.EmployeeID)
                f.VacationBalance = loader._VacationBalance
                f.SickBalance = loader._SickBalance
            End If
            ' OK from the dialog reloads the grid so the new entry shows up.
            If f.ShowDialog(Me) = DialogResult.OK Then LoadTime()
        End Using
    End Sub

    Private Sub ButtonLunch_Click(sender As Object, e As EventArgs) Handles ButtonLunch.Click
        Using f As New Lunch
            ' The dialog gets the default work code read at login.
            f.WorkCodeID = wcid
            If f.ShowDialog(Me) = DialogResult.OK Then LoadTime()
        End Using
    End Sub

    ''' <summary>
    ''' The message is kept as the employee's status in employee_status, as EmployeeManager writes
    ''' the row.
    ''' </summary>
    Private Sub ButtonStatus_Click(sender As Object, e As EventArgs) Handles ButtonStatus.Click
        Using f As New StatusMessage
            ' The dialog opens with the current status message.
            f.Message = status
            If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Try
                ' The stamp is the database server's UTC time moved by the constants' UTCOffset,
                ' not the workstation clock.
                Dim econst As New SharedServices.Constants(Parameters.ConnString)
                Dim Time As New TimeServer.Time(Parameters.ConnString)
                Using cn As New MySqlConnection(Parameters.ConnString), command As New MySqlCommand(
                        "REPLACE INTO employee_status (es_eid, es_online, es_status, es_desc, es_date, es_ipaddress) " &
                        "VALUES(?es_eid, ?es_online, ?es_status, ?es_desc, ?es_date, ?es_ipaddress)", cn)
                    command.Parameters.AddWithValue("?es_eid", Parameters.EmployeeID)
                    ' es_online 1 and es_status 0 are written as fixed values with every message.
                    command.Parameters.AddWithValue("?es_online", 1)
                    command.Parameters.AddWithValue("?es_status", 0)
                    command.Parameters.AddWithValue("?es_desc", f.Message)
                    command.Parameters.AddWithValue("?es_date", Time.CurrentTime(econst.UTCOffset))
                    command.Parameters.AddWithValue("?es_ipaddress", "127.0.0.1")
                    cn.Open()
                    command.ExecuteNonQuery()
                End Using
                ' status changes only after the write succeeds, so a failed save keeps the
                ' previous message for the next edit.
                status = f.Message
            Catch ex As Exception
                Err.Trap(ex, Name, "ButtonStatus_Click", False)
            End Try
        End Using
    End Sub

    Private Sub ButtonISeries_Click(sender As Object, e As EventArgs) Handles ButtonISeries.Click
        Using f As New iSeriesConnection
            f.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Prints the listed entries to the printer picked in PrinterSelection.
    ''' </summary>
    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        Using Printer As New PrinterSelection
            ' Preselects the system default printer in the dialog.
            Printer.DefaultPrinter = New Drawing.Printing.PrinterSettings().PrinterName
            If Printer.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Dim D As New Document
            ' Heading: the LabelPeriod text, holding the name and period dates, in the bold font.
            D.Add(LabelPeriod.Text, D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
            D.Add(15)
            ' Reads the table LoadTime bound to the grid.
            For Each r As DataRow In CType(GridTime.DataSource, DataTable).Rows
                ' Formats each row's six columns by position: Date 12 wide, In and Out 7, Code 12,
                ' Hours right-aligned in 7 with two decimals, then the note; 8.5 hours prints as "
                ' 8.50".
                D.Add(String.Format("{0,-12}{1,-7}{2,-7}{3,-12}{4,7:0.00}  {5}", r.ItemArray), D.fCN10, Brushes.Black, 25, D.fCN10.GetHeight, D.jL, True)
            Next
            ' Prints the number of copies chosen in the dialog on the chosen printer.
            D.Print(Printer.Copies, False, Printer.Printer)
        End Using
    End Sub

End Class
