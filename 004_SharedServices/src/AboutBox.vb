''' <summary>
''' The program's title, version and company. SharedServices is a library, so the info is read from
''' the running program's assembly (the entry assembly), not from this one.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim info As New ApplicationServices.AssemblyInfo(Reflection.Assembly.GetEntryAssembly())
        Me.Text = String.Format("About {0}", info.Title)
        LabelProductName.Text = info.Title
        LabelVersion.Text = String.Format("Version {0}", info.Version.ToString)
        LabelCompanyName.Text = info.CompanyName
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
