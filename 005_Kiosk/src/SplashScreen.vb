Partial Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The name resolves against the application's startup folder, and a missing file throws.
        Dim versionInfo As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "Kiosk.exe"))

        Me.Version.Text = String.Format("Version: {0}.{1}", versionInfo.FileMajorPart, versionInfo.FileMinorPart)
    End Sub
End Class
