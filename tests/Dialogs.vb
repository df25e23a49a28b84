Imports System.Windows.Forms

''' <summary>
''' Answers the modal dialogs a job opens (message boxes, input boxes, printer selection): while
''' the job runs, a timer hands each newly shown modal form to the next answer in turn. A dialog
''' beyond the answers given is closed and fails the test.
''' </summary>
Public Module Dialogs

    Public Sub Answering(job As Action, ParamArray answers() As Action(Of Form))
        Dim left As New Queue(Of Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)
        Dim extra As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick,
                Sub()
                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToArray()
                        If Not seen.Add(f) Then Continue For
                        If left.Count > 0 Then left.Dequeue()(f) Else extra.Add(f.Text & ": " & MessageText(f)) : f.Close()
                    Next
                End Sub
            t.Start()
            job()
            ' A dialog that async work opens may come after the job returns.
            Pump(Function() left.Count = 0)
        End Using
        Assert.True(extra.Count = 0, "unexpected dialog: " & String.Join(", ", extra))
        Assert.True(left.Count = 0, left.Count & " dialog(s) never opened")
    End Sub

    ''' <summary>An answer: types text into the dialog's text box, if given, and clicks the button
    ''' captioned caption (its &amp; left out).</summary>
    Public Function Press(caption As String, Optional typed As String = Nothing) As Action(Of Form)
        Return Sub(f)
                   Dim all = AllControls(f)
                   If typed IsNot Nothing Then all.OfType(Of TextBox).First().Text = typed
                   all.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = caption).PerformClick()
               End Sub
    End Function

    ''' <summary>Lets the forms run until done() holds or the time is up.</summary>
    Public Sub Pump(done As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim limit = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>The text of a Mono message box (it draws its text rather than holding a label).</summary>
    Private Function MessageText(f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f))
    End Function

    Private Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

End Module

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
