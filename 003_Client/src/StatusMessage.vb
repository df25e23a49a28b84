''' <summary>
''' Lets the user edit a status text. The caller sets Message, and Shown copies it into the text
''' box, then selects and focuses it for overtyping. OK stores the edited text back so Message
''' returns it. Cancel closes and leaves the stored value unchanged.
''' </summary>
Public Class StatusMessage

    Dim desc As String

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        desc = TextStatus.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub StatusMessage_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TextStatus.Text = desc
        TextStatus.SelectAll()
        TextStatus.Focus()
    End Sub

#Region "Properties"

    Public Property Message() As String
        Get
            Message = desc
        End Get
        Set(ByVal value As String)
            desc = value
        End Set
    End Property

#End Region
End Class
