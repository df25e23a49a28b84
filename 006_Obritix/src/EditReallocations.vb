Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

''' <summary>
''' Splits the hours of one time_master entry across work codes. time_reallocations holds a row a
''' work code (ta_percent of the entry and ta_hours, its share of the hours), and TimeLoader shows
''' the entry on the time card as those rows in its place. The entry's own work code keeps the
''' percent the others leave; saved with its own work code alone, the entry has no split.
''' </summary>
Public Class EditReallocations

    Private Err As New SharedServices.ErrorHandler

    Dim tid As Long
    Dim eid As Long
    Dim wcid As String
    Dim wcdesc As String
    Dim hours As Double

    Public WriteOnly Property TimeID() As Long
        Set(ByVal value As Long)
            tid = value
        End Set
    End Property

    Public WriteOnly Property Employee() As Long
        Set(ByVal value As Long)
            eid = value
        End Set
    End Property

    Public WriteOnly Property WorkCode() As String
        Set(ByVal value As String)
            wcid = Trim(value)
        End Set
    End Property

    Public WriteOnly Property WorkCodeDesc() As String
        Set(ByVal value As String)
            wcdesc = Trim(value)
        End Set
    End Property

    Private Sub EditReallocations_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Reallocate Hours"
        Me.Icon = My.Resources.ico_workcodes
        GetReallocations()
        LabelEntry.Text = String.Format("{0} - {1}: {2} hours", wcid, wcdesc, hours)
        Spread()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the active work codes, the entry's hours and the split it has.
    ''' </summary>
    Private Sub GetReallocations()
        Dim cn As New MySqlConnection
        Dim cm As New MySqlCommand
        Dim i5cn As OleDbConnection
        Dim i5cm As OleDbCommand
        Dim t As New DataTable

        Dim sqlWorkcodes As String = "SELECT wm_wcid, wm_desc FROM workcode_master WHERE wm_status = 1 ORDER BY wm_wcid"

        Try
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                Dim da As New MySqlDataAdapter(sqlWorkcodes, cn)
                da.Fill(Data.Tables("workcode_master"))

                cm.Connection = cn
                cm.CommandText = "SELECT tm_hours FROM time_master WHERE tm_tid = ?tm_tid AND tm_eid = ?tm_eid"
                cm.Parameters.AddWithValue("?tm_tid", tid)
                cm.Parameters.AddWithValue("?tm_eid", eid)
                da = New MySqlDataAdapter(cm)
                da.Fill(t)

                cm = New MySqlCommand
                cm.Connection = cn
                cm.CommandText = "SELECT ta_wcid, ta_percent FROM time_reallocations WHERE ta_tid = ?ta_tid ORDER BY ta_wcid"
                cm.Parameters.AddWithValue("?ta_tid", tid)
                da = New MySqlDataAdapter(cm)
                da.Fill(reallocations)
            Else
                i5cn = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                Dim da As New OleDbDataAdapter(sqlWorkcodes, i5cn)
                da.Fill(Data.Tables("workcode_master"))

                i5cm = New OleDbCommand
                i5cm.Connection = i5cn
                i5cm.CommandText = "SELECT tm_hours FROM time_master WHERE tm_tid = ? AND tm_eid = ?"
                i5cm.Parameters.Add("?tm_tid", OleDbType.Integer).Value = tid
                i5cm.Parameters.Add("?tm_eid", OleDbType.Integer).Value = eid
                da = New OleDbDataAdapter(i5cm)
                da.Fill(t)

                i5cm = New OleDbCommand
                i5cm.Connection = i5cn
                i5cm.CommandText = "SELECT ta_wcid, ta_percent FROM time_reallocations WHERE ta_tid = ? ORDER BY ta_wcid"
                i5cm.Parameters.Add("?ta_tid", OleDbType.Integer).Value = tid
                da = New OleDbDataAdapter(i5cm)
                da.Fill(reallocations)
            End If

            hours = t.Rows(0)("tm_hours")
            For Each r As DataRow In reallocations.Rows
                r("ta_wcid") = Trim(r("ta_wcid"))
                r("wm_desc") = Desc(r("ta_wcid"))
            Next

        Catch ex As Exception
            Err.Trap(ex, Name, "GetReallocations", False)
        Finally
            cm.Dispose()
            cn.Dispose()
            i5cm?.Dispose()
            i5cn?.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' The description of a work code: the entry's own as EmployeeManager gave it, any other
    ''' from the list; "" for one not listed.
    ''' </summary>
    Private Function Desc(ByVal wc As String) As String
        If wc = wcid Then Return wcdesc
        For Each r As DataRow In Data.Tables("workcode_master").Rows
            If CStr(r("wm_wcid")) = wc Then Return CStr(r("wm_desc"))
        Next
        Return ""
    End Function

    ''' <summary>
    ''' The entry's own work code gets the percent the others leave (and drops out at 0). Each
    ''' other row's hours are its percent of the entry's, to two places, and the own work code
    ''' takes the rest, so the rows add up to the entry: 8 hours at 33.3 % give 2.66 and 5.34.
    ''' </summary>
    Private Sub Spread()
        Dim own As DataRow = Nothing
        Dim others As Double = 0
        Dim otherHours As Double = 0
        For Each r As DataRow In reallocations.Rows
            If r("ta_wcid") = wcid Then
                own = r
            Else
                others += r("ta_percent")
                r("ta_hours") = Math.Round(hours * r("ta_percent") / 100, 2)
                otherHours += r("ta_hours")
            End If
        Next
        If own Is Nothing Then
            own = reallocations.NewRow
            own("ta_wcid") = wcid
            own("wm_desc") = wcdesc
            reallocations.Rows.InsertAt(own, 0)
        End If
        own("ta_percent") = 100 - others
        own("ta_hours") = Math.Round(hours - otherHours, 2)
        If own("ta_percent") <= 0 Then reallocations.Rows.Remove(own)
    End Sub

    ''' <summary>
    ''' Gives the picked work code the percent typed, in place of what it had; 0 takes it off.
    ''' The others can't take more than the whole entry.
    ''' </summary>
    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        ' Non-numeric text does nothing, and the entry's own work code takes what is left.
        If Not IsNumeric(TextPercent.Text) Or ComboWorkcode.SelectedValue Is Nothing Then Exit Sub
        Dim wc As String = ComboWorkcode.SelectedValue
        Dim pct As Double = CDbl(TextPercent.Text)
        If wc = wcid Or pct < 0 Then Exit Sub

        Dim row As DataRow = Nothing
        Dim others As Double = 0
        For Each r As DataRow In reallocations.Rows
            If r("ta_wcid") = wc Then
                row = r
            ElseIf r("ta_wcid") <> wcid Then
                others += r("ta_percent")
            End If
        Next
        If others + pct > 100 Then
            MessageBox.Show("The work codes can not take more than all of this entry's hours.", "Reallocate Hours",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If row IsNot Nothing Then reallocations.Rows.Remove(row)
        If pct > 0 Then reallocations.Rows.Add(wc, Desc(wc), pct, 0)
        Spread()
        TextPercent.Text = ""
    End Sub

    ''' <summary>
    ''' Replaces the entry's rows in time_reallocations by the list.
    ''' </summary>
    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' The entry's own work code alone is no split: its rows are only removed.
        Dim split As Boolean = Not (reallocations.Rows.Count = 1 AndAlso reallocations.Rows(0)("ta_wcid") = wcid)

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
                cm.CommandText = "DELETE FROM time_reallocations WHERE ta_tid = ?ta_tid"
                cm.Parameters.AddWithValue("?ta_tid", tid)
                cm.ExecuteNonQuery()

                If split Then
                    For Each r As DataRow In reallocations.Rows
                        cm = New MySqlCommand
                        cm.Connection = cn
                        cm.CommandText = "INSERT INTO time_reallocations (ta_tid, ta_wcid, ta_percent, ta_hours) VALUES(?ta_tid, ?ta_wcid, ?ta_percent, ?ta_hours)"
                        cm.Parameters.AddWithValue("?ta_tid", tid)
                        cm.Parameters.AddWithValue("?ta_wcid", r("ta_wcid"))
                        cm.Parameters.AddWithValue("?ta_percent", r("ta_percent"))
                        cm.Parameters.AddWithValue("?ta_hours", r("ta_hours"))
                        cm.ExecuteNonQuery()
                    Next
                End If

            Else
                i5cn = New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                i5cn.Open()

                i5cm = New OleDbCommand
                i5cm.Connection = i5cn
                i5cm.CommandText = "DELETE FROM time_reallocations WHERE ta_tid = ?"
                i5cm.Parameters.Add("?ta_tid", OleDbType.Integer).Value = tid
                i5cm.ExecuteNonQuery()

                If split Then
                    For Each r As DataRow In reallocations.Rows
                        ' OleDb binds the ? marks by position: the parameters follow the columns.
                        i5cm = New OleDbCommand
                        i5cm.Connection = i5cn
                        i5cm.CommandText = "INSERT INTO time_reallocations (ta_tid, ta_wcid, ta_percent, ta_hours) VALUES(?, ?, ?, ?)"
                        i5cm.Parameters.Add("?ta_tid", OleDbType.Integer).Value = tid
                        i5cm.Parameters.Add("?ta_wcid", OleDbType.Char, 10).Value = r("ta_wcid")
                        i5cm.Parameters.Add("?ta_percent", OleDbType.Double).Value = r("ta_percent")
                        i5cm.Parameters.Add("?ta_hours", OleDbType.Double).Value = r("ta_hours")
                        i5cm.ExecuteNonQuery()
                    Next
                End If
            End If

            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' Failures are reported here and the dialog stays open.
            Err.Trap(ex, Name, "SaveReallocations", False)
        Finally
            cm?.Dispose()
            cn.Dispose()
            i5cm?.Dispose()
            i5cn?.Dispose()
        End Try

    End Sub

End Class
