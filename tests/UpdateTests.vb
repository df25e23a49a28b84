Imports System.IO

Public Class UpdateTests

    ''' <summary>The folder the update server stand-in (stubs/updateserver) serves as ftp://updates.example/updates/files.</summary>
    Private Shared ReadOnly Served As String = Path.Combine(If(Environment.GetEnvironmentVariable("UPDATE_ROOT"), "/tmp/backend-updates"), "updates", "files")

    <Fact>
    Public Sub HasUpdateOnlyWhenTheServedBuildIsNewer()
        File.WriteAllText(Path.Combine(Served, "VERSION"), "3.7")
        Dim check As New DataCache.CheckForUpdates
        Assert.True(check.HasUpdate("obritix.exe", 3, 6))
        Assert.True(check.HasUpdate("obritix.exe", 2, 9))
        Assert.False(check.HasUpdate("obritix.exe", 3, 7))
        Assert.False(check.HasUpdate("obritix.exe", 3, 8))
        Assert.False(check.HasUpdate("obritix.exe", 4, 0))
    End Sub

End Class
