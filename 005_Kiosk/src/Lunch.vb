' Records a lunch break, in minutes, against one employee and work code. The caller sets
' EmployeeID, connString and WorkCodeID before showing the form, because Load builds Constants
' from the connection string and AddLunch uses all three. OK parses the minutes and passes them to
' AddLunch. AddLunch refuses a locked pay period, then writes through TimeLoader and closes the
' form with DialogResult OK.
Imports SharedServices.LineControls.Line
Imports System.Data.OleDb
Imports DataCache
Imports SharedServices

Partial Public Class Lunch
    Dim Err As ErrorHandler = New ErrorHandler
    Dim wcid As String
    Dim conn As String
    Dim eid As Long
    Dim econst As Constants
    Dim offset As Long = 0
    Dim Time As TimeServer.Time
    WriteOnly Property EmployeeID() As Long
        Set(ByVal value As Long)
            eid = value
        End Set
    End Property
    WriteOnly Property connString() As String
        Set(ByVal value As String)
            conn = value
        End Set
    End Property
    WriteOnly Property WorkCodeID() As String
        Set(ByVal value As String)
            wcid = value
        End Set
    End Property
    Private Sub Lunch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Lunch Break"
        Me.TextHours.Focus()
        ' Needs conn to be set already, so connString must be assigned before the form is shown.
        econst = New Constants(conn)
        offset = econst.UTCOffset
    End Sub
    Private Sub AddLunch(ByVal eid As String, ByVal dDate As Date, ByVal iMinutes As Integer)

        Dim tl As TimeLoader = New TimeLoader(conn, False, False)

        Try
            Dim prd As PayrollPeriod = New PayrollPeriod(conn, Me.DateTimeStart.Value, Me.DateTimeStart.Value, SharedParms._ibmI, False)
            ' Start and end are both the picked date, so only the pay period containing that
            ' single day is checked.
            Dim bLock As Boolean = prd.isPRLocked(conn, Me.DateTimeStart.Value, Me.DateTimeStart.Value)

            If bLock = True Then
                MessageBox.Show("This pay period is closed. Please contact supervisor.", "Pay Period Locked", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Returns without setting DialogResult, so the dialog stays open and nothing is
                ' written.
                Exit Sub
            End If

            tl.ibmI = SharedParms._ibmI
            ' The time part of the picked date is dropped and midnight of that day is written, so
            ' any hour chosen maps to the same day.
            tl.AddLunch(eid, dDate.ToString("yyyy-MM-dd 00:00:00"), iMinutes, wcid)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' A failure skips the OK result and Close, so the dialog stays open after the error is
            ' trapped.
            Err.Trap(ex, Me.Name, "AddLunch", False)
        Finally

        End Try

    End Sub
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' CInt runs before AddLunch's handler, so empty or non-numeric text is caught here; "12.5"
        ' rounds to 12.
        Dim iMinutes As Integer
        Try
            iMinutes = CInt(Me.TextHours.Text)
        Catch ex As Exception
            MessageBox.Show("Please enter the number of minutes.", "Lunch Break", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        AddLunch(eid, Me.DateTimeStart.Value, iMinutes)
    End Sub
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
