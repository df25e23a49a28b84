' Shared helpers for a time-keeping data layer. They round times to quarter hours, rewrite
' exported XML, book time off, save a connection setting, look up names and a support value, and
' parse timestamp text. The main path is AddTimeOff: it may check a leave balance against the
' requested hours, then writes one time_master row per calendar day from start to end, plus a
' time_changes request row for non-managers. It takes a MySQL path or an OleDb path depending on
' the _ibmI flag, and the OleDb connection is built from iSeriesConnSetup. XMLPrep and AddTimeOff
' report exceptions through the module's shared ErrorHandler, while several other helpers swallow
' failures and return a default.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports SharedServices

Imports DataCache.ModuleShared

Public Module ModuleShared

    Public mysqlUser As String
    Public mysqlPass As String

    ''' <summary>
    ''' Single ErrorHandler shared by every method here that traps exceptions; each Trap call passes
    ''' the module or feature name and the method name.
    ''' </summary>
    Dim err As New SharedServices.ErrorHandler


    ''' <summary>
    ''' Seconds are ignored and the date is kept, except when minutes 53–59 push the time into the
    ''' next hour. For example 10:52 becomes 10:45, 10:53 becomes 11:00, and 23:55 becomes 00:00 on
    ''' the following day.
    ''' </summary>
    Public Function RoundToQuarterHour(ByVal d As Date) As Date
        ' Starts as the current time, so any exception during rounding makes the function return
        ' Now rather than the input.
        Dim roundTime As Date = Now
        Try

            Dim strHour As String = d.ToString("HH")
            Dim strMin As String = d.ToString("mm")

            Dim blnIncrementHour As Boolean = False
            ' Each quarter mark takes the minutes within seven of it, so 7 rounds down to 00 and 8
            ' rounds up to 15.
            Select Case CInt(strMin)
                Case 0 To 7 : strMin = "00"
                Case 8 To 22 : strMin = "15"
                Case 23 To 37 : strMin = "30"
                Case 38 To 52 : strMin = "45"
                ' The extra hour is added after parsing instead of editing strHour, so hour 23
                ' rolls cleanly into the next day.
                Case 53 To 59 : strMin = "00" : blnIncrementHour = True
            End Select

            ' The string is implicitly converted to Date using the current culture's short date
            ' format. For example 3/5/2020 14:37 yields "3/5/2020 14:30:00".
            roundTime = String.Format("{0} {1}:{2}:00", d.ToShortDateString, strHour, strMin)
            If blnIncrementHour Then roundTime = roundTime.AddHours(1)

        Catch ex As Exception

        End Try

        Return roundTime

    End Function

    ''' <summary>
    ''' Copies the file at OldXML line by line into a new GUID-named file in the temp folder, then
    ''' deletes the original and returns the new path. Only lines that begin exactly with "&lt;Data"
    ''' or "&lt;/Data" are affected: each such whole line is replaced, so anything else on that line
    ''' is dropped, and indented lines are left unchanged.
    ''' </summary>
    Public Function XMLPrep(ByVal OldXML As String) As String

        Dim g As New Guid

        Dim fileNameNew As String = String.Format("{0}/{1}.xml", My.Computer.FileSystem.SpecialDirectories.Temp, Guid.NewGuid.ToString)

        Using sr As New System.IO.StreamReader(OldXML), sw As New System.IO.StreamWriter(fileNameNew)

            Try

                Dim st As String
                While Not sr.EndOfStream
                    st = sr.ReadLine()
                    ' Any tag starting with those characters, such as "<DataSet", also matches.
                    If st.StartsWith("<Data") Then st = "<node>"
                    If st.StartsWith("</Data") Then st = "</node>"
                    sw.WriteLine(st)
                End While

                ' Both streams are closed before the delete so the original file is no longer held
                ' open by the reader.
                sw.Close()

                sr.Close()

                System.IO.File.Delete(OldXML)

            Catch ex As Exception
                ' The new path is still returned after a trapped error, even if copying stopped
                ' partway or the original was not deleted.
                err.Trap(ex, "ModuleShared", "XMLPrep", False)
            End Try

        End Using

        Return fileNameNew

    End Function

    ''' <summary>
    ''' No return type is declared, so the result is an Object. It is "Vaca Exceeded" or "Sick
    ''' Exceeded" when a balance check fails, True when the writes finish, and False after any
    ''' exception.
    ''' </summary>
    Public Function AddTimeOff(ByVal ConnString As String, ByVal eid As String, ByVal toid As Integer, _
                               ByVal sDate As Date, ByVal eDate As Date, ByVal hours As Double, _
                               Optional ByVal kiosk As Boolean = False, Optional ByVal reason As String = Nothing,
                               Optional ByVal sickBal As Double = 0.0, Optional ByVal vacaBal As Double = 0.0,
                               Optional ByVal isManager As Boolean = False)

        Dim aCon As New Global.MySql.Data.MySqlClient.MySqlConnection
        Dim aCmd As New Global.MySql.Data.MySqlClient.MySqlCommand

        Dim newTid As Integer
        Dim workingDate As Date

        Dim cmd As OleDb.OleDbCommand
        Dim iConn As OleDbConnection
        Dim addLogId As OleDbDataReader

        Try

            If _ibmI Then iConn = New OleDbConnection(iSeriesConnSetup)

            ' get the number of days offset between start and end dates
            Dim ds As Integer = DateDiff(DateInterval.Day, sDate, eDate)

            ' A same-day request (ds = 0) keeps the hours unchanged. A request two days apart with
            ' 8 hours gives 16 for the balance check.
            Dim adjustedHours As Double = hours
            If ds <> 0 Then adjustedHours = hours * ds

            Dim c As New Constants(ConnString)

            ' The balance check runs only when the NegativeVaca setting, read through Constants
            ' from the same connection string, is on.
            If c.NegativeVaca Then

                Dim tt_type As Integer

                If Not _ibmI Then

                    aCon.ConnectionString = ConnString

                    If aCon.State <> ConnectionState.Open Then aCon.Open()

                    aCmd = New Global.MySql.Data.MySqlClient.MySqlCommand

                    aCmd.Connection = aCon

                    ' If no row matches, ExecuteScalar returns Nothing and CInt turns it into 0,
                    ' so the type is handled as vacation.
                    aCmd.CommandText = "SELECT tt_type FROM timeoff_types where tt_toid = ?tt_toid"
                    aCmd.Parameters.AddWithValue("?tt_toid", toid)

                    If aCon.State <> ConnectionState.Open Then aCon.Open()

                    aCmd.Prepare()

                    tt_type = CInt(aCmd.ExecuteScalar)

                    aCon.Close()

                Else

                    If iConn.State <> ConnectionState.Open Then iConn.Open()

                    cmd = New OleDbCommand
                    cmd.Connection = iConn

                    cmd.CommandText = "SELECT tt_type FROM timeoff_types where tt_toid = ?"
                    cmd.Parameters.Add("?tt_toid", OleDbType.Integer).Value = toid

                    cmd.Prepare()
                    tt_type = CInt(cmd.ExecuteScalar)

                End If

                ' Type 0 is checked against vacaBal and type 1 against sickBal, and any other type
                ' skips the check. A negative balance fails outright. Otherwise hours equal to the
                ' balance pass, so vacaBal 12 with 16 adjusted hours returns "Vaca Exceeded".
                Select Case tt_type

                    Case 0

                        If vacaBal < 0.0 Then
                            Return "Vaca Exceeded"
                        End If

                        If adjustedHours > vacaBal Then
                            Return "Vaca Exceeded"
                        End If

                    Case 1

                        If adjustedHours > sickBal Then
                            Return "Sick Exceeded"
                        End If

                        If sickBal < 0.0 Then
                            Return "Sick Exceeded"
                        End If

                End Select

            End If

            ' When the end date is before the start, no rows are written but the function still
            ' reaches Return True.
            If ds >= 0 Then

                workingDate = sDate

                If Not _ibmI Then

                    aCon.ConnectionString = ConnString
                    aCon.Open()

                    ' The loop runs until ds is set to -1 after workingDate passes eDate, giving
                    ' one row per calendar day with both ends included.
                    While ds <> -1

                        aCmd = New Global.MySql.Data.MySqlClient.MySqlCommand

                        aCmd.Connection = aCon

                        ' The new id is the current maximum plus one, or 1 when the table is
                        ' empty. The scalar is run a second time to compute the sum.
                        aCmd.CommandText = "SELECT MAX(tm_tid) FROM time_master"
                        aCmd.Prepare()

                        If IsDBNull(aCmd.ExecuteScalar) Then
                            newTid = 1
                        Else
                            newTid = aCmd.ExecuteScalar + 1
                        End If

                        aCmd = New Global.MySql.Data.MySqlClient.MySqlCommand

                        aCmd.Connection = aCon

                        aCmd.CommandText = "INSERT INTO time_master (tm_tid, tm_eid, tm_wcid, tm_date, tm_type, tm_toid, tm_status, tm_hours, tm_ceid) " & _
                                            "VALUES(?tm_tid, ?tm_eid, ?tm_wcid, ?tm_date, ?tm_type, ?tm_toid, ?tm_status, ?tm_hours, ?tm_ceid)"

                        aCmd.Parameters.AddWithValue("?tm_tid", newTid)
                        aCmd.Parameters.AddWithValue("?tm_eid", eid)
                        aCmd.Parameters.AddWithValue("?tm_wcid", 0)
                        ' Each day is stored at midnight with the per-day hours, not the adjusted
                        ' total used in the balance check.
                        aCmd.Parameters.AddWithValue("?tm_date", workingDate.ToString("yyyy-MM-dd 00:00:00"))
                        aCmd.Parameters.AddWithValue("?tm_type", 1)
                        aCmd.Parameters.AddWithValue("?tm_toid", toid)
                        aCmd.Parameters.AddWithValue("?tm_status", 1)
                        aCmd.Parameters.AddWithValue("?tm_hours", hours)
                        aCmd.Parameters.AddWithValue("?tm_ceid", 0)

                        aCmd.Prepare()

                        aCmd.ExecuteNonQuery()

                        ' A request record is written only for non-managers, and only when the
                        ' call comes from a kiosk or client time-off requests are enabled.
                        If Not isManager Then

                            If kiosk Or c.ClientRequestTimeoff Then

                                aCmd = New Global.MySql.Data.MySqlClient.MySqlCommand

                                aCmd.Connection = aCon

                                ' REPLACE overwrites any existing row that clashes on a unique key
                                ' instead of failing. tc_ceid receives the employee id here, while
                                ' time_master's tm_ceid is 0.
                                aCmd.CommandText = "REPLACE INTO time_changes (tc_tid, tc_changed, tc_toid, tc_hours, tc_ceid, tc_reason, tc_request) " & _
                                                    "VALUES(?tc_tid, ?tc_changed, ?tc_toid, ?tc_hours, ?tc_ceid, ?tc_reason, 1)"
                                aCmd.Parameters.AddWithValue("?tc_tid", newTid)
                                aCmd.Parameters.AddWithValue("tc_changed", Date.Now)
                                aCmd.Parameters.AddWithValue("tc_toid", toid)
                                aCmd.Parameters.AddWithValue("?tc_hours", hours)
                                aCmd.Parameters.AddWithValue("?tc_ceid", eid)
                                aCmd.Parameters.AddWithValue("?tc_reason", reason)

                                aCmd.Prepare()
                                aCmd.ExecuteNonQuery()

                            End If
                        End If

                        workingDate = workingDate.AddDays(1)

                        ' Month, day and year are rebuilt into strings to drop the time of day, so
                        ' an eDate at 17:00 still includes a workingDate of the same day. The
                        ' parse follows the current culture's order.
                        If CDate(workingDate.Month & "/" & workingDate.Day & "/" & workingDate.Year) > CDate(eDate.Month & "/" & eDate.Day & "/" & eDate.Year) Then
                            ds = -1
                        Else
                            ds = DateDiff(DateInterval.Day, workingDate, eDate)
                        End If

                    End While

                    aCmd.Dispose()
                    aCon.Dispose()

                Else

                    ' ---------------------------------------------------------------------------------------------------------
                    ' This block is for iSeries
                    ' ---------------------------------------------------------------------------------------------------------

                    While ds <> -1

                        ' The OleDb loop mirrors the MySQL loop, reopening iConn if it has been
                        ' closed.
                        cmd = New OleDbCommand
                        cmd.Connection = iConn
                        If iConn.State <> ConnectionState.Open Then iConn.Open()

                        cmd.CommandText = "SELECT MAX(tm_tid) FROM time_master"
                        cmd.Prepare()

                        If IsDBNull(cmd.ExecuteScalar) Then
                            newTid = 1
                        Else
                            newTid = cmd.ExecuteScalar + 1
                        End If

                        cmd = New OleDbCommand
                        cmd.Connection = iConn

                        cmd.CommandText = "INSERT INTO time_master (tm_tid, tm_eid, tm_wcid, tm_date, tm_type, tm_toid, tm_status, tm_hours, tm_ceid) " & _
                                            "VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?)"
                        ' OleDb parameters are positional and their names are ignored, so the
                        ' order of the Add calls must match the order of the ? markers.
                        cmd.Parameters.Add("?tm_tid", OleDbType.Integer).Value = newTid
                        cmd.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                        cmd.Parameters.Add("?tm_wcid", OleDbType.Integer).Value = 0
                        cmd.Parameters.Add("?tm_date", OleDbType.DBTimeStamp).Value = workingDate.ToString("yyyy-MM-dd 00:00:00")
                        cmd.Parameters.Add("?tm_type", OleDbType.Integer).Value = 1
                        cmd.Parameters.Add("?tm_toid", OleDbType.Integer).Value = toid
                        cmd.Parameters.Add("?tm_status", OleDbType.Integer).Value = 1
                        cmd.Parameters.Add("?tm_hours", OleDbType.Double).Value = hours
                        cmd.Parameters.Add("?tm_ceid", OleDbType.Integer).Value = 0

                        cmd.Prepare()
                        cmd.ExecuteNonQuery()

                        If Not isManager Then

                            If kiosk Or c.ClientRequestTimeoff Then
                                ' The update is attempted first. If it throws, the Catch inserts a
                                ' new request row instead, and an update that merely matches no
                                ' row does not throw.
                                Try
                                    cmd = New OleDbCommand
                                    cmd.Connection = iConn

                                    cmd.CommandText = "update time_changes set tc_tid=?, tc_changed=?, tc_toid=?, tc_hours=?, tc_ceid=?, tc_reason=?, tc_request=1 where tc_tid=?"
                                    ' On this path tc_changed keeps only the date at midnight,
                                    ' whereas the MySQL path stores Date.Now with its time.
                                    cmd.Parameters.Add("tc_changed", OleDbType.DBTimeStamp).Value = Date.Now.ToString("yyyy-MM-dd 00:00:00")
                                    cmd.Parameters.Add("tc_toid", OleDbType.Integer).Value = toid
                                    cmd.Parameters.Add("?tc_hours", OleDbType.Integer).Value = hours

                                    cmd.Parameters.Add("?tc_ceid", OleDbType.Integer).Value = eid

                                    cmd.Parameters.Add("?tc_reason", OleDbType.Char, 252).Value = reason
                                    cmd.Parameters.Add("?tc_tid", OleDbType.Integer).Value = newTid

                                    cmd.Prepare()
                                    cmd.ExecuteNonQuery()
                                Catch
                                    cmd = New OleDbCommand
                                    cmd.Connection = iConn
                                    cmd.CommandText = "insert INTO time_changes (tc_tid, tc_changed, tc_toid, tc_hours, tc_ceid, tc_reason, tc_request) " & _
                                                    "VALUES(?, ?, ?, ?, ?, ?, 1)"
                                    cmd.Parameters.Add("?tm_tid", OleDbType.Integer).Value = newTid
                                    cmd.Parameters.Add("tc_changed", OleDbType.DBTimeStamp).Value = Date.Now.ToString("yyyy-MM-dd 00:00:00")
                                    cmd.Parameters.Add("tc_toid", OleDbType.Integer).Value = toid
                                    cmd.Parameters.Add("?tc_hours", OleDbType.Double).Value = hours
                                    cmd.Parameters.Add("?tc_ceid", OleDbType.Integer).Value = eid
                                    cmd.Parameters.Add("?tc_reason", OleDbType.Char, 252).Value = reason
                                    cmd.Prepare()
                                    cmd.ExecuteNonQuery()
                                End Try

                            End If
                        End If

                        workingDate = workingDate.AddDays(1)

                        If CDate(workingDate.Month & "/" & workingDate.Day & "/" & workingDate.Year) > CDate(eDate.Month & "/" & eDate.Day & "/" & eDate.Year) Then
                            ds = -1
                        Else
                            ds = DateDiff(DateInterval.Day, workingDate, eDate)
                        End If

                    End While

                    ' The connection is closed and disposed only once the loop completes.
                    iConn.Close()

                    cmd.Dispose()
                    iConn.Dispose()

                End If

            End If


            ' Reached after all days are written, or directly when the end date precedes the
            ' start.
            Return True

        Catch ex As Exception

            ' No transaction is used, so rows inserted before an exception stay in place while the
            ' caller receives False.
            err.Trap(ex, "Add Time Off", "AddTimeOff", False)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Writes the value to the mysqlConnectionString setting and saves the settings straight away.
    ''' </summary>
    Public Sub setConnectionString(ByVal connString)

        My.Settings("mysqlConnectionString") = connString
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Returns the machine name, or Nothing if reading it throws.
    ''' </summary>
    Public Function getComputerName()

        Dim localComputerName As String = Nothing

        Try

            localComputerName = System.Environment.MachineName

        Catch ex As Exception

        End Try

        Return localComputerName

    End Function

    ''' <summary>
    ''' Opens c if it is not already open and leaves it open afterwards. The result is "Last,
    ''' First". The default text survives only when an exception occurs, because a missing employee
    ''' makes ExecuteScalar return Nothing, which replaces rv.
    ''' </summary>
    Public Function getEmployeeName(ByVal EID As Long, ByVal c As OleDbConnection)

        Dim cmd As OleDbCommand
        Dim rv As String = "Employee Not Found"

        Try

            cmd = New OleDbCommand
            cmd.Connection = c
            If c.State <> ConnectionState.Open Then c.Open()

            ' CONCAT is nested because each call joins just two values: last name with ", ", then
            ' that with the first name.
            cmd.CommandText = "select concat(concat(em_lastname, ', ' ), em_firstname) as ename from employee_master where em_eid = ?"
            cmd.Parameters.Add("?em_eid", OleDbType.Integer).Value = EID

            cmd.Prepare()

            rv = cmd.ExecuteScalar

        Catch ex As Exception

        End Try

        Return rv

    End Function

    ''' <summary>
    ''' Runs the settingsPW stored procedure over a connection string built from fixed values rather
    ''' than the saved setting. It returns the first column of the first row, or Nothing when an
    ''' exception is swallowed and the function ends without a Return.
    ''' </summary>
    Public Function getSupportPassword()

        Try

            Dim aCon As New Global.MySql.Data.MySqlClient.MySqlConnection
            Dim aCmd As New Global.MySql.Data.MySqlClient.MySqlCommand

            aCon.ConnectionString = String.Format("Data Source={0};Database={1};User ID={2};Password={3};", _
                                            "timesupport.example", "apcupdate", "supportuser", "<password>")
            If aCon.State <> ConnectionState.Open Then aCon.Open()

            aCmd = New Global.MySql.Data.MySqlClient.MySqlCommand

            aCmd.Connection = aCon
            aCmd.CommandType = CommandType.StoredProcedure

            aCmd.CommandText = "settingsPW"

            Return aCmd.ExecuteScalar

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Expects "yyyy-MM-dd HH:mm:ss" read at fixed positions, so separators are never checked.
    ''' Input shorter than 19 characters returns DateTime.MinValue. Non-digits at the number
    ''' positions make the implicit Integer conversion throw to the caller, since there is no Try
    ''' here.
    ''' </summary>
    Public Function DecodeTimestamp(ByVal i As String) As DateTime

        Dim dateVal As DateTime = DateTime.MinValue
        Dim timestamp As String = Nothing

        If i.Length >= 19 Then

            Dim myYear As Integer = i.Substring(0, 4)
            Dim myMonth As Integer = i.Substring(5, 2)
            Dim myDay As Integer = i.Substring(8, 2)
            Dim myHour As Integer = i.Substring(11, 2)
            Dim myMin As Integer = i.Substring(14, 2)
            Dim mySec As Integer = i.Substring(17, 2)

            ' Zero parts become 1, so "0000-00-00 00:00:00" turns into 1/1/1. That value then
            ' fails the range test below and yields MinValue.
            If myMonth = 0 Then myMonth = 1
            If myDay = 0 Then myDay = 1
            If myYear = 0 Then myYear = 1

            ' The text is built in month/day/year order, so "2021-03-04 05:06:07" becomes
            ' "3/4/2021 5:6:7". IsDate and CDate interpret it using the current culture.
            timestamp = "" & myMonth & "/" & myDay & "/" & myYear & " " & myHour & ":" & myMin & ":" & mySec

            ' validate the date

            If IsDate(timestamp) Then

                ' Both bounds are strict, so only dates after 1900-01-01 and before 2499-12-31 are
                ' accepted. Anything outside returns MinValue.
                If CDate(timestamp) > CDate("01/01/1900") And CDate(timestamp) < CDate("12/31/2499") Then
                    dateVal = CDate(timestamp)
                End If

            End If

        End If

        Return dateVal

    End Function


End Module
