' Collects printable entries in memory and sends them to a printer as one job. Each Add overload
' and AddImage appends an Object array to this instance's collection, and a one-letter tag at
' index 0 marks which field layout follows. Print creates a PrintDocument, wires OnBeginPrint and
' OnPrintPage, applies the copies, page size, dialog and printer choices, then prints. Print is
' the end of the instance's use: its Finally block disposes the stored images and sets the
' collection to Nothing.
Imports System.Drawing.Printing

Imports System.IO

Partial Public Class Document

#Region " Constants "

#End Region

#Region " Variables "
    ''' <summary>
    ''' Page and line counters plus the drawing position. OnBeginPrint sets them to 0, 1 and a Y of
    ''' 50 at the start of each job.
    ''' </summary>
    Private cPage As Int16
    Private cLine As Int16
    Private Pos As New Point(0, 0)
    ''' <summary>
    ''' Per instance, so each Document keeps its own list and other instances do not touch it.
    ''' </summary>
    Private doc As New Collection
#End Region

#Region " Properties "
#End Region

#Region " Methods "

    Public Sub New()
        doc = New Collection
    End Sub

    Private Sub OnBeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        ' Reset our counters
        cPage = 0
        cLine = 1
        Pos.Y = 50
    End Sub

#End Region

#Region " Subroutines "

    ''' <summary>
    ''' The "T" entry keeps height at index 5 and the break flag at 6. The "R" overload puts width
    ''' at 5 and height at 6. Both keep the StringFormat at 7.
    ''' </summary>
    Public Sub Add(ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal height As Single, ByVal justify As StringFormat, ByVal break As Boolean)
        doc.Add(New Object() {"T", s, font, brush, x, height, break, justify})
    End Sub

    Public Sub Add(ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal width As Single, ByVal height As Single, ByVal justify As StringFormat)
        doc.Add(New Object() {"R", s, font, brush, x, width, height, justify})
    End Sub

    Public Sub Add(ByVal height As Single)
        doc.Add(New Object() {"S", height})
    End Sub

    Public Sub Add(ByVal pen As Pen, ByVal x1 As Single, ByVal x2 As Single, ByVal yOffset As Single)
        doc.Add(New Object() {"L", pen, x1, x2, yOffset})
    End Sub

    Public Sub AddImage(ByVal filename As String, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
        ' A missing file adds nothing and raises no error.
        If File.Exists(filename) Then
            Dim Img As Bitmap = Nothing
            Dim xDivisor As Double = 1
            Dim yDivisor As Double = 1
            Dim Divisor As Double = 1

            Img = Bitmap.FromFile(filename)
            ' Images are only ever shrunk. Each divisor stays 1 unless the image is larger than
            ' the box, and the smaller divisor keeps the aspect ratio. A 400x200 image in a
            ' 200x200 box gives 0.5 and 1, so it is stored at 200x100.
            If Img.Width > width Then xDivisor = width / Img.Width
            If Img.Height > height Then yDivisor = height / Img.Height
            If xDivisor <= yDivisor Then Divisor = xDivisor
            If yDivisor < xDivisor Then Divisor = yDivisor

            doc.Add(New Object() {"G", Img, x, y, CInt(Img.Width * Divisor), CInt(Img.Height * Divisor)})
        End If
    End Sub

    Public Sub Print(Optional ByVal copies As Integer = 1, Optional ByVal showdialog As Boolean = True, Optional ByVal printer As String = Nothing, Optional ByVal shortpage As Boolean = False)
        Dim pd As New PrintDocument
        Dim dlg As New PrintDialog

        Try
            AddHandler pd.BeginPrint, AddressOf OnBeginPrint
            AddHandler pd.PrintPage, AddressOf OnPrintPage

            pd.PrinterSettings.Copies = copies
            ' StandardPrintController prints without showing a progress dialog.
            pd.PrintController = New StandardPrintController

            ' PaperSize height is in hundredths of an inch, so 800 gives a custom paper size 8
            ' inches tall, as wide as the page's paper size.
            If shortpage Then pd.DefaultPageSettings.PaperSize = New PaperSize("Custom", pd.DefaultPageSettings.PaperSize.Width, 800)

            If showdialog Then
                dlg.PrinterSettings = pd.PrinterSettings ' // assign the printersettings to the PrintDialog so they don't revert.
                If dlg.ShowDialog() = DialogResult.Cancel Then Return 'User pressed cancel; abort.
            End If

            ' This runs after the dialog, so a named printer overrides the dialog's choice. An
            ' empty string compares equal to Nothing, so it is ignored.
            If Not printer = Nothing Then pd.PrinterSettings.PrinterName = printer


            ' ********************************************************************
            ' HERE IS THE PRINTED OUTPUT
            ' ********************************************************************
            pd.Print()

            RemoveHandler pd.BeginPrint, AddressOf OnBeginPrint
            RemoveHandler pd.PrintPage, AddressOf OnPrintPage

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' This runs on cancel and after errors as well. Index 1 of each "G" entry is the
            ' Bitmap loaded by AddImage.
            If doc IsNot Nothing Then
                For Each entry As Object() In doc
                    If CStr(entry(0)) = "G" Then DirectCast(entry(1), Image).Dispose()
                Next
            End If
            doc = Nothing
            dlg.Dispose()
            pd.Dispose()

        End Try
    End Sub


#End Region

#Region " Functions "

#End Region



End Class

#Region " Signatures "

#End Region
