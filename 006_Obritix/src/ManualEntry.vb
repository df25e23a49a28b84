Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

''' <summary>
''' Adds a punch by hand for the employee EmployeeManager picked: a new time_master row (worked
''' time, active) for the day, in and out times, work code and note, its id the next after the
''' highest tm_tid, tm_ceid the manager who entered it. Closes with OK once saved.
''' </summary>
Public Class ManualEntry

    ''' <summary>
    ''' Within this class, Err refers to this handler and not to the Visual Basic Err object. Each
    ''' Trap call below reports a failure with the form's name and a step label.
    ''' </summary>
    Private Err As New SharedServices.ErrorHandler

    ''' <summary>
    ''' Filled by the caller through EmployeeID before the dialog is shown, and written as tm_eid.
    ''' If the caller never sets it, it keeps its default of 0.
    ''' </summary>
    Dim eid As Long
    Dim ename As String
    ''' <summary>
    ''' Used only in the title. With an export of "1042", the title reads "Manual Entry - (1042) "
    ''' followed by the name.
    ''' </summary>
    Dim export As String
    ''' <summary>
    ''' Stored as tm_ceid. It is held as a string and passed as it stands to both providers.
    ''' </summary>
    Dim mgrid As String

    ''' <summary>
    ''' All four setters must be called before the dialog is shown: Load reads export and ename, and
    ''' OK reads eid and mgrid.
    ''' </summary>
    Public WriteOnly Property EmployeeID() As Long
        Set(ByVal value As Long)
            eid = value
        End Set
    End Property

    Public WriteOnly Property EmployeeName() As String
        Set(ByVal value As String)
            ename = value
        End Set
    End Property

    Public WriteOnly Property EmployeeExport() As String
        Set(ByVal value As String)
            export = value
        End Set
    End Property

    Public WriteOnly Property ManagerID() As String
        Set(ByVal value As String)
            mgrid = value
        End Set
    End Property

    Private Sub ManualEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title is built from export and ename, so the caller has to set them before Show or
        ' ShowDialog raises Load.
        Me.Text = String.Format("Manual Entry - ({0}) {1}", export, ename)
        Me.Icon = My.Resources.ico_clock
        GetWorkcodes()
        ' Bound once filled: Mono's list keeps no item selected for rows added after binding.
        ComboWorkcode.DataSource = workcode_master
    End Sub

    ''' <summary>
    ''' The Cancel result tells the caller that no row was written.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Active work codes for the list.
    ''' </summary>
    Private Sub GetWorkcodes()
        ' The MySQL connection is always created so the Finally block can dispose it on either
        ' path. The OleDb one exists only on the IBM i path, hence the ?. there.
        Dim cn As New MySqlConnection
        Dim i5cn As OleDbConnection

        ' Only codes with status 1 are listed. Both providers run this same SQL text.
        Dim sqlWorkcodes As String = "SELECT wm_wcid, wm_desc FROM workcode_master WHERE wm_status = 1 ORDER BY wm_wcid"

        Try
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                Dim da As New MySqlDataAdapter(sqlWorkcodes, cn)
                ' Fill opens and closes the closed connection by itself, which is why neither path
                ' calls Open. The rows go into the dataset's workcode_master table, which Load
                ' then binds.
                da.Fill(Data.Tables("workcode_master"))
            Else
                i5cn = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                Dim da As New OleDbDataAdapter(sqlWorkcodes, i5cn)
                da.Fill(Data.Tables("workcode_master"))
            End If

        Catch ex As Exception
            ' After a failure the list is empty. SelectedValue is then Nothing, and OK stores ""
            ' as the work code.
            Err.Trap(ex, Name, "GetWorkcodes", False)
        Finally
            cn.Dispose()
            i5cn?.Dispose()
        End Try

    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' Only the day is taken from the date picker; the time pickers supply the hour and minute.
        Dim tmDate As Date = DateTimeDate.Value.Date
        ' To the minute, as the pickers show them.
        Dim tmIn As Date = tmDate.AddHours(DateTimeIn.Value.Hour).AddMinutes(DateTimeIn.Value.Minute)
        ' In and out fall on the same day. A shift past midnight, such as 22:00 to 02:00, gives an
        ' out time earlier than the in time and is refused below.
        Dim tmOut As Date = tmDate.AddHours(DateTimeOut.Value.Hour).AddMinutes(DateTimeOut.Value.Minute)

        ' Equal times are refused too, so the hours stored are always above zero.
        If tmOut <= tmIn Then
            MessageBox.Show("You must select an out time that is later than the in time", "Invalid Time Range",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The punch's hours, to two places: 8:00 to 12:20 gives 4.33.
        Dim hours As Double = Math.Round((tmOut - tmIn).TotalHours, 2)
        ' With no work code selected, tm_wcid is stored as "".
        Dim wcid As String = If(ComboWorkcode.SelectedValue, "")
        Dim nextTid As Long

        Dim cn As New MySqlConnection
        Dim cm As MySqlCommand
        Dim i5cn As OleDbConnection
        Dim i5cm As OleDbCommand

        Try
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                cn.Open()

                cm = New MySqlCommand
                cm.Connection = cn
                ' The new id is the highest stored id plus one. For example, a highest tm_tid of
                ' 517 gives 518.
                cm.CommandText = "SELECT MAX(tm_tid) FROM time_master"
                Dim maxTid As Object = cm.ExecuteScalar
                ' An empty table gives NULL from MAX, so numbering starts at 1.
                If IsDBNull(maxTid) Then nextTid = 1 Else nextTid = maxTid + 1

                cm = New MySqlCommand
                cm.Connection = cn
                ' The fixed values are tm_type 0, tm_toid 0 and tm_status 1. PunchedIn lists only
                ' rows with tm_type 0 and a status other than 9.
                cm.CommandText = "INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_in, tm_out, tm_type, tm_wcid, tm_toid, tm_hours, tm_status, tm_note, tm_ceid) " &
                                 "VALUES(?tm_tid, ?tm_eid, ?tm_date, ?tm_in, ?tm_out, 0, ?tm_wcid, 0, ?tm_hours, 1, ?tm_note, ?tm_ceid)"
                cm.Parameters.AddWithValue("?tm_tid", nextTid)
                cm.Parameters.AddWithValue("?tm_eid", eid)
                cm.Parameters.AddWithValue("?tm_date", tmDate)
                cm.Parameters.AddWithValue("?tm_in", tmIn)
                cm.Parameters.AddWithValue("?tm_out", tmOut)
                cm.Parameters.AddWithValue("?tm_wcid", wcid)
                cm.Parameters.AddWithValue("?tm_hours", hours)
                ' The note is trimmed and may be empty.
                cm.Parameters.AddWithValue("?tm_note", TextNote.Text.Trim)
                cm.Parameters.AddWithValue("?tm_ceid", mgrid)
                cm.ExecuteNonQuery()

            Else
                ' This path takes the same steps as the MySQL one, on the IBM i connection.
                i5cn = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                i5cn.Open()

                i5cm = New OleDbCommand
                i5cm.Connection = i5cn
                i5cm.CommandText = "SELECT MAX(tm_tid) FROM time_master"
                Dim maxTid As Object = i5cm.ExecuteScalar
                If IsDBNull(maxTid) Then nextTid = 1 Else nextTid = maxTid + 1

                ' OleDb binds the ? marks by position: the parameters follow the columns.
                i5cm = New OleDbCommand
                i5cm.Connection = i5cn
                i5cm.CommandText = "INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_in, tm_out, tm_type, tm_wcid, tm_toid, tm_hours, tm_status, tm_note, tm_ceid) " &
                                   "VALUES(?, ?, ?, ?, ?, 0, ?, 0, ?, 1, ?, ?)"
                i5cm.Parameters.Add("?tm_tid", OleDbType.Integer).Value = nextTid
                i5cm.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                ' The date goes as text with a midnight time, while the in and out times go as
                ' Date values.
                i5cm.Parameters.Add("?tm_date", OleDbType.DBTimeStamp).Value = tmDate.ToString("yyyy-MM-dd 00:00:00")
                i5cm.Parameters.Add("?tm_in", OleDbType.DBTimeStamp).Value = tmIn
                i5cm.Parameters.Add("?tm_out", OleDbType.DBTimeStamp).Value = tmOut
                ' The sizes 10 here and 250 for the note are the Char lengths the parameters are
                ' declared with.
                i5cm.Parameters.Add("?tm_wcid", OleDbType.Char, 10).Value = wcid
                i5cm.Parameters.Add("?tm_hours", OleDbType.Double).Value = hours
                i5cm.Parameters.Add("?tm_note", OleDbType.Char, 250).Value = TextNote.Text.Trim
                i5cm.Parameters.Add("?tm_ceid", OleDbType.Integer).Value = mgrid
                i5cm.ExecuteNonQuery()
            End If

            ' OK is set only after the insert ran without an exception, so the caller can read OK
            ' as "saved".
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' Failures are reported here and the dialog stays open.
            Err.Trap(ex, Name, "AddEntry", False)
        Finally
            ' Only the objects created on the path taken are disposed; ?. skips those still
            ' Nothing.
            cm?.Dispose()
            cn.Dispose()
            i5cm?.Dispose()
            i5cn?.Dispose()
        End Try

    End Sub

End Class
