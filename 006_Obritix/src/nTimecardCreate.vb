' Windows Forms dialog for exporting employee time cards. Clicking the export button resets the
' run's counters, reduces the payroll-type selection to a one-letter code in prType, and then
' starts the background worker if CanProcess allows it. The fields below hold that per-run state.
' The close button just closes the form.
Imports System.ComponentModel
Imports MySql.Data.MySqlClient

Partial Public Class nTimecardCreate
    Inherits System.Windows.Forms.Form

    Friend WithEvents Employee_masterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ButtonGenerate As Button
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents CheckAllEmployees As CheckBox
    Friend WithEvents ComboEmployee As ComboBox
    Friend WithEvents StraightLine1 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboExportType As ComboBox
    Friend WithEvents ButtonExportTimeCards As Button
    Friend WithEvents ButtonClose As Button
    Friend WithEvents SaveFileDialog As SaveFileDialog
    Friend WithEvents ProgressBar As ProgressBar
    Friend WithEvents TextSystemI As TextBox
    Friend WithEvents TextCompanyLib As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents StraightLine2 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TextCompanyCode As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBatchNumber As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TextTimeOffCode As TextBox
    Friend WithEvents StraightLine3 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents StraightLine4 As LineControls.Microsoft.Samples.StraightLine
    Friend WithEvents ButtonViewTimeCards As Button
    Friend WithEvents ComboPRType As ComboBox
    Friend WithEvents CheckWorkCode As CheckBox
    Friend WithEvents ComboWorkCode As ComboBox
    Friend WithEvents ExportTimeCardsBackgroundWorker As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Payroll code for the current export run: "S" or an empty string.
    ''' </summary>
    Dim prType As String
    ''' <summary>
    ''' Both counters are reset to zero at the start of every export click.
    ''' </summary>
    Dim totalEmployees As Int64
    Dim totalExported As Int64

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonExportTimeCards_Click(sender As Object, e As EventArgs) Handles ButtonExportTimeCards.Click

        ' Disabling the button blocks a second click while a run is starting, and Refresh repaints
        ' the new caption and state at once, before the rest of this handler runs on the UI
        ' thread.
        ButtonExportTimeCards.Text = "Caching data, please wait..."
        ButtonExportTimeCards.Enabled = False
        Me.Refresh()

        ' initialize
        totalEmployees = 0
        totalExported = 0

        ' determine payroll type
        Dim payType As String = ComboPRType.Text.Substring(0, 1)
        Select Case payType
            Case "S"
                prType = "S"
            Case Else
                prType = ""
        End Select


        ' The export starts only when CanProcess returns True. RunWorkerAsync runs the work on a
        ' background thread, so this handler returns without waiting for it.
        If Not CanProcess() Then Exit Sub
        ExportTimeCardsBackgroundWorker.RunWorkerAsync()


    End Sub


End Class
