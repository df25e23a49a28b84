' Collects printable items in a shared list and then sends them to a printer. Each Add overload
' and AddImage appends an object array whose first element is a one-letter kind tag. Print
' attaches the begin-print and page handlers, applies the copies, paper and printer choices, and
' prints. It then always disposes stored images and sets the list to Nothing, so a new Document
' must be constructed before adding again.
Imports System.Drawing.Printing

Partial Public Class Document
    ''' <summary>
    ''' Page and line counters and the drawing position, reset by OnBeginPrint at the start of each
    ''' print run.
    ''' </summary>
    Private cPage As Short
    Private cLine As Short
    Private Pos As Point = New Point(0, 0)
    Public fCN8 As New Font("Courier New", 8, FontStyle.Regular)
    Public fCN8b As New Font("Courier New", 8, FontStyle.Bold)
    Public fCN10 As New Font("Courier New", 10, FontStyle.Regular)
    Public fCN10b As New Font("Courier New", 10, FontStyle.Bold)
    Public fCN12 As New Font("Courier New", 12, FontStyle.Regular)
    Public fCN12b As New Font("Courier New", 12, FontStyle.Bold)
    Public jL As New StringFormat
    Public jC As New StringFormat
    Public jR As New StringFormat

    ''' <summary>
    ''' Shared, so every Document instance reads and writes the same list; constructing a new one
    ''' discards whatever an earlier instance queued.
    ''' </summary>
    Private Shared doc As New Collection

    Public Sub New()
        ' Images hold file handles, so they are disposed before the old list is dropped.
        DisposeImages()
        doc = New Collection
    End Sub

    Private Shared Sub DisposeImages()
        If doc Is Nothing Then Return
        For Each entry As Object() In doc
            If CStr(entry(0)) = "G" Then DirectCast(entry(1), Image).Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Entry layout is tag "T", text, font, brush, x, height, break flag, format; note break comes
    ''' before justify here, unlike the "R" entry.
    ''' </summary>
    Sub Add(s As String, font As Font, brush As Brush, x As Single, height As Single, justify As StringFormat, break As Boolean)
        '@break means add this at the end of the current line and break
        doc.Add({"T", s, font, brush, x, height, break, justify})
    End Sub

    Sub Add(s As String, font As Font, brush As Brush, x As Single, width As Single, height As Single, justify As StringFormat)
        ' right justify
        doc.Add({"R", s, font, brush, x, width, height, justify})
    End Sub

    Sub Add(height As Single)
        'space
        doc.Add({"S", height})
    End Sub

    Sub Add(pen As Pen, x1 As Single, x2 As Single, yOffset As Single)
        'line
        doc.Add({"L", pen, x1, x2, yOffset})
    End Sub

    ''' <summary>
    ''' A missing file adds nothing and raises no error.
    ''' </summary>
    Sub AddImage(filename As String, x As Single, y As Single, width As Single, height As Single)
        If IO.File.Exists(filename) Then
            Dim img As Bitmap = Image.FromFile(filename)
            Dim Ratioh As Double = 1
            Dim Ratiow As Double = 1
            Dim Ratio As Double = 1
            ' Images are only ever shrunk to fit the box, never enlarged; e.g. 400x200 into
            ' 200x200 gives Ratiow 0.5, Ratioh 1, so Ratio 0.5 and a stored size of 200x100.
            If img.Width > width Then
                Ratiow = width / img.Width
            End If
            If img.Height > height Then
                Ratioh = height / img.Height
            End If
            ' The smaller ratio wins, keeping the aspect ratio; on a tie the second line picks
            ' Ratioh.
            If Ratiow < Ratioh Then Ratio = Ratiow
            If Ratioh <= Ratiow Then Ratio = Ratioh
            doc.Add({"G", img, x, y, CInt(img.Width * Ratio), CInt(img.Height * Ratio)})
        End If
    End Sub

    Sub Print(Optional copies As Integer = 1, Optional showdialog As Boolean = True, Optional printer As String = Nothing, Optional shortpage As Boolean = False)
        Dim pd As New Drawing.Printing.PrintDocument
        Dim pdialog As New PrintDialog
        Try
            AddHandler pd.BeginPrint, AddressOf OnBeginPrint
            AddHandler pd.PrintPage, AddressOf OnPrintPage

            pd.PrinterSettings.Copies = copies
            ' StandardPrintController prints without the default progress window.
            pd.PrintController = New StandardPrintController

            If shortpage = True Then
                ' PaperSize units are hundredths of an inch, so this keeps the current width and
                ' sets the height to 8 inches.
                pd.DefaultPageSettings.PaperSize = New PaperSize("Custom", pd.DefaultPageSettings.PaperSize.Width, 800)
            End If

            If showdialog Then
                pdialog.PrinterSettings = pd.PrinterSettings
                ' Cancelling still passes through Finally, so the queued items are lost.
                If pdialog.ShowDialog = DialogResult.Cancel Then Exit Sub
            End If

            ' Set after the dialog, so a named printer overrides the one chosen there.
            If printer <> Nothing Then pd.PrinterSettings.PrinterName = printer

            pd.Print()

            RemoveHandler pd.BeginPrint, AddressOf OnBeginPrint
            RemoveHandler pd.PrintPage, AddressOf OnPrintPage

        Catch ex As Exception
            ' Print errors are shown to the user rather than passed to the caller.
            MsgBox(ex.ToString)
        Finally
            DisposeImages()
            doc = Nothing
            pdialog.Dispose()
            pd.Dispose()
        End Try

    End Sub

    Private Sub OnBeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        cPage = 0
        cLine = 1
        ' Printing starts 50 units below the page top.
        Pos.Y = 50
    End Sub
End Class
