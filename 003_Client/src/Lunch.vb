''' <summary>
''' Dialog that records a lunch break of a given number of minutes for the current employee on the
''' chosen date, sent through a DataCache.TimeLoader together with the work code set by the caller
''' through WorkCodeID. The form returns OK and closes only when saving succeeds; a failed save is
''' reported through the error handler and leaves the dialog open.
''' </summary>
Public Class Lunch
    Private Err As New SharedServices.ErrorHandler()
    Dim wcid As String
    Dim econst As New SharedServices.Constants(Parameters.ConnString)
    Dim offset As Long = 0

    Private Time As TimeServer.Time

    Public WriteOnly Property WorkCodeID() As String
        Set(ByVal Value As String)
            wcid = Value
        End Set
    End Property

    Private Sub Lunch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Lunch Break"
        Me.Icon = My.Resources.ico_stopwatch
        TextHours.Focus()

        ' Read from the server constants when the form loads.
        offset = econst.UTCOffset

    End Sub

    Private Sub AddLunch(eid As String, dDate As Date, iMinutes As Integer)
        Dim tl As New DataCache.TimeLoader(Parameters.ConnString, False, False)
        Try

            tl.ibmI = SharedServices.SharedParms._ibmI
            ' Only the date part is sent; the time is fixed at midnight in a year-month-day
            ' string.
            tl.AddLunch(eid, dDate.ToString("yyyy-MM-dd 00:00:00"), iMinutes, wcid)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' Errors go to the shared handler; DialogResult stays unset, so the caller does not
            ' see OK.
            Err.Trap(ex, Me.Name, "AddLunch", False)
        Finally

        End Try
    End Sub


    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' TextHours holds minutes and is converted to Integer here, before AddLunch is called;
        ' text that does not convert keeps the dialog open.
        Dim iMinutes As Integer
        Try
            iMinutes = CInt(TextHours.Text)
        Catch ex As Exception
            TextHours.Focus()
            Return
        End Try
        ' The logged-in employee ID from Parameters is used, not a value entered on the form.
        AddLunch(Parameters.EmployeeID, DateTimeStart.Value, iMinutes)
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
