' Finishes the background time card export on the UI thread: it saves the chosen export type,
' restores the export button, and reports either the error or the exported count. On success it
' may lock the payroll period between the two date pickers, then restarts the application.
' Progress reports from the same worker drive the progress bar.
Imports System.ComponentModel

Partial Public Class nTimecardCreate
    Inherits System.Windows.Forms.Form

    Private econst As New SharedServices.Constants(Parameters.ConnString)
    ''' <summary>
    ''' When this is False and no error occurred, the completion handler shows no message and does
    ''' not restart.
    ''' </summary>
    Private success As Boolean

    Private Sub ExportTimeCardsBackgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles ExportTimeCardsBackgroundWorker.RunWorkerCompleted
        reg.SetValue("TimeCardExportIndex", ComboExportType.SelectedIndex)
        ButtonExportTimeCards.Enabled = True
        ButtonExportTimeCards.Text = "&Export Time Cards"

        ' On failure the app keeps running (an exception from the export is shown), so the
        ' re-enabled button allows a retry.
        If e.Error IsNot Nothing Then
            MessageBox.Show(
                String.Format("Export failed: {0}", e.Error.Message),
                My.Application.Info.Title,
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )
        ElseIf success Then
            MessageBox.Show(
                String.Format("Exported {0} of {1} employees successfully.",
                totalExported,
                totalEmployees
            ),
                My.Application.Info.Title,
                MessageBoxButtons.OK,
                MessageBoxIcon.Information
            )
            ' Locking happens only when payroll lockout is on and the current user is a super user
            ' or HR manager.
            If (econst.LockoutPR And (Parameters.SuperUser Or Parameters.HrMgr)) Then
                Dim payrollPeriod As New DataCache.PayrollPeriod(Parameters.ConnString, DateTimePicker1.Value, DateTimePicker2.Value, False, False)
                'lock the payroll period
                payrollPeriod.LockPR(Parameters.ConnString, DateTimePicker1.Value, DateTimePicker2.Value, True, CLng(Parameters.EmployeeID), "PR Export")
            End If
            restartApplication()

        End If

    End Sub

    Private Sub ExportTimeCardsBackgroundWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles ExportTimeCardsBackgroundWorker.ProgressChanged
        Select Case e.ProgressPercentage
            ' A report of 100 fills the bar even if Maximum differs, and values above Maximum
            ' reset it to 0 instead of throwing.
            Case 100
                ProgressBar.Value = ProgressBar.Maximum
            Case Is > ProgressBar.Maximum
                ProgressBar.Value = 0
            Case Else
                ProgressBar.Value = CInt(e.ProgressPercentage)
        End Select
    End Sub

End Class
