' Reads, tests, sets and logs the lockout flag of a payroll period, against either a MySQL
' database or an IBM i database reached through OleDb. Each method picks its backend from the
' shared flag SharedServices.SharedParms._ibmI, opens its own connection, runs its commands and
' disposes them in Finally, so no connection outlives a call. The constructor loads the enclosing
' period once into read-only properties. isPRLocked re-reads the flag on every call, LockPR
' changes it, and logPRLock writes an audit row to payroll_locking. Exceptions go to an
' ErrorHandler instead of reaching the caller.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

Public Class PayrollPeriod
    ''' <summary>
    ''' Every method sends its caught exceptions to this handler, so callers never see them and must
    ''' judge success from the results.
    ''' </summary>
    Dim Err As New SharedServices.ErrorHandler
    ''' <summary>
    ''' These three fields are set only by the constructor. If its query fails before assignment,
    ''' they keep their defaults: DateTime.MinValue and False.
    ''' </summary>
    Private sDate As DateTime
    Private eDate As DateTime
    Private pLockout As Boolean
    ''' <summary>
    ''' These properties show the period as loaded at construction. A later LockPR call does not
    ''' refresh PRLockout.
    ''' </summary>
    Public ReadOnly Property StartingDate As DateTime
        Get
            Return sDate
        End Get
    End Property

    Public ReadOnly Property EndingDate As DateTime
        Get
            Return eDate
        End Get
    End Property

    Public ReadOnly Property PRLockout As Boolean
        Get
            Return pLockout
        End Get
    End Property

    ''' <summary>
    ''' Looks for a period that encloses the whole requested range. For a period running from day 1
    ''' to day 14, a request for days 3 to 10 matches, but a request for days 10 to 20 does not,
    ''' because its end passes the period's end. ConnString is used only on the MySQL path.
    ''' </summary>
    Public Sub New(ByVal ConnString As String, ByVal startDate As Date, ByVal endDate As Date, Optional _ibmi As Boolean = False, Optional timecardExport As Boolean = False)
        Dim conn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim rdr As MySqlDataReader
        Dim iSeriesConn As OleDb.OleDbConnection
        Dim iSeriesCmd As OleDb.OleDbCommand
        Try


            ' The backend is chosen by the shared flag, not by the _ibmi argument.
            If SharedServices.SharedParms._ibmI = False Then
                conn.ConnectionString = ConnString
                conn.Open()
                cmd.Connection = conn
                cmd.CommandText =
                    "SELECT pp_sdate, pp_edate, pp_lockout FROM payroll_periods WHERE pp_sdate <= ?startDate AND pp_edate >= ?endDate"

                cmd.Parameters.AddWithValue("?startDate", startDate)
                cmd.Parameters.AddWithValue("?endDate", endDate)
                cmd.Prepare()
                rdr = cmd.ExecuteReader
                ' If several periods enclose the range, only the first row returned is used.
                If rdr.HasRows Then
                    rdr.Read()
                    sDate = rdr("pp_sdate")
                    eDate = rdr("pp_edate")
                    ' The column value is implicitly converted to Boolean, so any nonzero value
                    ' reads as locked.
                    pLockout = rdr("pp_lockout")

                Else

                    ' With no matching period, the window falls back to a 14-day span that starts
                    ' at the current moment, time of day included, and ends 13 days later at the
                    ' same time.
                    sDate = DateTime.Now

                    eDate = DateTime.Now.AddDays(13)
                    pLockout = False
                End If
                rdr.Close()
            Else
                iSeriesConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                iSeriesCmd = New OleDb.OleDbCommand
                ' For a timecard export on IBM i, the constructor returns before querying. The
                ' dates stay at DateTime.MinValue and the lockout stays False, while Finally still
                ' disposes the objects just created.
                If timecardExport = True Then
                    Exit Sub
                End If
                Try
                    iSeriesConn.Open()
                    iSeriesCmd.Connection = iSeriesConn


                    iSeriesCmd.CommandText =
                    "SELECT pp_sdate, pp_edate, pp_lockout FROM payroll_periods WHERE pp_sdate <= ? AND pp_edate >= ?"
                    ' OleDb binds the ? markers by position, so the order of these Add calls must
                    ' match the SQL. The parameter names are ignored.
                    iSeriesCmd.Parameters.Add("?startDate", OleDbType.DBTimeStamp).Value =
                    startDate
                    iSeriesCmd.Parameters.Add("?endDate", OleDbType.DBTimeStamp).Value =
                    endDate

                    iSeriesCmd.Prepare()
                    Dim iSeriesRdr As OleDbDataReader = iSeriesCmd.ExecuteReader

                    If iSeriesRdr.HasRows Then
                        iSeriesRdr.Read()

                        ' Keeps the first ten characters of the value's text form and converts
                        ' them back to a date. When the text starts with the day part, this drops
                        ' the time. Text shorter than ten characters throws and is caught below.
                        sDate = iSeriesRdr("pp_sdate").ToString.Substring(0, 10)
                        eDate = iSeriesRdr("pp_edate").ToString.Substring(0, 10)
                        pLockout = iSeriesRdr("pp_lockout")

                    Else

                        sDate = DateTime.Now

                        eDate = DateTime.Now.AddDays(13)
                        pLockout = False
                    End If
                    iSeriesRdr.Close()
                    iSeriesConn.Close()
                Catch ex As Exception
                    Err.Trap(ex, "EmployeeLoader", "New", False)
                End Try
            End If
        Catch ex As Exception
            Err.Trap(ex, "EmployeeLoader", "New", False)
        Finally
            ' The MySQL and OleDb objects are disposed here.
            cmd.Dispose()
            If iSeriesCmd IsNot Nothing Then iSeriesCmd.Dispose()
            If iSeriesConn IsNot Nothing Then iSeriesConn.Dispose()

            conn.Dispose()


        End Try
    End Sub

    ''' <summary>
    ''' Has no As clause, so it returns a boxed Boolean as Object. It uses the same enclosing-range
    ''' test as the constructor.
    ''' </summary>
    Public Function isPRLocked(ByVal ConnString As String, ByVal startDate As Date, ByVal endDate As Date)
        Dim iSeriesConn As OleDb.OleDbConnection
        Dim iSeriesCmd As OleDb.OleDbCommand

        Dim conn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Try
            If SharedServices.SharedParms._ibmI = False Then
                conn.ConnectionString = ConnString
                conn.Open()
                cmd.Connection = conn
                cmd.CommandText = "select pp_lockout from payroll_periods WHERE pp_sdate <= ?pp_sdate AND pp_edate >= ?pp_edate"
                ' pp_sdate and pp_edate are dates: the days are compared, not the times.
                cmd.Parameters.AddWithValue("?pp_sdate", startDate.Date)
                cmd.Parameters.AddWithValue("?pp_edate", endDate.Date)
                cmd.Prepare()
                ' ExecuteScalar returns only the first column of the first row. With no matching
                ' period it returns Nothing, which fails the comparison with 1 and reports not
                ' locked.
                Dim result = cmd.ExecuteScalar
                If result = 1 Then
                    isPRLocked = True
                Else
                    isPRLocked = False
                End If
            Else
                iSeriesConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                iSeriesCmd = New OleDb.OleDbCommand
                iSeriesConn.Open()
                iSeriesCmd.Connection = iSeriesConn
                iSeriesCmd.CommandText = "select pp_lockout from payroll_periods WHERE pp_sdate <= ? AND pp_edate >= ?"
                ' pp_sdate and pp_edate are dates: the days are compared, not the times.
                iSeriesCmd.Parameters.Add("?startDate", OleDbType.DBTimeStamp).Value = startDate.Date
                iSeriesCmd.Parameters.Add("?endDate", OleDbType.DBTimeStamp).Value = endDate.Date

                iSeriesCmd.Prepare()
                Dim iSeriesResult = iSeriesCmd.ExecuteScalar
                If iSeriesResult = 1 Then
                    isPRLocked = True
                Else
                    isPRLocked = False
                End If
            End If


        Catch ex As Exception
            Err.Trap(ex, "EmployeeLoader", "New", False)
            ' Any failure is reported as locked.
            isPRLocked = True
        Finally
            cmd.Dispose()
            conn.Dispose()
            If iSeriesCmd IsNot Nothing Then iSeriesCmd.Dispose()
            If iSeriesConn IsNot Nothing Then iSeriesConn.Dispose()


        End Try

    End Function

    ''' <summary>
    ''' On MySQL this only updates payroll_periods. On IBM i it also updates the matching
    ''' time_master rows and inserts an audit row. All three statements share one open connection
    ''' and run in that order. An exception in a later statement leaves the earlier statements'
    ''' changes in place.
    ''' </summary>
    Public Sub LockPR(ByVal ConnString As String, ByVal startDate As Date, ByVal endDate As Date, ByVal lockStatus As Boolean, ByVal eid As Long, ByVal proc As String)
        Dim conn As New MySqlConnection
        Dim cmd As New MySqlCommand

        Dim iSeriesConn As OleDb.OleDbConnection
        Dim iSeriesCmd As OleDb.OleDbCommand
        Try
            If SharedServices.SharedParms._ibmI = False Then
                conn.ConnectionString = ConnString
                conn.Open()
                cmd.Connection = conn
                ' Every period that encloses the whole range is updated, not just the first.
                cmd.CommandText =
                    "update payroll_periods set pp_lockout= ?pp_lockout WHERE pp_sdate <= ?startDate AND pp_edate >= ?endDate"
                cmd.Parameters.AddWithValue("?pp_lockout", lockStatus)
                cmd.Parameters.AddWithValue("?startDate", startDate)
                cmd.Parameters.AddWithValue("?endDate", endDate)
                cmd.Prepare()
                cmd.ExecuteNonQuery()
            Else
                iSeriesConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                iSeriesCmd = New OleDb.OleDbCommand
                iSeriesConn.Open()
                iSeriesCmd.Connection = iSeriesConn
                iSeriesCmd.CommandText =
                    "update payroll_periods set pp_lockout= ? WHERE pp_sdate <= ? AND pp_edate >= ?"
                iSeriesCmd.Parameters.Add("?pp_lockout", OleDbType.Integer).Value = lockStatus
                iSeriesCmd.Parameters.Add("?startDate", OleDbType.DBTimeStamp).Value = startDate
                iSeriesCmd.Parameters.Add("?endDate", OleDbType.DBTimeStamp).Value = endDate
                iSeriesCmd.Prepare()
                iSeriesCmd.ExecuteNonQuery()
                ' The time_master statement embeds the flag as literal text, so the Boolean is
                ' turned into 1 or 0 here first.
                Dim lockTime As Integer
                If lockStatus = True Then
                    lockTime = 1
                Else
                    lockTime = 0
                End If
                ' Each later statement gets a fresh command, so no parameters carry over from the
                ' one before. The Finally block disposes only the last command assigned.
                iSeriesCmd = New OleDbCommand
                iSeriesCmd.Connection = iSeriesConn
                ' BETWEEN includes both end dates. In the "MM/dd/yyyy" format, "/" is replaced by
                ' the current culture's date separator.
                iSeriesCmd.CommandText = String.Format("update time_master set tm_lockout= {0} WHERE tm_date between '{1}' and '{2}'", lockTime, startDate.ToString("MM/dd/yyyy"), endDate.ToString("MM/dd/yyyy"))
                iSeriesCmd.Prepare()
                iSeriesCmd.ExecuteNonQuery()
                iSeriesCmd = New OleDbCommand
                iSeriesCmd.Connection = iSeriesConn
                iSeriesCmd.CommandText = "insert into payroll_locking (pl_eid,pl_sdate,pl_edate,pl_curdate,pl_lock,pl_loc) Values(?,?,?,?,?,?) "
                iSeriesCmd.Parameters.Add("?pl_eid", OleDbType.BigInt).Value = eid
                ' Both period bounds are stored at midnight. pl_curdate keeps the current time of
                ' day, unlike logPRLock, which stores midnight.
                iSeriesCmd.Parameters.Add("?pl_sdate", OleDbType.DBTimeStamp).Value = startDate.ToString("yyyy-MM-dd 00:00:00")
                iSeriesCmd.Parameters.Add("?pl_edate", OleDbType.DBTimeStamp).Value = endDate.ToString("yyyy-MM-dd 00:00:00")
                iSeriesCmd.Parameters.Add("?pl_curdate", OleDbType.DBTimeStamp).Value = Now.ToString("yyyy-MM-dd HH:mm:ss")
                Dim lockText As String = "PR Locked"
                If lockStatus = False Then
                    lockText = "PR Unlocked"
                End If
                ' The parameter name is ignored because binding is by position. This value fills
                ' pl_lock with "PR Locked" or "PR Unlocked".
                iSeriesCmd.Parameters.Add("?pp_lockout", OleDbType.VarChar, 45).Value = lockText
                iSeriesCmd.Parameters.Add("?pl_loc", OleDbType.VarChar, 45).Value = proc
                iSeriesCmd.Prepare()
                iSeriesCmd.ExecuteNonQuery()
                iSeriesConn.Close()
            End If


        Catch ex As Exception
            Err.Trap(ex, "EmployeeLoader", "New", False)

        Finally
            cmd.Dispose()
            If iSeriesCmd IsNot Nothing Then iSeriesCmd.Dispose()
            If iSeriesConn IsNot Nothing Then iSeriesConn.Dispose()

            conn.Dispose()


        End Try
    End Sub
    ''' <summary>
    ''' Has no return value assigned, so callers receive Nothing. On MySQL it uses REPLACE INTO,
    ''' which overwrites an existing row that has the same unique key. On IBM i a plain INSERT adds
    ''' a new row each time.
    ''' </summary>
    Public Function logPRLock(ByVal ConnString As String, ByVal eid As String, ByVal sDate As DateTime, ByVal eDate As DateTime, ByVal lockStatus As String, ByVal callingLoc As String)
        Dim conn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim iSeriesConn As OleDb.OleDbConnection
        Dim iSeriesCmd As OleDb.OleDbCommand
        Try
            If SharedServices.SharedParms._ibmI = False Then
                cmd = New MySqlCommand
                conn.ConnectionString = ConnString
                conn.Open()
                cmd.Connection = conn
                cmd.CommandText = "REPLACE INTO payroll_locking (pl_eid, pl_sDate, pl_eDate, pl_curDate, pl_lock, pl_loc) VALUES(?pl_eid, ?pl_sDate, ?pl_eDate, ?pl_curDate, ?pl_lock, ?pl_loc)"
                cmd.Parameters.AddWithValue("?pl_eid", eid)
                cmd.Parameters.AddWithValue("pl_sDate", sDate.ToString("yyyy-MM-dd 00:00:00"))
                cmd.Parameters.AddWithValue("pl_eDate", eDate.ToString("yyyy-MM-dd 00:00:00"))
                ' pl_curDate stores today's date at midnight, so two calls on the same day write
                ' the same timestamp.
                cmd.Parameters.AddWithValue("?pl_curDate", Date.Now.ToString("yyyy-MM-dd 00:00:00"))
                cmd.Parameters.AddWithValue("?pl_lock", lockStatus)
                cmd.Parameters.AddWithValue("?pl_loc", callingLoc)
                cmd.Prepare()
                cmd.ExecuteNonQuery()
                cmd.Dispose()
                conn.Dispose()
            Else
                iSeriesConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                iSeriesCmd = New OleDb.OleDbCommand
                iSeriesConn.Open()
                iSeriesCmd.Connection = iSeriesConn
                iSeriesCmd.CommandText = "insert INTO payroll_locking (pl_eid, pl_sDate, pl_eDate, pl_curDate, pl_lock, pl_loc) VALUES(?, ?, ?, ?, ?, ?)"
                ' eid arrives as a String but is bound as BigInt, so a non-numeric value fails at
                ' execution and is trapped below.
                iSeriesCmd.Parameters.Add("?pl_eid", OleDbType.BigInt).Value = eid
                iSeriesCmd.Parameters.Add("pl_sDate", OleDbType.DBTimeStamp).Value = sDate.ToString("yyyy-MM-dd 00:00:00")
                iSeriesCmd.Parameters.Add("pl_eDate", OleDbType.DBTimeStamp).Value = eDate.ToString("yyyy-MM-dd 00:00:00")
                iSeriesCmd.Parameters.Add("?pl_curDate", OleDbType.DBTimeStamp).Value = DateTime.Now.ToString("yyyy-MM-dd 00:00:00")
                ' Both text values are sent as fixed-width 47-character Char parameters.
                iSeriesCmd.Parameters.Add("?pl_lock", OleDbType.Char, 47).Value = lockStatus
                iSeriesCmd.Parameters.Add("?pl_loc", OleDbType.Char, 47).Value = callingLoc
                iSeriesCmd.Prepare()
                iSeriesCmd.ExecuteNonQuery()
                iSeriesConn.Close()
                iSeriesCmd.Dispose()
                iSeriesConn.Dispose()
            End If


        Catch ex As Exception
            Err.Trap(ex, "PR Lock", "logPRLock", True)

        Finally
            ' MySQL objects already disposed in the Try block are disposed again here. A second
            ' Dispose call is allowed on these classes.
            cmd.Dispose()
            conn.Dispose()
            If iSeriesCmd IsNot Nothing Then iSeriesCmd.Dispose()
            If iSeriesConn IsNot Nothing Then iSeriesConn.Dispose()
        End Try
    End Function
End Class
