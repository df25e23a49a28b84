''' <summary>
''' Asks the order the time cards print in; read Order after an OK result: "EID" (by export id),
''' "ALPHA" (by last name) or "WCID" (by work code), the three orders the time-card adapters fill by.
''' </summary>
Public Class TimeCardPrintOrder

    ReadOnly Property Order() As String
        Get
            If RadioAlpha.Checked Then Return "ALPHA"
            If RadioWorkCode.Checked Then Return "WCID"
            Return "EID"
        End Get
    End Property

End Class
