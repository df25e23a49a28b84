' Shows a dialog that lists the installed printers and preselects the one named by DefaultPrinter,
' which must be set before Load runs. The caller reads Printer and Copies after the dialog returns
' OK.
Imports System.Drawing.Printing
Public Class PrinterSelection
    Private sPrinter As String, iCopies As Integer, sDefault As String
    Public ReadOnly Property Copies() As Integer
        Get
            Return iCopies
        End Get
    End Property
    Public WriteOnly Property DefaultPrinter() As String
        Set(ByVal value As String)
            sDefault = value
        End Set
    End Property
    Public ReadOnly Property Printer() As String
        Get
            Return sPrinter
        End Get
    End Property

    Private Sub PrinterSelection_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Select a Printer"

        For Each o As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            Me.ComboPrinter.Items.Add(o)
        Next

        Try
            ' IndexOf returns -1 when the default is unset or not installed, which leaves no
            ' printer selected.
            Me.ComboPrinter.SelectedIndex = Me.ComboPrinter.Items.IndexOf(sDefault)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        ' Both a printer and a numeric copy count are required; otherwise the click does nothing
        ' and the dialog stays open. IsNumeric accepts "2.5", and CInt rounds it to 2.
        If Not Me.ComboPrinter.SelectedIndex = -1 And IsNumeric(Me.TextCopies.Text) Then
            sPrinter = Me.ComboPrinter.Text
            iCopies = CInt(Me.TextCopies.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Printer and Copies keep their earlier values, which are Nothing and 0 if OK never
        ' succeeded.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
