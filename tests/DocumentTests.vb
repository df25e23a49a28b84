''' <summary>
''' Builds one SharedServices.Document from 60 rounds of every Add call used here, prints it without
''' a dialog and captures the text of each page through PrintedPages. The volume forces a page
''' break.
''' </summary>
Public Class DocumentTests

    <Fact>
    Public Sub PrintsEveryKindOfEntryOverTwoPages()
        Dim f As New Font("Courier New", 10)
        Dim pages = PrintedPages(
            Sub()
                Dim d As New SharedServices.Document
                For i = 1 To 60
                    d.Add("Left" & i, f, Brushes.Black, 50, 16, New StringFormat, False)
                    d.Add("Right" & i, f, Brushes.Black, 300, 200, 30, New StringFormat)
                    d.Add("Line" & i, f, Brushes.Black, 150, 16, New StringFormat, True)
                    d.Add(Pens.Black, 50, 500, 2)
                    d.Add(4)
                Next
                d.Print(showdialog:=False)
            End Sub)
        Assert.True(pages.Length > 1, "pages: " & pages.Length)
        ' The trailing space keeps "Left1 " from matching Left10 through Left19.
        Assert.Contains("Left1 ", pages(0))
        Assert.Contains("Right1", pages(0))
        Assert.Contains("Line60", pages.Last())
        Assert.DoesNotContain("Line60", pages(0))
    End Sub

End Class
