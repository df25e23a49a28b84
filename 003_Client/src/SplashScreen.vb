Imports System.Diagnostics

Partial Public NotInheritable Class SplashScreen

    ''' <summary>
    ''' Runs on form load and reads the version resource of Client.exe in the application base
    ''' directory, not of the running assembly.
    ''' </summary>
    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim myFileVersion As FileVersionInfo

        ' Get the version information.
        myFileVersion = FileVersionInfo.GetVersionInfo(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "Client.exe"))
        Version.Text = System.String.Format("Version: {0}.{1}", myFileVersion.FileMajorPart, myFileVersion.FileMinorPart)

    End Sub

End Class
