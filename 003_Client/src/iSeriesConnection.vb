Public Class iSeriesConnection
    Private reg As Microsoft.Win32.RegistryKey

    Private Sub iSeriesConnection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "iSeries Connection"
        Me.Icon = My.Resources.ico_edit
        ' Opened writable (created when the machine has none yet) and kept open so that Save
        ' writes to the same key read here.
        reg = My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Obritix")
        ' If a value is absent, its box is left empty.
        Me.TextSystemI.Text = reg.GetValue("AgVantageSystemI", Nothing)
        Me.TextCompanyLib.Text = reg.GetValue("AgVantageCompanyLib", Nothing)
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        reg.SetValue("AgVantageSystemI", TextSystemI.Text)
        reg.SetValue("AgVantageCompanyLib", TextCompanyLib.Text)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
