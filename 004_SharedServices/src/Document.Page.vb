Imports System.Drawing.Printing

' The PrintPage handler of Document. SharedServices builds this file, and 003_Client and
' 006_Obritix link it into their own Document classes, so every copy pages its entries alike.
Partial Public Class Document

    ''' <summary>
    ''' Draws the entries from cLine on; when the margin bottom is reached the page ends and the
    ''' next page goes on from the entry that did not fit.
    ''' </summary>
    Private Sub OnPrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        cPage += 1
        Pos.Y = 50
        Do While cLine <= doc.Count
            If Pos.Y >= e.MarginBounds.Bottom Then
                e.HasMorePages = True
                Return
            End If
            Dim item As Object() = doc(cLine)
            cLine += 1
            Select Case item(0)
                Case "T"
                    e.Graphics.DrawString(item(1), item(2), item(3), CSng(item(4)), Pos.Y, item(7))
                    If item(6) Then Pos.Y += CInt(item(5))
                Case "R"
                    e.Graphics.DrawString(item(1), item(2), item(3), New RectangleF(item(4), Pos.Y, item(5), item(6)), item(7))
                Case "RY"
                    e.Graphics.DrawString(item(1), item(2), item(3), New RectangleF(item(4), item(5), item(6), item(7)), item(8))
                Case "S"
                    Pos.Y += CInt(item(1))
                Case "L"
                    e.Graphics.DrawLine(item(1), CSng(item(2)), Pos.Y + CSng(item(4)), CSng(item(3)), Pos.Y + CSng(item(4)))
                Case "G"
                    e.Graphics.DrawImage(item(1), CInt(item(2)), CInt(item(3)), CInt(item(4)), CInt(item(5)))
                Case "line"
                    e.Graphics.DrawLine(item(1), CSng(item(2)), CSng(item(3)), CSng(item(4)), CSng(item(5)))
                Case "text"
                    e.Graphics.DrawString(item(1), item(2), item(3), CSng(item(4)), CSng(item(5)), item(6))
                Case "PB"
                    e.HasMorePages = cLine <= doc.Count
                    Return
            End Select
        Loop
        e.HasMorePages = False
    End Sub

End Class
