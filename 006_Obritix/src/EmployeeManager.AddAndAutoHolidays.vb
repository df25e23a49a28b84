' Two click handlers for the employee manager form. The Add handler saves pending edits, clears
' the detail fields and switches to the detail tab so a new employee can be entered. The
' auto-holidays handler reads every active employee flagged for automatic time off, as seen by the
' current user. For each holiday in auto_hours that falls in the selected date range, it inserts a
' holiday time row per employee unless an auto-added one already exists. The same steps run
' against MySQL or, when SharedParms._ibmI is set, through OleDb, and a message box then reports
' the outcome.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class EmployeeManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the form into add mode. The _addEmployee flag is true only inside this handler, so
    ''' only ClearData, setBusy and whatever they trigger ever see it set.
    ''' </summary>
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        setBusy(True)

        ' The form-level connection c is closed if open before the save check and clearing run.
        If c.State = ConnectionState.Open Then c.Close()

        'check for unsaved changes
        SaveChanges(True)

        _addEmployee = True 'must set before clear data
        ClearData(True)
        TextEmployeeID.Focus()

        ' Tab index 1 is the detail tab that holds TextEmployeeID; the caption marks the form as
        ' being in add mode.
        TabControl.SelectedIndex = 1
        Me.Text = "Add new employee..."
        setBusy(False)

        _addEmployee = False 'must be after setBusy
    End Sub
    ''' <summary>
    ''' Inserts holiday time rows for the pay period chosen in DateTimeStart and DateTimeEnd.
    ''' Employees are first packed into "eid,wcid,hours" strings and holidays into date strings.
    ''' Then every holiday in range is crossed with every employee, so 2 holidays and 3 employees
    ''' give 6 passes, each with its own lookup, duplicate check and possible insert.
    ''' </summary>
    Private Sub ButtonAutoHolidays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAutoHolidays.Click
        setBusy(True)

        Dim someadded As Boolean = False

        Dim cn As New MySqlConnection
        Dim ccmd As New MySqlCommand

        Dim readOleCmd As OleDbCommand
        Dim myOleconn As OleDbConnection


        ' Constants is built from the same connection string and supplies HolidayTOID, the
        ' time-off id written to and matched in time_master.
        Dim ParmsConstants As New SharedServices.Constants(Parameters.ConnString)

        Dim tid As Integer
        Dim ibmi As Boolean = ParmsConstants.RoundToQuarterHour
        Dim eid As Integer
        Dim holidayHours As Double
        Dim wcid As String
        Dim arraycount As Integer
        Dim errorEmps As String = Nothing

        Try
            ' Both branches follow the same steps; only the driver, the connection source and the
            ' parameter style differ.
            If SharedServices.SharedParms._ibmI = False Then
                If cn.State <> ConnectionState.Open Then
                    cn.ConnectionString = Parameters.ConnString
                    cn.Open()
                End If

                ccmd = New MySqlCommand
                ccmd.Connection = cn

                ' A super user covers every active auto-time-off employee. Anyone else covers only
                ' the employees listed as their subordinates in employee_subordinates under their
                ' own Parameters.EmployeeID.
                If Parameters.SuperUser = True Then
                    ccmd.CommandText = "SELECT count(*) from employee_master where em_autotimeoff = 1 and em_active = 1"
                    ' The count sizes the array as an upper bound, hence the minus one. A count of
                    ' 3 gives bound 2, which is three slots; a count of 0 gives bound -1, which is
                    ' an empty array.
                    arraycount = ccmd.ExecuteScalar() - 1

                    ' A fresh command is used for the row query, so in the non-super branch the
                    ' es_eid parameter has to be added again.
                    ccmd = New MySqlCommand
                    ccmd.Connection = cn
                    ccmd.CommandText = "SELECT em_eid, em_wcid, em_autohours from employee_master where em_autotimeoff = 1 and em_active = 1"
                Else
                    ccmd.CommandText = "SELECT count(*) from employee_master where em_autotimeoff = 1 and em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) and em_active = 1"
                    ccmd.Parameters.AddWithValue("?es_eid", Parameters.EmployeeID)
                    arraycount = ccmd.ExecuteScalar() - 1

                    ccmd = New MySqlCommand
                    ccmd.Connection = cn
                    ccmd.CommandText = "SELECT em_eid, em_wcid, em_autohours from employee_master where em_autotimeoff = 1 and em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) and em_active = 1"
                    ccmd.Parameters.AddWithValue("?es_eid", Parameters.EmployeeID)
                End If

                ' Extra parentheses make this an array whose upper bound is arraycount, one slot
                ' per counted employee.
                Dim separateleavers((arraycount)) As String

                ccmd.Prepare()
                Dim reader As MySqlDataReader = ccmd.ExecuteReader
                If reader.HasRows Then
                    Dim i As Integer = 0
                    While reader.Read
                        ' Values are packed into one comma-joined string per employee. eid, wcid
                        ' and holidayHours are reused later, so each leaver string is split back
                        ' into them before every insert.
                        wcid = reader("em_wcid")
                        eid = reader("em_eid")
                        holidayHours = reader("em_autohours")

                        separateleavers(i) = String.Format("{0},{1},{2}", eid, wcid, holidayHours)
                        i = i + 1
                    End While
                End If
                reader.Close()

                ' No slot, or an empty first slot, means no eligible employee was read, so nothing
                ' is inserted.
                If separateleavers.Length > 0 AndAlso separateleavers(0) <> Nothing Then

                    'get all defined holidays
                    ccmd = New MySqlCommand
                    ccmd.Connection = cn
                    ccmd.CommandText = "Select count(*) from auto_hours"
                    ' Same upper-bound sizing as for the employees: the row count minus one.
                    Dim countit As Integer = ccmd.ExecuteScalar - 1

                    ccmd = New MySqlCommand
                    ccmd.Connection = cn
                    Dim holidayarray((countit)) As String

                    ccmd.CommandText = "Select * from auto_hours"
                    reader = ccmd.ExecuteReader
                    If reader.HasRows Then
                        Dim i As Integer = 0
                        While reader.Read
                            ' ah_date is converted to a string here and converted back to a Date
                            ' in the loop below.
                            holidayarray(i) = reader("ah_date")
                            i = i + 1
                        End While
                    End If
                    reader.Close()

                    ' No slot, or an empty first slot, means auto_hours has no rows.
                    If holidayarray.Length = 0 OrElse holidayarray(0) = Nothing Then
                        'no holidays set up, do nothing
                    Else
                        Dim dte As Date
                        Dim dte2 As Date

                        ' The round trip through the current culture's short date text drops the
                        ' time of day. A picker value of 14:30 becomes midnight of that day, so a
                        ' holiday on the start or end date itself passes the inclusive range test.
                        dte = DateTimeStart.Value.ToShortDateString()
                        dte2 = DateTimeEnd.Value.ToShortDateString()

                        For Each itm As String In holidayarray
                            ' Slots left unfilled by the reader stay Nothing and are passed over.
                            If itm = Nothing Then
                                'do nothing
                            Else
                                Dim chkDate As Date = itm
                                ' Both bounds are inclusive, so holidays on the first and last day
                                ' of the range are applied.
                                If CDate(itm) <= dte2 And CDate(itm) >= dte Then
                                    'insert if not there
                                    For Each leaver As String In separateleavers
                                        Dim values As String()
                                        Dim i As Integer = 0
                                        Dim ahHours As Double

                                        ' The split gives the fields in the order they were
                                        ' packed: index 0 is the employee id, 1 the work-centre
                                        ' value and 2 the employee's em_autohours.
                                        values = leaver.Split(",")
                                        For Each value As String In values
                                            Select Case i
                                                Case 0
                                                    eid = value
                                                Case 1
                                                    wcid = value
                                                Case 2
                                                    holidayHours = value
                                            End Select
                                            i = i + 1
                                        Next

                                        ccmd = New MySqlCommand
                                        ccmd.Connection = cn
                                        ' The hours set on the holiday itself; the value depends
                                        ' only on the date but is fetched again for each employee.
                                        ccmd.CommandText = "SELECT ah_hours from auto_hours where ah_date = ?ah_date"
                                        ccmd.Parameters.AddWithValue("?ah_date", chkDate)

                                        ccmd.Prepare()
                                        ahHours = ccmd.ExecuteScalar

                                        'check for pre-existing record
                                        ccmd = New MySqlCommand
                                        ccmd.Connection = cn
                                        ' Only auto-added rows for this employee, the holiday
                                        ' time-off id and this date count as duplicates. Rows with
                                        ' status 9 are ignored, so they do not block a new insert.
                                        ccmd.CommandText = "SELECT count(*) FROM time_master where tm_autoadd = 1 and tm_status <> 9 and tm_eid = ?tm_eid and tm_toid = ?tm_toid and tm_date = ?tm_date"
                                        ccmd.Parameters.AddWithValue("?tm_eid", eid)
                                        ccmd.Parameters.AddWithValue("?tm_toid", ParmsConstants.HolidayTOID)
                                        ' The date is sent as text at midnight, the same form used
                                        ' for tm_date in the insert below, so re-running the
                                        ' handler finds its own earlier rows.
                                        ccmd.Parameters.AddWithValue("?tm_date", chkDate.ToString("yyyy-MM-dd 00:00:00"))

                                        ccmd.Prepare()
                                        If ccmd.ExecuteScalar = 0 Then

                                            ccmd = New MySqlCommand
                                            ccmd.Connection = cn
                                            ' The next id is the current maximum plus one. MAX
                                            ' over an empty table returns NULL, which arrives as
                                            ' DBNull, and then 1 is used.
                                            ccmd.CommandText = "SELECT MAX(tm_tid) FROM time_master"
                                            ccmd.Prepare()
                                            If IsDBNull(ccmd.ExecuteScalar) Then
                                                tid = 1
                                            Else
                                                tid = ccmd.ExecuteScalar + 1
                                            End If

                                            ccmd = New MySqlCommand
                                            ccmd.Connection = cn
                                            ccmd.CommandText = "INSERT INTO time_master (tm_tid, tm_eid, tm_wcid, tm_date, tm_type, tm_toid, tm_status, tm_in, tm_out, tm_hours, tm_ceid, tm_autoadd) VALUES(?tm_tid, ?tm_eid, ?tm_wcid, ?tm_date, ?tm_type, ?tm_toid, ?tm_status, ?tm_in, ?tm_out, ?tm_hours, ?tm_ceid, ?tm_autoadd)"
                                            ccmd.Parameters.AddWithValue("?tm_tid", tid)
                                            ccmd.Parameters.AddWithValue("?tm_eid", eid)
                                            ' tm_wcid is always written as 0, whatever work-centre
                                            ' value was read for the employee, and tm_ceid is
                                            ' likewise 0.
                                            ccmd.Parameters.AddWithValue("?tm_wcid", 0)
                                            ccmd.Parameters.AddWithValue("?tm_date", chkDate.ToString("yyyy-MM-dd 00:00:00"))
                                            ccmd.Parameters.AddWithValue("?tm_type", 1)
                                            ccmd.Parameters.AddWithValue("?tm_toid", ParmsConstants.HolidayTOID)
                                            ccmd.Parameters.AddWithValue("?tm_status", 1)

                                            ccmd.Parameters.AddWithValue("?tm_in", Nothing)
                                            ccmd.Parameters.AddWithValue("?tm_out", Nothing)
                                            ' Holiday-level hours win. Only when auto_hours holds
                                            ' 0 for the date does the employee's own em_autohours
                                            ' go in; for example holiday 0 and employee 8 gives 8,
                                            ' while holiday 4 gives 4.
                                            If ahHours = 0 Then
                                                ccmd.Parameters.AddWithValue("?tm_hours", holidayHours)
                                            Else
                                                ccmd.Parameters.AddWithValue("?tm_hours", ahHours)
                                            End If
                                            ccmd.Parameters.AddWithValue("?tm_ceid", 0)
                                            ' tm_autoadd = 1 marks the row as generated here; the
                                            ' duplicate check above matches only rows with this
                                            ' flag.
                                            ccmd.Parameters.AddWithValue("?tm_autoadd", 1)
                                            ccmd.Prepare()

                                            ccmd.ExecuteNonQuery()
                                            ' On this path an insert error is not caught locally.
                                            ' It goes to the outer Catch, and rows inserted before
                                            ' it stay in the table.
                                            someadded = True
                                        End If
                                    Next
                                End If
                            End If
                        Next
                    End If
                End If
                cn.Close()
            Else
                ' OleDb uses positional ? markers, so the parameter names below are labels only.
                ' Parameters must be added in exactly the order their markers appear in the SQL.
                myOleconn = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup())
                myOleconn.Open()

                readOleCmd = New OleDbCommand
                readOleCmd.Connection = myOleconn

                If Parameters.SuperUser = True Then
                    readOleCmd.CommandText = "SELECT count(*) from employee_master where em_autotimeoff = 1 and em_active = 1"
                    ' Same upper-bound sizing as the MySQL branch: a count of 0 yields an empty
                    ' array.
                    arraycount = readOleCmd.ExecuteScalar() - 1

                    readOleCmd = New OleDbCommand
                    readOleCmd.Connection = myOleconn
                    readOleCmd.CommandText = "SELECT em_eid, em_wcid, em_autohours from employee_master where em_autotimeoff = 1 and em_active = 1"
                Else
                    readOleCmd.CommandText = "SELECT count(*) from employee_master where em_autotimeoff = 1 and em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?) and em_active = 1"
                    readOleCmd.Parameters.Add("?es_eid", OleDbType.Integer).Value = Parameters.EmployeeID
                    arraycount = readOleCmd.ExecuteScalar() - 1

                    readOleCmd = New OleDbCommand
                    readOleCmd.Connection = myOleconn
                    readOleCmd.CommandText = "SELECT em_eid, em_wcid, em_autohours from employee_master where em_autotimeoff = 1 and em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?) and em_active = 1"
                    readOleCmd.Parameters.Add("?es_eid", OleDbType.Integer).Value = Parameters.EmployeeID
                End If

                ' One slot per counted employee, filled in reader order.
                Dim separateleavers((arraycount)) As String

                readOleCmd.Prepare()
                Dim readOleReader As OleDbDataReader = readOleCmd.ExecuteReader
                If readOleReader.HasRows Then
                    Dim i As Integer = 0
                    While readOleReader.Read
                        wcid = readOleReader("em_wcid")
                        eid = readOleReader("em_eid")
                        holidayHours = readOleReader("em_autohours")

                        separateleavers(i) = String.Format("{0},{1},{2}", eid, wcid, holidayHours)
                        i = i + 1
                    End While
                End If
                readOleReader.Close()

                If separateleavers.Length > 0 AndAlso separateleavers(0) <> Nothing Then

                    'get all defined holidays
                    readOleCmd = New OleDbCommand
                    readOleCmd.Connection = myOleconn
                    readOleCmd.CommandText = "Select count(*) from auto_hours"
                    ' Row count minus one is the upper bound of holidayarray.
                    Dim countit As Integer = readOleCmd.ExecuteScalar - 1

                    readOleCmd = New OleDbCommand
                    readOleCmd.Connection = myOleconn
                    Dim holidayarray((countit)) As String

                    readOleCmd.CommandText = "Select * from auto_hours"
                    readOleReader = readOleCmd.ExecuteReader
                    If readOleReader.HasRows Then
                        Dim i As Integer = 0
                        While readOleReader.Read
                            holidayarray(i) = readOleReader("ah_date")
                            i = i + 1
                        End While
                    End If
                    readOleReader.Close()

                    If holidayarray.Length = 0 OrElse holidayarray(0) = Nothing Then
                        'no holidays set up, do nothing
                    Else
                        Dim dte As Date
                        Dim dte2 As Date

                        dte = DateTimeStart.Value.ToShortDateString()
                        dte2 = DateTimeEnd.Value.ToShortDateString()

                        Dim w As Long = 10

                        For Each itm As String In holidayarray
                            If itm = Nothing Then
                                'do nothing
                            Else
                                ' Only the first ten characters of the date text are converted,
                                ' leaving out any time part the driver includes when ah_date
                                ' becomes a string. This needs the text to be at least ten
                                ' characters long.
                                Dim chkdate As Date = itm.Substring(0, 10)
                                If CDate(itm.Substring(0, 10)) <= dte2 And CDate(itm.Substring(0, 10)) >= dte Then
                                    'insert if not there
                                    For Each leaver As String In separateleavers
                                        Dim values As String()
                                        Dim i As Integer = 0
                                        Dim ahHours As Double

                                        ' Unpacks the employee fields in packing order: id,
                                        ' work-centre value, then em_autohours.
                                        values = leaver.Split(",")
                                        For Each value As String In values
                                            Select Case i
                                                Case 0
                                                    eid = value
                                                Case 1
                                                    wcid = value
                                                Case 2
                                                    holidayHours = value
                                            End Select
                                            i = i + 1
                                        Next

                                        readOleCmd = New OleDbCommand
                                        readOleCmd.Connection = myOleconn
                                        readOleCmd.CommandText = "SELECT ah_hours from auto_hours where ah_date = ?"
                                        ' The single ? marker takes this parameter, whatever its
                                        ' name.
                                        readOleCmd.Parameters.Add("?tm_date", OleDbType.DBTimeStamp).Value = chkdate

                                        readOleCmd.Prepare()
                                        ahHours = readOleCmd.ExecuteScalar

                                        'check for pre-existing record
                                        readOleCmd = New OleDbCommand
                                        readOleCmd.Connection = myOleconn
                                        ' Marker order is employee, time-off id, date, matching
                                        ' the three Add calls that follow.
                                        readOleCmd.CommandText = "SELECT count(*) FROM time_master where tm_autoadd = 1 and tm_status <> 9 and tm_eid = ? and tm_toid = ? and tm_date = ?"
                                        readOleCmd.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                                        readOleCmd.Parameters.Add("?tm_toid", OleDbType.Integer).Value = ParmsConstants.HolidayTOID
                                        readOleCmd.Parameters.Add("?tm_date", OleDbType.DBTimeStamp).Value = chkdate.ToString("yyyy-MM-dd 00:00:00")

                                        readOleCmd.Prepare()
                                        If readOleCmd.ExecuteScalar() = 0 Then

                                            readOleCmd = New OleDbCommand
                                            readOleCmd.Connection = myOleconn
                                            ' The query itself adds one to the maximum, or gives 1
                                            ' for an empty table. The Else branch then adds w
                                            ' (10): a maximum of 40 gives 41 from the query and a
                                            ' tid of 51.
                                            readOleCmd.CommandText = "SELECT coalesce(MAX(tm_tid) +1, 1) FROM time_master"

                                            readOleCmd.Prepare()
                                            If IsDBNull(readOleCmd.ExecuteScalar()) Then
                                                tid = 1
                                            Else
                                                tid = readOleCmd.ExecuteScalar + w
                                            End If

                                            readOleCmd = New OleDbCommand
                                            readOleCmd.Connection = myOleconn
                                            readOleCmd.CommandText = "INSERT INTO time_master (tm_tid, tm_eid, tm_wcid, tm_date, tm_type, tm_toid, tm_status, tm_in, tm_out, tm_hours, tm_ceid, tm_autoadd) VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                                            readOleCmd.Parameters.Add("?tm_tid", OleDbType.Integer).Value = tid
                                            readOleCmd.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                                            ' The work-centre value is sent as a 12-character Char
                                            ' parameter holding 0.
                                            readOleCmd.Parameters.Add("?tm_wcid", OleDbType.Char, 12).Value = 0
                                            readOleCmd.Parameters.Add("?tm_date", OleDbType.DBTimeStamp).Value = chkdate.ToString("yyyy-MM-dd 00:00:00")
                                            readOleCmd.Parameters.Add("?tm_type", OleDbType.Integer).Value = 1
                                            readOleCmd.Parameters.Add("?tm_toid", OleDbType.Integer).Value = ParmsConstants.HolidayTOID
                                            readOleCmd.Parameters.Add("?tm_status", OleDbType.Integer).Value = 1
                                            readOleCmd.Parameters.Add("?tm_in", OleDbType.DBTimeStamp).Value = Nothing
                                            readOleCmd.Parameters.Add("?tm_out", OleDbType.DBTimeStamp).Value = Nothing
                                            ' Same precedence as the MySQL branch: holiday hours,
                                            ' or employee hours when the holiday's value is 0.
                                            If ahHours = 0 Then
                                                readOleCmd.Parameters.Add("?tm_hours", OleDbType.Double).Value = holidayHours
                                            Else
                                                readOleCmd.Parameters.Add("?tm_hours", OleDbType.Double).Value = ahHours
                                            End If
                                            readOleCmd.Parameters.Add("?tm_ceid", OleDbType.Integer).Value = 0
                                            readOleCmd.Parameters.Add("?tm_autoadd", OleDbType.Integer).Value = 1

                                            readOleCmd.Prepare()
                                            Try
                                                ' A failed insert is logged by employee id and the
                                                ' loop goes on with the next employee. someadded is
                                                ' still set afterwards, so the success message can
                                                ' appear even when every insert failed.
                                                readOleCmd.ExecuteNonQuery()
                                            Catch ex As Exception
                                                'employee/timecard lock. skip
                                                If IsNothing(errorEmps) Then
                                                    ' errorEmps builds up a comma-separated id list,
                                                    ' e.g. "12" and then "12,57", which is passed to
                                                    ' EmployeeNameList below.
                                                    errorEmps = eid
                                                Else
                                                    errorEmps = errorEmps & "," & eid
                                                End If

                                            End Try
                                            someadded = True
                                        End If

                                    Next
                                End If
                            End If
                        Next
                    End If
                End If
                ' Closing does not clear ConnectionString, which is read again below to build the
                ' name lookup.
                myOleconn.Close()

            End If

            ' someadded is true when at least one insert ran on the MySQL path, or was attempted
            ' on the OleDb path. Otherwise, including when every employee already has its rows,
            ' the error message is shown instead.
            If someadded = True Then
                MessageBox.Show("Holiday hours for this pay period have been applied to timecards.", "Holiday Hours Applied", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Failed employees are gathered only on the OleDb path, so the follow-up list is
                ' shown only there.
                If SharedServices.SharedParms._ibmI = True Then
                    If IsNothing(errorEmps) Then
                    Else
                        Dim genericQuery As New DataCache.GenericDataRequests(myOleconn.ConnectionString)
                        ' EmployeeNameList receives the comma-separated ids; its result is split
                        ' on semicolons below, one entry per name.
                        Dim empNames As String = genericQuery.EmployeeNameList(errorEmps)

                        If IsNothing(empNames) Then
                            'skip
                        Else
                            Dim empStr As String() = empNames.Split(";")
                            Dim displayString As String = Nothing

                            ' The names are joined with a line break before every name but the
                            ' first.
                            For Each itm As String In empStr
                                If IsNothing(displayString) Then
                                    displayString = itm
                                Else
                                    displayString &= String.Format("{0} {1}", vbCrLf, itm)
                                End If
                            Next
                            If IsNothing(displayString) Then
                                'skip
                            Else
                                MessageBox.Show("Holiday hours for this pay period not applied to the following timecards." & displayString, "Holiday Hours Not Applied", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If

                End If


            Else
                ' Also reached when there are no eligible employees, no holidays, or no holidays
                ' inside the selected range.
                MessageBox.Show("We weren't able to apply any holiday hours for this pay period. Please verify your setup and try again.", "Holiday Hours Not Applied", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' skipSave is set only when the whole run finishes; a caught exception leaves it
            ' unchanged.
            skipSave = True
        Catch ex As Exception
            ' Closes whatever was opened. cn exists on both paths, and myOleconn is checked for
            ' Nothing because it is only created on the OleDb path.
            Err.Trap(ex, Me.Text, "AutoHolidays", False)
            cn.Close()
            If myOleconn IsNot Nothing Then myOleconn.Close()
        End Try
        ' Runs after both the normal path and the Catch block, so the busy state is always
        ' cleared.
        setBusy(False)
    End Sub
End Class
