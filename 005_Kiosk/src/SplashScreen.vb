Partial Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The relative name resolves against the current directory, and a missing file throws.
        Dim versionInfo As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo("Kiosk.exe")

        Me.Version.Text = String.Format("Version: {0}.{1}", versionInfo.FileMajorPart, versionInfo.FileMinorPart)
    End Sub
End Class
