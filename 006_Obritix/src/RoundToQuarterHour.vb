Public Class RoundToQuarterHour

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' CDate throws on empty or unparseable text and parses by current culture.
        Dim result As String = DataCache.ModuleShared.RoundToQuarterHour(CDate(TextDateTime.Text)).ToString("MM/dd/yyyy HH:mm:ss")

        MsgBox(result)

    End Sub
End Class
