Imports System.Windows.Forms

''' <summary>
''' A modal MessageBox blocks a test: while this lives, a timer closes every MessageBox that opens
''' and counts them. A form given to it is closed after 20 seconds, so that a dialog the test
''' shows with ShowDialog can't hang the run.
''' </summary>
Public Class DialogCloser
    Implements IDisposable

    Private WithEvents timer As New Timer With {.Interval = 200}
    Private ReadOnly guarded As Form
    Private ticks As Integer
    Public Count As Integer

    Public Sub New(Optional guarded As Form = Nothing)
        Me.guarded = guarded
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
        ticks += 1
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.GetType().Name = "MessageBoxForm" OrElse (f Is guarded AndAlso ticks > 100) Then
                Count += 1
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub

End Class
