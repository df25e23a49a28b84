' Shows installed printers in a modal dialog and preselects the one passed in through
' DefaultPrinter. Print closes the dialog with OK only when the copy count converts to an Integer.
' Callers then read Printer and Copies. DefaultPrinter must be set before the form loads, because
' the preselection happens in Load.
Imports System.Drawing.Printing
Public Class PrinterSelection
    Dim sPrinter As String
    Dim iCopies As Integer
    Dim sDefault As String

    Private Sub PrinterSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Select a Printer"
        For Each p As String In PrinterSettings.InstalledPrinters
            ComboPrinter.Items.Add(p)
        Next
        Try
            ' IndexOf returns -1 when the default is unset or not installed, which leaves nothing
            ' selected. The Try discards any exception from this assignment.
            ComboPrinter.SelectedIndex = ComboPrinter.Items.IndexOf(sDefault)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        ' Both checks are evaluated. The dialog stays open unless a printer is chosen and the copy
        ' text is numeric.
        If ComboPrinter.SelectedIndex <> -1 And IsNumeric(TextCopies.Text) Then
            sPrinter = ComboPrinter.Text
            Try
                ' The implicit String-to-Integer conversion throws OverflowException for
                ' out-of-range values, for example "99999999999", so the dialog stays open.
                iCopies = TextCopies.Text
            Catch ex As OverflowException
                Exit Sub
            End Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#Region "Properties"

    Public ReadOnly Property Copies() As Integer
        Get
            Copies = iCopies
        End Get
    End Property

    Public WriteOnly Property DefaultPrinter() As String
        Set(ByVal value As String)
            sDefault = value
        End Set
    End Property

    Public ReadOnly Property Printer() As String
        Get
            Printer = sPrinter
        End Get
    End Property
#End Region

End Class
