Imports System.Windows.Forms

''' <summary>Closes the modal dialogs (message boxes) that the code under test opens, from a timer, and keeps their captions.</summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Closed As New List(Of String)
    Private ReadOnly timer As New Timer With {.Interval = 200}

    Public Sub New()
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                       Closed.Add(f.Text)
                                       f.DialogResult = DialogResult.OK
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Lets the forms run until done() holds or the time is up.</summary>
    Public Shared Sub Pump(done As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim limit = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub

End Class

''' <summary>Brings async completions back to the thread of the form that started them, as .NET's
''' WindowsFormsSynchronizationContext does (Mono's sends all to the first UI thread of the process).</summary>
Public Class FormContext
    Inherits Threading.SynchronizationContext

    Private ReadOnly form As Form

    Public Sub New(form As Form)
        Me.form = form
    End Sub

    Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
        form.BeginInvoke(d, state)
    End Sub

End Class
