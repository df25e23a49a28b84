Imports System.IO
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Public Class UpdateTests

    ''' <summary>The folder the update server stand-in (stubs/updateserver) serves as ftp://updates.example/updates/files.</summary>
    Private Shared ReadOnly Served As String = Path.Combine(If(Environment.GetEnvironmentVariable("UPDATE_ROOT"), "/tmp/backend-updates"), "updates", "files")

    <Fact>
    Public Sub ListsTheServedUpdatesAndInstallsThemBesideTheProgram()
        Dim names = {"upd_kiosk.exe", "upd_client.exe"}
        Dim bytes = {Enumerable.Range(0, 70000).Select(Function(b) CByte(b Mod 251)).ToArray(), Enumerable.Range(0, 1234).Select(Function(b) CByte(b * 7 Mod 256)).ToArray()}
        Dim installed = Path.GetDirectoryName(GetType(Update.UpdateLoader).Assembly.Location)
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Obritix").SetValue("obritixServer", "127.0.0.1")
        Using db As New MySqlConnection("Data Source=127.0.0.1;Database=access;User ID=access;Password=<db-password>;")
            db.Open()
            ' Clears the table first so that the grid will list only the two rows inserted below.
            Call New MySqlCommand("DELETE FROM version_updates", db).ExecuteNonQuery()
            For i = 0 To 1
                File.WriteAllBytes(Path.Combine(Served, names(i)), bytes(i))
                Dim cmd As New MySqlCommand("INSERT INTO version_updates VALUES (?file, ?description, NOW(), 2, ?minor, 0, 7, ?size)", db)
                cmd.Parameters.AddWithValue("?file", names(i))
                cmd.Parameters.AddWithValue("?description", {"Kiosk", "Client"}(i))
                cmd.Parameters.AddWithValue("?minor", i)
                cmd.Parameters.AddWithValue("?size", bytes(i).Length)
                cmd.ExecuteNonQuery()
            Next
            Try
                Using form As New Update.UpdateLoader
                    form.Show()
                    Dim rows = form.DataGridUpdates.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells(1).FormattedValue, r.Cells(3).FormattedValue, r.Cells(8).FormattedValue))
                    ' Client is expected before Kiosk, the reverse of insertion order, and sizes
                    ' appear with a thousands separator, such as 1234 shown as 1,234.
                    Assert.Equal({"Client 2.1.0.7 1,234", "Kiosk 2.0.0.7 70,000"}, rows)
                    Threading.SynchronizationContext.SetSynchronizationContext(New FormContext(form))
                    Answering(Sub() form.ButtonDownloadUpdates.PerformClick(), Press("OK"))
                    For i = 0 To 1
                        ' Compares every byte, so a truncated or partial download of the
                        ' 70,000-byte file fails here.
                        Assert.Equal(bytes(i), File.ReadAllBytes(Path.Combine(installed, names(i))))
                    Next
                End Using
            Finally
                ' The cleanup runs even when an assertion fails, removing the installed copies,
                ' the served files and the rows.
                For Each n In names
                    File.Delete(Path.Combine(installed, n))
                    File.Delete(Path.Combine(Served, n))
                Next
                Call New MySqlCommand("DELETE FROM version_updates", db).ExecuteNonQuery()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HasUpdateOnlyWhenTheServedBuildIsNewer()
        ' With the served version set to 3.7, HasUpdate is true only for a lower version such as
        ' 3.6 or 2.9; the equal version 3.7 and the higher versions 3.8 and 4.0 give false.
        File.WriteAllText(Path.Combine(Served, "VERSION"), "3.7")
        Dim check As New DataCache.CheckForUpdates
        Assert.True(check.HasUpdate("obritix.exe", 3, 6))
        Assert.True(check.HasUpdate("obritix.exe", 2, 9))
        Assert.False(check.HasUpdate("obritix.exe", 3, 7))
        Assert.False(check.HasUpdate("obritix.exe", 3, 8))
        Assert.False(check.HasUpdate("obritix.exe", 4, 0))
    End Sub

    <Fact>
    Public Sub UpdaterRefusesBeforeTheFirstLogin()
        ' Passing False lets DeleteValue succeed even when the value is already absent.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Obritix").DeleteValue("obritixServer", False)
        Dim form As New Update.UpdateLoader
        Answering(Sub() form.Show(), Press("OK"))
        ' With no server recorded, the form is expected to close itself once OK is pressed.
        Assert.True(form.IsDisposed)
    End Sub

End Class
