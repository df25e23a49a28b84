Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices

''' <summary>
''' Who is punched in now: the time_master punches with an in and no out, with the hours since.
''' </summary>
Public Class PunchedIn
    ''' <summary>
    ''' Within this class, Err refers to this handler and not to the Visual Basic Err object.
    ''' </summary>
    Private Err As New ErrorHandler

    Private Sub PunchedIn_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.ico_clock
        GetPunchedIn()
    End Sub

    Private Sub ButtonRefresh_Click(sender As Object, e As EventArgs) Handles ButtonRefresh.Click
        GetPunchedIn()
    End Sub

    ''' <summary>
    ''' Runs on Load and on each Refresh. It rebuilds punched_in and then fills in each row's hours.
    ''' </summary>
    Private Sub GetPunchedIn()
        Dim iConn As OleDbConnection
        Dim iAdapter As OleDbDataAdapter

        Try
            ' The table is cleared first so a refresh replaces the rows rather than adding to
            ' them.
            Data.punched_in.Clear()
            If Not SharedParms._ibmI Then
                ' An open punch is one that is worked time (type 0), not status 9, and has an in
                ' time but no out time. The inner join leaves out punches whose tm_eid has no
                ' employee_master row.
                Using conn As New MySqlConnection(Parameters.ConnString), da As New MySqlDataAdapter("SELECT tm_tid AS pi_tid, tm_eid AS pi_eid, CONCAT(em_lastname, ', ', em_firstname) AS pi_name, tm_wcid AS pi_workcode, tm_in AS pi_in " &
                        "FROM time_master JOIN employee_master ON em_eid = tm_eid WHERE tm_type = 0 AND tm_status <> 9 AND tm_in IS NOT NULL AND tm_out IS NULL ORDER BY em_lastname, em_firstname", conn)
                    da.Fill(Data.punched_in)
                End Using
            Else
                iConn = New OleDbConnection(SharedParms.iSeriesConnSetup())
                ' On IBM i the names are trimmed and joined with nested two-argument concat calls
                ' to build the same "last, first" text.
                iAdapter = New OleDbDataAdapter("SELECT tm_tid AS pi_tid, tm_eid AS pi_eid, concat(concat(trim(em_lastname), ', '), trim(em_firstname)) AS pi_name, tm_wcid AS pi_workcode, tm_in AS pi_in " &
                        "FROM time_master JOIN employee_master ON em_eid = tm_eid WHERE tm_type = 0 AND tm_status <> 9 AND tm_in IS NOT NULL AND tm_out IS NULL ORDER BY em_lastname, em_firstname", iConn)
                iAdapter.Fill(Data.punched_in)
                iConn.Close()
            End If

            ' The punches carry the time clock's time: the server's, moved by the company's offset.
            Dim c As New Constants(Parameters.ConnString)
            ' The clock time is read once, so every row's hours are measured against the same
            ' instant.
            Dim clock As Date = New TimeServer.Time(Parameters.ConnString).CurrentTime(c.UTCOffset)
            For Each r As DataCache.Data.punched_inRow In Data.punched_in
                ' For example, an in time of 08:00 with a clock of 11:20 gives 3.33.
                r.pi_hours = Math.Round((clock - r.pi_in).TotalHours, 2)
            Next
        Catch ex As Exception
            Err.Trap(ex, Me.Name, "GetPunchedIn", False)
        End Try
    End Sub

End Class
