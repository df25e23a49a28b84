Imports DataCache.ModuleShared

Public Class SupportMode

    Private _showAll As Boolean


    Public ReadOnly Property ShowAllUsers As Boolean
        Get
            ' Read from the checkbox, so valid after ShowDialog returns until the form is
            ' disposed.
            Return CheckBoxShowAll.Checked

        End Get
    End Property

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' A wrong password also yields Cancel, so callers see it the same as cancelling. A blank
        ' password is refused too: getSupportPassword returns Nothing when the server can't be
        ' reached, and "" = Nothing is True in Visual Basic.
        If Me.TextPassword.Text <> "" AndAlso Me.TextPassword.Text = getSupportPassword() Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SupportMode_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CheckiSeries_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
