Imports System.Net
Imports MySql.Data.MySqlClient
Imports System.Web.Script.Serialization
Imports System.IO
Imports System.ComponentModel


Public Class CheckForUpdates
    Private conn As String
    Private Err As New SharedServices.ErrorHandler
    Dim json As New JavaScriptSerializer()


    Sub New()
        conn = String.Format("Data Source={0};Database={1};User ID={2};Password={3};Connection Timeout=60;Pooling=True;Min Pool Size=0;Max Pool Size=1000;",
                         "timedb.example", "access", SharedServices.SharedParms.obritixUID, SharedServices.SharedParms.obritixPWD)
    End Sub

    ''' <summary>
    ''' Reads a JSON version record from the update endpoint and compares its build field, split on
    ''' dots, with the caller's major and minor; for example, build 8.3 against 8.2 gives True, and
    ''' 8.3 against 9.0 gives False.
    ''' </summary>
    Public Function HasUpdate(file As String, major As Integer, minor As Integer)
        Dim result As Boolean = False
        Dim myConnection As New MySqlConnection()
        Dim myCommand As New MySqlCommand

        Dim myReader As MySqlDataReader

        Dim internet_major As Integer
        Dim internet_minor As Integer

        Try

            ' Sets the protocol on ServicePointManager for the whole process, so later requests
            ' elsewhere use it too.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Dim download1 As String = "https://updates.example:10090/edgev81/prod/pub/apc.php?package=eta&type=version"
            Dim request1 As WebRequest = WebRequest.Create(download1)
            Dim wr As WebResponse
            Dim res As HttpWebResponse
            Dim faCheckVersion As New CheckVersion
            ' If GetResponse throws, wr stays Nothing and the status check below throws, so the
            ' outer Catch produces the False result.
            Try
                wr = request1.GetResponse
            Catch ex As Exception
                result = False
            End Try

            res = CType(wr, HttpWebResponse)
            If res.StatusCode = HttpStatusCode.OK Then
                Dim value As Stream = wr.GetResponseStream()
                Dim reader As StreamReader = New StreamReader(value)
                Dim jsonString As String = reader.ReadToEnd
                faCheckVersion = json.Deserialize(Of CheckVersion)(jsonString)
                reader.Close()

                Dim stringVer As String = String.Format("{0}.{1}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

                ' A build value without a dot makes aVer(1) throw, and non-numeric parts make CInt
                ' throw; both end in the outer Catch returning False.
                Dim aVer() As String = faCheckVersion.build.Split(CChar("."))

                internet_major = CInt(aVer(0))
                internet_minor = CInt(aVer(1))


                ' Minor is compared only when the majors are equal: 9.0 beats 8.7, while 8.7
                ' against 8.7 is not an update.
                If internet_major > major OrElse (internet_major = major AndAlso internet_minor > minor) Then
                    result = True
                End If
            End If
        Catch ex As Exception
            result = False
        End Try


        Return result

    End Function

    ''' <summary>
    ''' Reads the download location and credentials from update_server2, then starts an asynchronous
    ''' download of Launcher.exe into the temp folder. The method returns before the file arrives,
    ''' and DownloadComplete finishes the job.
    ''' </summary>
    Public Sub downloadLauncher()
        Dim myUri As Uri
        Dim tempPath As String
        Dim webClient As WebClient = New WebClient
        Dim rw As DataRow
        Dim us_server As String
        Dim us_username As String
        Dim us_password As String

        Dim ibmConn As String = "Provider=IBMDA400;Data Source=updates.example;Default Collection=COADATA;User ID =<ibm-user>;Password=<ibm-password>;Block Size=128"

        Dim ibmI As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand


        ' The handler is attached before DownloadFileAsync starts, so the completion event cannot
        ' be missed.
        AddHandler webClient.DownloadFileCompleted, AddressOf DownloadComplete

        Try
            ibmI = New OleDb.OleDbConnection(ibmConn)
            cmd = New OleDb.OleDbCommand


            cmd.Connection = ibmI
            ibmI.Open()

            ' The password column is decrypted inside the query with the key from
            ' SharedParms.decryptHash; only the first row, read below, is used.
            cmd.CommandText = String.Format("SELECT us_server, us_username, decrypt_char(us_password,'{0}') as us_password FROM update_server2", SharedServices.SharedParms.decryptHash)
            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
            dr.Read()

            us_server = dr("us_server")
            us_username = dr("us_username")
            us_password = dr("us_password")
            dr.Close()


            ' us_server is joined directly to the path, so it needs a trailing slash; a value
            ' ending in "/" yields .../ETA/release/Launcher.exe.
            Dim endPoint As String = String.Format("{0}ETA/release/", us_server)
            myUri = New Uri(String.Format("{0}{1}", endPoint, "Launcher.exe"))

            webClient.Credentials = New NetworkCredential(us_username, us_password)


            tempPath = My.Computer.FileSystem.SpecialDirectories.Temp
            webClient.DownloadFileAsync(myUri, String.Format("{0}\{1}", tempPath, "Launcher.exe"))

        Catch ex As Exception
            ' Failures are shown in a message box and not rethrown, so callers cannot detect them.
            MsgBox(ex.ToString)
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Runs when the download finishes. The temp file replaces Launcher.exe in the application
    ''' folder only if there was no error, no cancellation and the file is non-empty. File.Delete
    ''' comes first because File.Move throws when the target already exists.
    ''' </summary>
    Private Sub DownloadComplete(sender As Object, e As AsyncCompletedEventArgs)
        Try
            Dim FilePath As String
            Dim NewFilePath As String

            Dim tempPath As String = String.Format("{0}\{1}", My.Computer.FileSystem.SpecialDirectories.Temp, "Launcher.exe")
            NewFilePath = String.Format("{0}\{1}", My.Application.Info.DirectoryPath, "Launcher.exe")

            Dim fleInfo As New System.IO.FileInfo(tempPath)

            If e.Error Is Nothing AndAlso Not e.Cancelled AndAlso fleInfo.Length > 0 Then

                If File.Exists(NewFilePath) Then
                    File.Delete(NewFilePath)
                End If

                If File.Exists(tempPath) Then
                    File.Move(tempPath, NewFilePath)
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub


End Class
