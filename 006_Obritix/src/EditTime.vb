Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

''' <summary>
''' Edits one time_master row of an employee: a punch ("H": in, out, work code, hours, note) or a
''' time-off entry ("T": type, hours, note). The old and new values and the reason are kept in
''' time_changes under the row's tid (one row a tid, replaced on each edit), where
''' GenericDataRequests.GetChangeReason and the change log read them. Closes with OK once saved.
''' </summary>
Public Class EditTime

    Private Err As New SharedServices.ErrorHandler

    Dim eid As Long
    Dim tid As Long
    ''' <summary>
    ''' Any value other than "H" disables the punch controls and is saved through the time-off
    ''' branch, so a caller that never sets HoursOrTimeOff edits a punch.
    ''' </summary>
    Dim hot As String = "H"
    ''' <summary>
    ''' Stays False while GetTime fills the pickers, so DateTime_ValueChanged does not overwrite the
    ''' stored hours with the in/out difference during loading.
    ''' </summary>
    Dim loaded As Boolean = False

    ' The row as it was loaded.
    Dim tmDate As Date
    ''' <summary>
    ''' Object rather than Date, so a missing time stays DBNull; it is written back unchanged for
    ''' time-off entries and logged as the old value.
    ''' </summary>
    Dim oIn As Object
    Dim oOut As Object
    Dim oWcid As String
    Dim oToid As Integer
    Dim oHours As Double

    ''' <summary>
    ''' GetTime filters on both this and TimeID, so both must be set before the form loads; a pair
    ''' that matches no row makes GetTime fail.
    ''' </summary>
    Public WriteOnly Property Employee() As Long
        Set(ByVal value As Long)
            eid = value
        End Set
    End Property

    Public WriteOnly Property TimeID() As Long
        Set(ByVal value As Long)
            tid = value
        End Set
    End Property

    ''' <summary>
    ''' "H" a punch, "T" a time-off entry.
    ''' </summary>
    Public WriteOnly Property HoursOrTimeOff() As String
        Set(ByVal value As String)
            hot = value
        End Set
    End Property

    Private Sub EditTime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.ico_edit
        ' GetLists runs first so the work code and time-off tables hold their rows before GetTime
        ' sets the lists and before Desc reads them on save.
        GetLists()
        GetTime()
        ' A punch changes its times and work code, a time-off entry its type.
        DateTimeIn.Enabled = (hot = "H")
        DateTimeOut.Enabled = (hot = "H")
        ComboWorkcode.Enabled = (hot = "H")
        ComboTimeOff.Enabled = (hot = "T")
        ' Set last, after every control has its loaded value.
        loaded = True
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moving the in or out time of a punch works its hours out again.
    ''' </summary>
    Private Sub DateTime_ValueChanged(sender As Object, e As EventArgs) Handles DateTimeIn.ValueChanged, DateTimeOut.ValueChanged
        ' Both pickers must be checked, since an unchecked one holds only a placeholder time.
        ' Example: 07:55 to 16:20 is 8.4167 hours, shown as 8.42.
        If loaded And DateTimeIn.Checked And DateTimeOut.Checked Then
            TextHours.Text = Math.Round((DateTimeOut.Value - DateTimeIn.Value).TotalHours, 2)
        End If
    End Sub

    ''' <summary>
    ''' Active work codes and time-off types for the two lists.
    ''' </summary>
    Private Sub GetLists()
        Dim cn As New MySqlConnection
        Dim i5cn As OleDbConnection

        Dim sqlWorkcodes As String = "SELECT wm_wcid, wm_desc FROM workcode_master WHERE wm_status = 1 ORDER BY wm_wcid"
        Dim sqlTimeOff As String = "SELECT tt_toid, tt_desc FROM timeoff_types WHERE tt_status = 1 ORDER BY tt_toid"

        Try
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                Dim da As New MySqlDataAdapter(sqlWorkcodes, cn)
                ' The adapter opens and closes the connection itself around Fill, so no explicit
                ' Open is needed here.
                da.Fill(Data.Tables("workcode_master"))
                da = New MySqlDataAdapter(sqlTimeOff, cn)
                da.Fill(Data.Tables("timeoff_types"))
            Else
                i5cn = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                Dim da As New OleDbDataAdapter(sqlWorkcodes, i5cn)
                da.Fill(Data.Tables("workcode_master"))
                da = New OleDbDataAdapter(sqlTimeOff, i5cn)
                da.Fill(Data.Tables("timeoff_types"))
            End If

        Catch ex As Exception
            Err.Trap(ex, Name, "GetLists", False)
        Finally
            cn.Dispose()
            ' i5cn is only assigned in the OleDb branch, hence the null-conditional Dispose.
            i5cn?.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Loads the row tid of employee eid into the controls. An in or out time the row lacks (a
    ''' lunch, a time-off day, a punch still open) shows unchecked and stays empty when saved.
    ''' </summary>
    Private Sub GetTime()
        Dim cn As New MySqlConnection
        Dim cm As New MySqlCommand
        Dim i5cn As OleDbConnection
        Dim i5cm As OleDbCommand
        Dim t As New DataTable

        Try
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                cm.Connection = cn
                cm.CommandText = "SELECT tm_date, tm_in, tm_out, tm_wcid, tm_toid, tm_hours, tm_note FROM time_master WHERE tm_tid = ?tm_tid AND tm_eid = ?tm_eid"
                cm.Parameters.AddWithValue("?tm_tid", tid)
                cm.Parameters.AddWithValue("?tm_eid", eid)
                Dim da As New MySqlDataAdapter(cm)
                da.Fill(t)
            Else
                i5cn = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                i5cm = New OleDbCommand
                i5cm.Connection = i5cn
                i5cm.CommandText = "SELECT tm_date, tm_in, tm_out, tm_wcid, tm_toid, tm_hours, tm_note FROM time_master WHERE tm_tid = ? AND tm_eid = ?"
                i5cm.Parameters.Add("?tm_tid", OleDbType.Integer).Value = tid
                i5cm.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                Dim da As New OleDbDataAdapter(i5cm)
                da.Fill(t)
            End If

            ' If tid and eid match no row, this throws and the Catch reports it; the controls keep
            ' their designer values.
            Dim r As DataRow = t.Rows(0)
            tmDate = r("tm_date")
            oIn = r("tm_in")
            oOut = r("tm_out")
            ' Trimmed so a padded fixed-width value compares equal to the list values and is not
            ' saved back with trailing spaces.
            oWcid = Trim(r("tm_wcid"))
            oToid = r("tm_toid")
            oHours = r("tm_hours")

            ' The title uses a fixed month/day/year pattern, whatever the machine's culture.
            Me.Text = String.Format("Edit Time - {0}", tmDate.ToString("MM/dd/yyyy"))
            ' A picker cannot hold DBNull, so a missing in time shows the entry's date unchecked;
            ' the Checked state, not the value, marks the time as absent.
            DateTimeIn.Value = If(IsDBNull(oIn), tmDate, oIn)
            DateTimeIn.Checked = Not IsDBNull(oIn)
            ' With no out time, the picker starts at the in value rather than the date's midnight.
            DateTimeOut.Value = If(IsDBNull(oOut), DateTimeIn.Value, oOut)
            DateTimeOut.Checked = Not IsDBNull(oOut)
            ComboWorkcode.SelectedValue = oWcid
            ComboTimeOff.SelectedValue = oToid
            ' The Double is turned into text with the current culture, and ButtonOK_Click reads it
            ' back with CDbl.
            TextHours.Text = oHours
            TextNote.Text = Trim(r("tm_note"))

        Catch ex As Exception
            Err.Trap(ex, Name, "GetTime", False)
        Finally
            cm.Dispose()
            cn.Dispose()
            i5cm?.Dispose()
            i5cn?.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' The description of a work code or time-off type in the lists; "" for one not listed.
    ''' </summary>
    Private Function Desc(ByVal table As String, ByVal value As Object) As String
        ' Columns are taken by position, so both list queries must keep the id first and the
        ' description second. Values compare as strings, so the integer time-off id 3 matches a
        ' list id of "3".
        For Each r As DataRow In Data.Tables(table).Rows
            If CStr(r(0)) = CStr(value) Then Return CStr(r(1))
        Next
        ' GetLists loads only status 1 rows, so a code deactivated since the entry was made logs
        ' an empty description.
        Return ""
    End Function

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' Non-numeric hours do nothing and the dialog stays open, as in TimeOff.
        If Not IsNumeric(TextHours.Text) Then Exit Sub

        ' Starting from the loaded values means fields the entry type cannot edit are written back
        ' as they were: a time-off entry keeps its in, out and work code.
        Dim nIn As Object = oIn
        Dim nOut As Object = oOut
        Dim nWcid As String = oWcid
        Dim nToid As Integer = oToid
        Dim nHours As Double = CDbl(TextHours.Text)
        If hot = "H" Then
            ' CObj gives both branches of If the type Object, so an unchecked picker stores
            ' DBNull, a NULL time.
            nIn = If(DateTimeIn.Checked, CObj(DateTimeIn.Value), DBNull.Value)
            nOut = If(DateTimeOut.Checked, CObj(DateTimeOut.Value), DBNull.Value)
            ' SelectedValue is Nothing when no item is picked, for example when the loaded code is
            ' not in the active list; the old code is then kept.
            If ComboWorkcode.SelectedValue IsNot Nothing Then nWcid = ComboWorkcode.SelectedValue
        Else
            If ComboTimeOff.SelectedValue IsNot Nothing Then nToid = ComboTimeOff.SelectedValue
        End If

        Dim cn As New MySqlConnection
        Dim cm As MySqlCommand
        Dim i5cn As OleDbConnection
        Dim i5cm As OleDbCommand

        Try
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                ' Unlike the adapters in GetLists, ExecuteNonQuery needs the connection opened
                ' first.
                cn.Open()

                cm = New MySqlCommand
                cm.Connection = cn
                ' The WHERE also checks the employee, so the update only touches a row of employee
                ' eid.
                cm.CommandText = "UPDATE time_master SET tm_in = ?tm_in, tm_out = ?tm_out, tm_wcid = ?tm_wcid, tm_toid = ?tm_toid, tm_hours = ?tm_hours, tm_note = ?tm_note " &
                                 "WHERE tm_tid = ?tm_tid AND tm_eid = ?tm_eid"
                cm.Parameters.AddWithValue("?tm_in", nIn)
                cm.Parameters.AddWithValue("?tm_out", nOut)
                cm.Parameters.AddWithValue("?tm_wcid", nWcid)
                cm.Parameters.AddWithValue("?tm_toid", nToid)
                cm.Parameters.AddWithValue("?tm_hours", nHours)
                cm.Parameters.AddWithValue("?tm_note", TextNote.Text.Trim)
                cm.Parameters.AddWithValue("?tm_tid", tid)
                cm.Parameters.AddWithValue("?tm_eid", eid)
                cm.ExecuteNonQuery()

                ' REPLACE keeps one change row a tid: the latest edit.
                cm = New MySqlCommand
                cm.Connection = cn
                cm.CommandText = "REPLACE INTO time_changes (tc_tid, tc_eid, tc_date, tc_changed, tc_ceid, tc_reason, tc_request, tc_oin, tc_nin, tc_oout, tc_nout, " &
                                 "tc_owcdesc, tc_nwcdesc, tc_otoid, tc_ntoid, tc_ohours, tc_nhours) " &
                                 "VALUES(?tc_tid, ?tc_eid, ?tc_date, ?tc_changed, ?tc_ceid, ?tc_reason, 0, ?tc_oin, ?tc_nin, ?tc_oout, ?tc_nout, " &
                                 "?tc_owcdesc, ?tc_nwcdesc, ?tc_otoid, ?tc_ntoid, ?tc_ohours, ?tc_nhours)"
                cm.Parameters.AddWithValue("?tc_tid", tid)
                cm.Parameters.AddWithValue("?tc_eid", eid)
                ' tc_date is the entry's date as loaded, tc_changed the moment of saving and
                ' tc_ceid the signed-in employee from Parameters.
                cm.Parameters.AddWithValue("?tc_date", tmDate)
                cm.Parameters.AddWithValue("?tc_changed", Date.Now)
                cm.Parameters.AddWithValue("?tc_ceid", Parameters.EmployeeID)
                cm.Parameters.AddWithValue("?tc_reason", TextReason.Text.Trim)
                cm.Parameters.AddWithValue("?tc_oin", oIn)
                cm.Parameters.AddWithValue("?tc_nin", nIn)
                cm.Parameters.AddWithValue("?tc_oout", oOut)
                cm.Parameters.AddWithValue("?tc_nout", nOut)
                ' Work codes are logged as their descriptions from Desc, not as codes.
                cm.Parameters.AddWithValue("?tc_owcdesc", Desc("workcode_master", oWcid))
                cm.Parameters.AddWithValue("?tc_nwcdesc", Desc("workcode_master", nWcid))
                ' tc_otoid and tc_ntoid receive Desc's text for the time-off type, not its number.
                cm.Parameters.AddWithValue("?tc_otoid", Desc("timeoff_types", oToid))
                cm.Parameters.AddWithValue("?tc_ntoid", Desc("timeoff_types", nToid))
                cm.Parameters.AddWithValue("?tc_ohours", oHours)
                cm.Parameters.AddWithValue("?tc_nhours", nHours)
                ' The update and this log write run without a transaction, so if this statement
                ' fails the time_master update above stays saved.
                cm.ExecuteNonQuery()

            Else
                i5cn = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                i5cn.Open()

                ' OleDb binds the ? marks by position: the parameters follow the columns.
                i5cm = New OleDbCommand
                i5cm.Connection = i5cn
                ' The parameters below are added in the order of the SET columns and then the
                ' WHERE columns.
                i5cm.CommandText = "UPDATE time_master SET tm_in = ?, tm_out = ?, tm_wcid = ?, tm_toid = ?, tm_hours = ?, tm_note = ? WHERE tm_tid = ? AND tm_eid = ?"
                ' DBTimeStamp parameters carry DBNull for a missing in or out time.
                i5cm.Parameters.Add("?tm_in", OleDbType.DBTimeStamp).Value = nIn
                i5cm.Parameters.Add("?tm_out", OleDbType.DBTimeStamp).Value = nOut
                i5cm.Parameters.Add("?tm_wcid", OleDbType.Char, 10).Value = nWcid
                i5cm.Parameters.Add("?tm_toid", OleDbType.Integer).Value = nToid
                i5cm.Parameters.Add("?tm_hours", OleDbType.Double).Value = nHours
                i5cm.Parameters.Add("?tm_note", OleDbType.Char, 250).Value = TextNote.Text.Trim
                i5cm.Parameters.Add("?tm_tid", OleDbType.Integer).Value = tid
                i5cm.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                i5cm.ExecuteNonQuery()

                i5cm = New OleDbCommand
                i5cm.Connection = i5cn
                ' Deleting and then inserting gives the same result as the REPLACE in the MySQL
                ' branch: one change row for each tid.
                i5cm.CommandText = "DELETE FROM time_changes WHERE tc_tid = ?"
                i5cm.Parameters.Add("?tc_tid", OleDbType.Integer).Value = tid
                i5cm.ExecuteNonQuery()

                i5cm = New OleDbCommand
                i5cm.Connection = i5cn
                i5cm.CommandText = "INSERT INTO time_changes (tc_tid, tc_eid, tc_date, tc_changed, tc_ceid, tc_reason, tc_request, tc_oin, tc_nin, tc_oout, tc_nout, " &
                                   "tc_owcdesc, tc_nwcdesc, tc_otoid, tc_ntoid, tc_ohours, tc_nhours) VALUES(?, ?, ?, ?, ?, ?, 0, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                ' Sixteen parameters for sixteen ? marks; tc_request is the literal 0 in the SQL
                ' and takes no parameter.
                i5cm.Parameters.Add("?tc_tid", OleDbType.Integer).Value = tid
                i5cm.Parameters.Add("?tc_eid", OleDbType.Integer).Value = eid
                i5cm.Parameters.Add("?tc_date", OleDbType.DBTimeStamp).Value = tmDate
                i5cm.Parameters.Add("?tc_changed", OleDbType.DBTimeStamp).Value = Date.Now
                i5cm.Parameters.Add("?tc_ceid", OleDbType.Integer).Value = Parameters.EmployeeID
                i5cm.Parameters.Add("?tc_reason", OleDbType.Char, 252).Value = TextReason.Text.Trim
                i5cm.Parameters.Add("?tc_oin", OleDbType.DBTimeStamp).Value = oIn
                i5cm.Parameters.Add("?tc_nin", OleDbType.DBTimeStamp).Value = nIn
                i5cm.Parameters.Add("?tc_oout", OleDbType.DBTimeStamp).Value = oOut
                i5cm.Parameters.Add("?tc_nout", OleDbType.DBTimeStamp).Value = nOut
                i5cm.Parameters.Add("?tc_owcdesc", OleDbType.Char, 45).Value = Desc("workcode_master", oWcid)
                i5cm.Parameters.Add("?tc_nwcdesc", OleDbType.Char, 45).Value = Desc("workcode_master", nWcid)
                i5cm.Parameters.Add("?tc_otoid", OleDbType.Char, 45).Value = Desc("timeoff_types", oToid)
                i5cm.Parameters.Add("?tc_ntoid", OleDbType.Char, 45).Value = Desc("timeoff_types", nToid)
                i5cm.Parameters.Add("?tc_ohours", OleDbType.Double).Value = oHours
                i5cm.Parameters.Add("?tc_nhours", OleDbType.Double).Value = nHours
                i5cm.ExecuteNonQuery()
            End If

            ' Reached only when every statement above succeeded, so OK tells the caller the row
            ' and its change log were both written.
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' Failures are reported here and the dialog stays open.
            Err.Trap(ex, Name, "SaveTime", False)
        Finally
            ' cm and the OleDb objects stay Nothing on the branch not taken, hence the
            ' null-conditional Dispose; cn is always created, so it is disposed directly.
            cm?.Dispose()
            cn.Dispose()
            i5cm?.Dispose()
            i5cn?.Dispose()
        End Try

    End Sub

End Class
