' Dialog that records time off for one employee. The OK handler checks the hours and the date
' range and refuses a locked pay period. It then passes the entry to AddTimeOff and reads its
' string result to decide whether the form closes. Load sets the title and fills the active
' time-off types, from MySQL or, when the IBM i flag is set, through OleDb. Callers set the
' balance and employee properties before showing the form, and setting EmployeeID marks the
' booking as a manager's.
Imports DataCache

Public Class TimeOff

    Dim Err As New SharedServices.ErrorHandler
    ''' <summary>
    ''' Built from Parameters.ConnString when the form is constructed, so the connection string must
    ''' be set before New TimeOff runs.
    ''' </summary>
    Dim Consts As New SharedServices.Constants(Parameters.ConnString)

    ''' <summary>
    ''' Records whether AddTimeOff reported success, which decides whether the dialog may close.
    ''' </summary>
    Dim _canClose As Boolean = False
    ''' <summary>
    ''' Vacation and sick balances come in through the write-only properties and are passed
    ''' unchanged to AddTimeOff.
    ''' </summary>
    Dim vac As Double
    Dim sck As Double
    ' The employee booked: the logged-in one, or the one the admin program picked.
    Dim eid As String = Parameters.EmployeeID
    Dim ename As String
    Dim export As String
    ''' <summary>
    ''' True only after EmployeeID is set; both AddTimeOff and the pending-approval message depend
    ''' on it.
    ''' </summary>
    Dim mgr As Boolean = False

    Public WriteOnly Property SickBalance As Double
        Set(value As Double)
            sck = value
        End Set
    End Property

    Public WriteOnly Property VacationBalance As Double
        Set(value As Double)
            vac = value
        End Set
    End Property

    ''' <summary>
    ''' Set by the admin program (EmployeeManager) for the employee it picked. A manager books the
    ''' time off: it is not a request waiting for approval.
    ''' </summary>
    Public WriteOnly Property EmployeeID As String
        Set(value As String)
            eid = value
            ' Setting the ID is what switches the dialog to manager mode; if it is never set, the
            ' ID read from Parameters at construction is kept.
            mgr = True
        End Set
    End Property

    Public WriteOnly Property EmployeeName As String
        Set(value As String)
            ename = value
        End Set
    End Property

    Public WriteOnly Property EmployeeExport As String
        Set(value As String)
            export = value
        End Set
    End Property

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Setting DialogResult on a modal form closes it with Cancel.
        DialogResult = DialogResult.Cancel

    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click

        Dim diff As Integer
        ' Non-numeric hours make the click do nothing, and no message is shown.
        If IsNumeric(TextHours.Text) Then
            Try
                Dim startDate As Date = DateTimeStart.Value
                Dim endDate As Date = DateTimeEnd.Value
                ' Counts whole days from start to end: an end two days before the start gives -2
                ' and is rejected, while the same day gives 0 and is allowed.
                diff = CInt(DateDiff(DateInterval.Day, startDate, endDate))
                If diff >= 0 Then
                    'Need to check whether timeoff request has been routed for approval
                    Dim timeoff_request As Boolean = Consts.ClientRequestTimeoff
                    'Need to check whether pay period is locked before allowing timeoff to be added
                    Dim PayPeriod As New DataCache.PayrollPeriod(Parameters.ConnString, DateTimeStart.Value, DateTimeEnd.Value, SharedServices.SharedParms._ibmI, False)
                    ' The lock is checked before anything is written, so a closed period only
                    ' produces a warning.
                    Dim bIsLocked As Boolean = PayPeriod.isPRLocked(Parameters.ConnString, DateTimeStart.Value, DateTimeEnd.Value)
                    If bIsLocked Then
                        MessageBox.Show("This pay period is closed. Please contact supervisor.", "Pay Period Locked", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    ' AddTimeOff returns a string: "True" or "False" (matched through CStr of the
                    ' Boolean), or a key naming the balance that would be exceeded.
                    Dim Result As String = AddTimeOff(Parameters.ConnString, eid, CInt(ComboTimeOff.SelectedValue), _
                                                      DateTimeStart.Value, DateTimeEnd.Value, CDbl(TextHours.Text), timeoff_request, TextReason.Text.Trim, sck, vac, mgr)
                    'Was the entry successful
                    Select Case Result
                        Case CStr(True)
                            _canClose = True
                        Case CStr(False)
                            _canClose = False
                        ' On an exceeded balance the hours and type are cleared and the form stays
                        ' open so the user can try again.
                        Case "Vaca Exceeded"
                            TextHours.Text = ""
                            ComboTimeOff.SelectedIndex() = -1
                            _canClose = True
                            MessageBox.Show("Requested timeoff would exceed available vacation time remaining. Please contact supervisor.", "Vacation Exceeded", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Case "Sick Exceeded"
                            TextHours.Text = ""
                            ComboTimeOff.SelectedIndex() = -1
                            _canClose = True
                            MessageBox.Show("Requested timeoff would exceed available Sick time remaining. Please contact supervisor.", "Sick Exceeded", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                    End Select
                    If _canClose Then
                        ' The pending-approval note appears only when requests are routed for
                        ' approval and the booking is not a manager's.
                        If Consts.ClientRequestTimeoff And Not mgr Then
                            MessageBox.Show("The changes you have made have been requested.  The record will continue to show its original values until a manager approves the change.", My.Application.Info.Title, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        Me.DialogResult = DialogResult.OK
                        Me.Close()
                    Else
                        'This should never happen
                    End If
                    _canClose = True

                Else
                    MessageBox.Show("You must select a start date that is older than your end date", "Invalid Date Range", _
                                     MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _canClose = False
                    Exit Sub
                End If


            Catch ex As Exception
                ' Errors go to the shared handler and the dialog stays open.
                Err.Trap(ex, Name, "AddTimeOff", False)
                _canClose = False
            End Try

        Else
        End If

    End Sub

    Private Sub DateTimeStart_ValueChanged(sender As Object, e As EventArgs) Handles DateTimeStart.ValueChanged
        ' Each change to the start resets the end to the same date, so the end has to be picked
        ' after the start.
        DateTimeEnd.Value = DateTimeStart.Value
    End Sub

    Private Sub TimeOff_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Time Off"
        ' With a name set, the title reads "Time Off - (export) name", with the export value in
        ' brackets.
        If ename <> "" Then Me.Text = String.Format("Time Off - ({0}) {1}", export, ename)
        Me.Icon = My.Resources.ico_calendar
        ' Opens at the mouse pointer's screen position.
        Location = New Point(Cursor.Position)
        GetTimeOffTypes()
    End Sub

    Private Sub GetTimeOffTypes()

        Dim cn As New MySql.Data.MySqlClient.MySqlConnection
        Dim cm As New MySql.Data.MySqlClient.MySqlCommand
        Dim dr As MySql.Data.MySqlClient.MySqlDataReader

        Dim i5cn As OleDb.OleDbConnection
        Dim i5cm As OleDb.OleDbCommand
        Dim dri5 As OleDb.OleDbDataReader

        Try

            ' Both branches run the same query for active types (tt_status = 1); only the driver
            ' and the connection string differ.
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                If Not cn.State = ConnectionState.Open Then cn.Open()

                cm.Connection = cn
                cm.CommandText = "SELECT tt_toid, tt_desc FROM timeoff_types WHERE tt_status = 1"
                dr = cm.ExecuteReader
                While dr.Read
                    ' Rows are appended to the existing table, so a second call would add
                    ' duplicates; the only call is at load.
                    Dim rw As DataRow = Data.Tables("timeoff_types").NewRow
                    rw("tt_toid") = dr("tt_toid")
                    rw("tt_desc") = dr("tt_desc")
                    Data.Tables("timeoff_types").Rows.Add(rw)
                End While
                dr.Close()

                cn.Close()
            Else
                ' The IBM i path uses its own connection setup instead of Parameters.ConnString.
                i5cn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                i5cm = New OleDb.OleDbCommand
                i5cn.Open()
                i5cm.Connection = i5cn
                i5cm.CommandText = "SELECT tt_toid, tt_desc FROM timeoff_types WHERE tt_status = 1"
                dri5 = i5cm.ExecuteReader()
                While dri5.Read
                    Dim rw As DataRow = Data.Tables("timeoff_types").NewRow
                    rw("tt_toid") = dri5("tt_toid")
                    rw("tt_desc") = dri5("tt_desc")
                    Data.Tables("timeoff_types").Rows.Add(rw)
                End While
                dri5.Close()

                i5cn.Close()
            End If

        Catch ex As Exception
            Err.Trap(ex, Name, "GetTimeOffTypes", False)
        Finally
            ' Disposes both pairs of objects. The OleDb ones are Nothing on the MySQL path, hence
            ' the checks, and disposal also releases a connection left open by an exception.
            cm.Dispose()
            cn.Dispose()
            If i5cm IsNot Nothing Then i5cm.Dispose()
            If i5cn IsNot Nothing Then i5cn.Dispose()
        End Try

    End Sub

End Class
