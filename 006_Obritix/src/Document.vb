' Collects printable entries (text, boxes, spacers, rules, lines, images and page breaks) as
' tagged Object arrays in one collection shared by all instances, then prints or previews them
' through a PrintDocument. Each Add overload appends one array whose first element names the kind
' and whose other slots hold its arguments in a fixed order for the page handlers to read back.
' Print picks the handlers for the orientation, can ask for a printer, and then prints or
' previews. In Finally it disposes the bitmaps and sets the collection to Nothing, so a new
' Document must be created before adding again.
Imports System.Drawing.Printing

Partial Public Class Document

    ''' <summary>
    ''' Page counter, line counter and current position used while pages are rendered; the
    ''' BeginPrint handlers reset them before each run.
    ''' </summary>
    Dim cPage As Long
    Dim cLine As Long
    Dim Pos As New Point(0, 0)

    Public landscape As Boolean = False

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
    ''' Shared, so every Document instance writes to the same list, and constructing a new Document
    ''' discards the previous entries.
    ''' </summary>
    Shared doc As New Collection

    Public Sub New()

        ' The old list's bitmaps are disposed before the collection is replaced, which releases
        ' the files Image.FromFile keeps open.
        DisposeImages()
        doc = New Collection

    End Sub

    Private Shared Sub DisposeImages()

        ' Print leaves doc as Nothing, so this guard lets a later constructor run cleanup without
        ' error.
        If doc Is Nothing Then Return
        For Each o As Object In doc
            Dim a As Object() = DirectCast(o, Object())
            ' Only "G" entries carry a Bitmap, and it is at index 1.
            If CStr(a(0)) = "G" Then DirectCast(a(1), Bitmap).Dispose()
        Next

    End Sub

    Public Sub Add(s As String, font As Font, brush As Brush, x As Single, height As Single, justify As StringFormat, Optional break As Boolean = False)

        doc.Add(New Object() {"T", s, font, brush, x, height, break, justify})

    End Sub

    ''' <summary>
    ''' The argument's value is ignored, so passing False still adds a break.
    ''' </summary>
    Public Sub Add(pb As Boolean) 'page break

        doc.Add(New Object() {"PB"})

    End Sub

    Public Sub Add(s As String, font As Font, brush As Brush, x As Single, width As Single, height As Single, justify As StringFormat)

        doc.Add(New Object() {"R", s, font, brush, x, width, height, justify})

    End Sub

    Public Sub Add(s As String, font As Font, brush As Brush, x As Single, y As Single, width As Single, height As Single, justify As StringFormat)

        doc.Add(New Object() {"RY", s, font, brush, x, y, width, height, justify})

    End Sub

    Public Sub Add(height As Single)

        doc.Add(New Object() {"S", height})

    End Sub

    Public Sub Add(pen As Pen, x1 As Single, x2 As Single, yOffset As Single)

        doc.Add(New Object() {"L", pen, x1, x2, yOffset})

    End Sub

    Public Sub AddImage(filename As String, x As Single, y As Single, width As Single, height As Single)

        ' A missing file adds nothing and raises no error.
        If System.IO.File.Exists(filename) Then

            Dim i As Bitmap = Image.FromFile(filename)

            ' Scales the image down to fit the box while keeping its aspect ratio, and never
            ' scales it up. For example, a 400x200 image in a 200x200 box gives r1 = 0.5, r2 = 1
            ' and r = 0.5, so it is stored as 200x100.
            Dim r1, r2, r As Double
            r1 = 1
            r2 = 1
            r = 1
            If i.Width > width Then r1 = width / i.Width
            If i.Height > height Then r2 = height / i.Height
            If r1 <= r2 Then r = r1
            If r2 < r1 Then r = r2

            doc.Add(New Object() {"G", i, x, y, CInt(i.Width * r), CInt(i.Height * r)})

        End If

    End Sub

    Public Sub AddLine(pen As Pen, x1 As Long, y1 As Long, x2 As Long, y2 As Long)

        doc.Add(New Object() {"line", pen, x1, y1, x2, y2})

    End Sub

    Public Sub AddText(s As String, font As Font, brush As Brush, x As Long, y As Long, justify As StringFormat)

        doc.Add(New Object() {"text", s, font, brush, x, y, justify})

    End Sub

    Public Sub Print(Optional copies As Integer = 1, Optional showdialog As Boolean = True, Optional printer As String = Nothing, Optional shortpage As Boolean = False, Optional filename As String = Nothing, Optional view As Boolean = False, Optional display As Boolean = False)

        Dim pd As New PrintDocument
        Dim pds As New PrinterSelection
        Dim timecarddir As String = Application.StartupPath & "\timecards\"

        Try

            If landscape Then

                pd.DefaultPageSettings.Landscape = True
                AddHandler pd.BeginPrint, AddressOf OnBeginPrintL
                AddHandler pd.PrintPage, AddressOf OnPrintPageL
            Else

                AddHandler pd.BeginPrint, AddressOf OnBeginPrint
                AddHandler pd.PrintPage, AddressOf OnPrintPage

            End If

            pd.PrinterSettings.Copies = copies
            ' StandardPrintController prints without showing the progress dialog.
            pd.PrintController = New StandardPrintController

            If shortpage Then
                ' PaperSize is in hundredths of an inch, so this keeps the current width and sets
                ' an 8-inch height.
                pd.DefaultPageSettings.PaperSize = New PaperSize("Custom", pd.DefaultPageSettings.PaperSize.Width, 800)
            End If


            If showdialog Or view Then

                If showdialog Then pds.PrintButtonText = "Print"
                If view Then pds.PrintButtonText = "Select"

                ' Cancel leaves through Exit Try, but Finally still runs, so the entries are
                ' discarded and nothing is printed.
                If pds.ShowDialog() = DialogResult.Cancel Then

                    Exit Try

                End If

                ' The printer chosen in the dialog replaces any printer passed in.
                printer = pds.Printer

            End If

            ' VB compares Nothing and an empty string as equal here, so either one keeps the
            ' default printer.
            If printer <> Nothing Then pd.PrinterSettings.PrinterName = printer

            If view Then

                Dim p As New PrintPreviewDialog
                p.Document = pd
                p.Width = 950
                p.Height = 850
                p.ShowDialog()

            Else ' print

                pd.Print()

            End If

            If landscape Then

                RemoveHandler pd.BeginPrint, AddressOf OnBeginPrintL
                RemoveHandler pd.PrintPage, AddressOf OnPrintPageL
            Else

                RemoveHandler pd.BeginPrint, AddressOf OnBeginPrint
                RemoveHandler pd.PrintPage, AddressOf OnPrintPage

            End If

        Catch ex As Exception
            MsgBox(ex.ToString)

        Finally

            ' Runs after printing, preview, cancel or error alike, so a Document's entries can be
            ' printed only once.
            DisposeImages()
            doc = Nothing
            pds.Dispose()
            pd.Dispose()

        End Try

    End Sub

    Private Sub OnBeginPrint(sender As Object, e As PrintEventArgs)

        ' Reset at the start of every run so that each preview or print begins at page 0 with Y at
        ' 50.
        cPage = 0
        cLine = 1
        Pos.Y = 50

    End Sub

    Private Sub OnBeginPrintL(sender As Object, e As PrintEventArgs)

        cPage = 0
        cLine = 1
        Pos.Y = 50

    End Sub

    ''' <summary>
    ''' The page is already turned, so e.MarginBounds is the landscape one and the entries page
    ''' as on a portrait page.
    ''' </summary>
    Private Sub OnPrintPageL(sender As Object, e As PrintPageEventArgs)

        ' Hands the event to the portrait handler, which draws the pages for both orientations.
        OnPrintPage(sender, e)

    End Sub

End Class
