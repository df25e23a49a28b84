Imports System.ComponentModel
Imports System.Net
Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' Form that lists the available update files from a MySQL table and downloads them one at a time
''' by FTP into the temp folder. Each finished download is moved into the application folder before
''' the next one starts.
''' </summary>
Public Class UpdateLoader
    Private obritixUID As String = "access"
    Private obritixPWD As String = "<db-password>"
    Private obritixSVR As String = ""

    ''' <summary>
    ''' Set by DownloadFile for the file in flight and read by the progress and completion handlers,
    ''' so only one download may run at a time.
    ''' </summary>
    Private fileSize As Integer
    Private fileName As String
    Private busy As Boolean

    ''' <summary>
    ''' count is the index of the next row to fetch and total is the last valid row index; with
    ''' three rows, total is 2.
    ''' </summary>
    Private count As Integer
    Private total As Integer

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

    Private Sub ButtonDownloadUpdates_Click(sender As Object, e As EventArgs) Handles ButtonDownloadUpdates.Click
        ' busy stays True for the whole chain of downloads and is cleared on completion,
        ' cancellation or error, so repeated clicks cannot start a second chain.
        If busy Then Exit Sub
        busy = True
        count = 0
        DownloadFile(count)
    End Sub

    Private Sub UpdateLoader_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Program Updater"
        Me.Icon = My.Resources.ico_software

        Try
            Dim s_key As Microsoft.Win32.RegistryKey

            Dim configured As Boolean
            s_key = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Obritix", False)
            If s_key Is Nothing Then
                configured = False
            Else

                ' A missing value returns Nothing, which Visual Basic compares as equal to an
                ' empty string, so that case also counts as not configured.
                If s_key.GetValue("obritixServer") <> "" Then
                    obritixSVR = s_key.GetValue("obritixServer")
                    configured = True
                Else
                    configured = False
                End If
                s_key.Close()
            End If

            If configured Then

                LoadUpdates()
                count = 0
                ' If the table is empty, total becomes -1 and a later DownloadFile(0) throws,
                ' which its Catch reports and uses to clear busy.
                total = Data.Tables("version_updates").Rows.Count - 1
                DataGridUpdates.ClearSelection()
            Else
                MessageBox.Show("You must login at least once before running the update program.", "Program Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Close()
            End If

            Control.CheckForIllegalCrossThreadCalls = False
            Control.CheckForIllegalCrossThreadCalls = False

        Catch ex As Exception
            TrapError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each call creates a new WebClient with its own handlers and starts an asynchronous download
    ''' of row x into the temp folder. DownloadComplete then drives the next call.
    ''' </summary>
    Private Sub DownloadFile(x As Integer)
        Dim fYoink As Uri
        Dim fGripe As New WebClient

        AddHandler fGripe.DownloadProgressChanged, AddressOf DownloadProgressChanged
        AddHandler fGripe.DownloadFileCompleted, AddressOf DownloadComplete

        Try
            ' get row at requested index

            Dim row As DataRow = Data.Tables("version_updates").Rows(x)

            If Not row Is Nothing Then

                ' These are kept in fields because the event handlers only receive the WebClient
                ' events, not the row.
                fileName = row("vu_file")
                fileSize = row("vu_size")

                fYoink = New Uri(String.Format("ftp://{0}/updates/files/{1}", "updates.example", fileName))
                fGripe.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")

                ' use temp location so we can play with the file if needed for error checking

                fGripe.DownloadFileAsync(fYoink, PathInFolder(My.Computer.FileSystem.SpecialDirectories.Temp, fileName))

            End If

        Catch ex As Exception
            ' Clearing busy here lets the user retry after a row or URI failure.
            busy = False
            TrapError(ex)
        End Try

    End Sub

    Private Sub DownloadComplete(sender As Object, e As AsyncCompletedEventArgs)
        Try

            ' On failure, count is not advanced; a new click restarts from row 0 anyway.
            If e.Cancelled OrElse e.Error IsNot Nothing Then
                busy = False
                ProgressStatus.Value = 0
                LabelStatus.Text = "Ready"
                If e.Error IsNot Nothing Then TrapError(e.Error)
                Exit Sub
            End If

            ' With total 2, count goes 1, 2, 3 across three completions, and the third makes count
            ' > total, which ends the chain.
            count += 1

            ProgressStatus.Value = 0
            LabelStatus.Text = "Installing file..."
            Application.DoEvents()

            Dim source As String = PathInFolder(My.Computer.FileSystem.SpecialDirectories.Temp, fileName)
            Dim target As String = PathInFolder(My.Application.Info.DirectoryPath, fileName)

            ' if copy fails, an error will be raised

            If File.Exists(target) Then
                ' The existing file is removed first because File.Move fails when the destination
                ' already exists.
                File.Delete(target)
            End If

            If File.Exists(source) Then
                File.Move(source, target)
            End If

            ' The next download is started from inside this completion handler, so files are
            ' installed strictly in table order.
            If Not count > total Then
                ' if we still have more to do...
                DownloadFile(count)
            Else
                LabelStatus.Text = "Ready"
                busy = False
                MessageBox.Show("All program updates have been downloaded and installed.", "Obritix Updater", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' error trapping
            busy = False
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)

        Try
            LabelStatus.Text = String.Format("Transferring {0} of {1} bytes...", FormatNumber(e.BytesReceived, 0), FormatNumber(fileSize, 0))
            ' The percentage uses the size stored in the table, not the server's: 512 of 2048
            ' bytes gives 25.
            ProgressStatus.Value = CInt((e.BytesReceived / fileSize) * 100)

        Catch ex As Exception
            ' error trapping
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Appends every server row to the "version_updates" table and does not clear it first. On a
    ''' MySqlException, the rows read before the failure remain.
    ''' </summary>
    Private Sub LoadUpdates()
        Dim obritixCon As New MySqlConnection(String.Format("Data Source={0};Database={1};User ID={2};Password={3};", obritixSVR, "access", obritixUID, obritixPWD))

        Dim obritixCmd As New MySqlCommand
        Dim obritixRd As MySqlDataReader = Nothing

        Try

            obritixCon.Open()
            obritixCmd.Connection = obritixCon

            obritixCmd.CommandText = "SELECT * FROM version_updates ORDER BY vu_description"

            obritixRd = obritixCmd.ExecuteReader

            Dim r As DataRow

            Do While obritixRd.Read

                r = Data.Tables("version_updates").NewRow

                r("vu_file") = obritixRd("vu_file")
                r("vu_description") = obritixRd("vu_description")
                r("vu_date") = obritixRd("vu_date")
                r("vu_version") = String.Format("{0}.{1}.{2}.{3}", obritixRd("vu_major"), obritixRd("vu_minor"), obritixRd("vu_release"), obritixRd("vu_build"))
                r("vu_major") = obritixRd("vu_major")
                r("vu_minor") = obritixRd("vu_minor")
                r("vu_release") = obritixRd("vu_release")
                r("vu_build") = obritixRd("vu_build")
                r("vu_size") = obritixRd("vu_size")

                Data.Tables("version_updates").Rows.Add(r)

            Loop

            obritixRd.Close()
            obritixCon.Close()

        Catch Exs As MySqlException
            MessageBox.Show("A connection to the update server could not be established; check your network connection and try your request again." + vbCrLf + "If you continue to receive this message, contact support for assistance.", "Obritix Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            TrapError(ex)
        Finally
            ' Runs on success too, closing the reader and connection a second time after the
            ' explicit Close calls.
            If obritixRd IsNot Nothing Then obritixRd.Close()
            obritixCon.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Resolves name against folder and rejects any result outside it. For example, with "C:\App"
    ''' and "..\x.dll", the base becomes "C:\App\" and the result "C:\x.dll" does not start with it,
    ''' so it throws.
    ''' </summary>
    Private Shared Function PathInFolder(folder As String, name As String) As String
        Dim baseFull As String = Path.GetFullPath(folder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim full As String = Path.GetFullPath(Path.Combine(baseFull, name))
        ' The trailing separator on baseFull prevents a sibling folder such as "C:\App2" from
        ' passing the prefix test.
        If Not full.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase) Then
            Throw New InvalidOperationException(String.Format("The update file name '{0}' is not valid.", name))
        End If
        Return full
    End Function

    Private Sub TrapError(ex As Exception)
        ' The full exception text, including the stack trace, is shown to the user.
        MessageBox.Show("An unhandled error has occured; please contact support for assistance." + vbCrLf + vbCrLf + ex.ToString, "Obritix Updater", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Class
