Public Class RoundToQuarterHour

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Empty or unparseable text does nothing; CDate parses by current culture.
        If Not IsDate(TextDateTime.Text) Then Exit Sub
        Dim result As String = DataCache.ModuleShared.RoundToQuarterHour(CDate(TextDateTime.Text)).ToString("MM/dd/yyyy HH:mm:ss")

        MsgBox(result)

    End Sub
End Class
