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
    Private ReadOnly closed As New List(Of Form)

    Public Sub New(Optional guarded As Form = Nothing)
        Me.guarded = guarded
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
        ticks += 1
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            ' A closed form may still be listed at the next tick.
            If (f.GetType().Name = "MessageBoxForm" OrElse (f Is guarded AndAlso ticks > 100)) AndAlso Not closed.Contains(f) Then
                closed.Add(f)
                f.Close()
            End If
        Next
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return closed.Count
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub

End Class
