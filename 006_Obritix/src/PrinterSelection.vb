' Modal form for choosing an installed printer and a copy count. Callers may set DefaultPrinter
' and PrintButtonText before showing it, then read Printer and Copies after it returns OK.
Imports System.Drawing.Printing

Public Class PrinterSelection
    Inherits System.Windows.Forms.Form
    Dim sPrinter As String
    Dim iCopies As Integer
    Dim sDefault As String
    Dim sButtonText As String

    Private Sub PrinterSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Select a Printer"
        ' VB treats Nothing as an empty string here, so an empty value also keeps the designer's
        ' text.
        If sButtonText <> Nothing Then
            ButtonPrint.Text = sButtonText
        End If
        ' This loop variable shadows the sPrinter field, which stays unset until Print succeeds.
        For Each sPrinter As String In PrinterSettings.InstalledPrinters
            ComboPrinter.Items.Add(sPrinter)
        Next
        Try
            ' IndexOf returns -1 for an unknown or unset default, which leaves nothing selected.
            ComboPrinter.SelectedIndex = ComboPrinter.Items.IndexOf(sDefault)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        ' For example, "0.4" rounds to 0 and fails; the form then simply stays open.
        If ComboPrinter.SelectedIndex <> -1 AndAlso IsNumeric(TextCopies.Text) AndAlso Math.Round(CDbl(TextCopies.Text)) >= 1 AndAlso Math.Round(CDbl(TextCopies.Text)) <= Integer.MaxValue Then
            sPrinter = ComboPrinter.Text
            iCopies = CInt(TextCopies.Text)
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        'Close Form
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ReadOnly Property Copies() As Integer
        Get
            Copies = iCopies
        End Get
    End Property

    WriteOnly Property DefaultPrinter() As String
        Set(payload As String)
            sDefault = payload
        End Set
    End Property

    WriteOnly Property PrintButtonText() As String
        Set(payload As String)
            sButtonText = payload
        End Set
    End Property

    ReadOnly Property Printer() As String
        Get
            Printer = sPrinter
        End Get
    End Property

End Class
