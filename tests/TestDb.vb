Imports System.IO
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

''' <summary>
''' A scratch company database for tests, on the MariaDB that db/setup.sh starts, reached with
''' the code's own account. Reset() drops it and loads db/schema.sql anew.
''' </summary>
Public Module TestDb

    Public ReadOnly Name As String = If(Environment.GetEnvironmentVariable("TEST_DB"), "obritix_test")

    Public ReadOnly ConnString As String =
        "Data Source=localhost;Database=" & Name & ";User ID=access;Password=<db-password>;"

    Public Sub Reset()
        ' A database name cannot be a parameter, so it is checked instead.
        If Not Regex.IsMatch(Name, "^\w+$") Then Throw New ArgumentException("TEST_DB must be letters, digits or _: " & Name)
        Using c As New MySqlConnection("Data Source=localhost;User ID=access;Password=<db-password>;")
            c.Open()
            Using cmd As New MySqlCommand("DROP DATABASE IF EXISTS `" & Name & "`; CREATE DATABASE `" & Name & "`", c)
                cmd.ExecuteNonQuery()
            End Using
            c.ChangeDatabase(Name)
            ' MySqlScript splits the file into statements and follows its DELIMITER lines.
            Dim script As New MySqlScript(c, File.ReadAllText(SchemaFile()))
            script.Execute()
        End Using
        MySqlConnection.ClearAllPools()
    End Sub

    ''' <summary>Runs one statement; args are bound as ?p0, ?p1, ... (Nothing as NULL).</summary>
    Public Sub Exec(sql As String, ParamArray args() As Object)
        Using c As New MySqlConnection(ConnString), cmd As MySqlCommand = Command(c, sql, args)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The first column of the first row, Nothing when there is no row.</summary>
    Public Function Scalar(sql As String, ParamArray args() As Object) As Object
        Using c As New MySqlConnection(ConnString), cmd As MySqlCommand = Command(c, sql, args)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Function Command(c As MySqlConnection, sql As String, args() As Object) As MySqlCommand
        c.Open()
        Dim cmd As New MySqlCommand(sql, c)
        For i As Integer = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("?p" & i, If(args(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>db/schema.sql of the repository: the first folder upwards from the test
    ''' assembly's that holds it (../../../../db/schema.sql from bin/Debug/net48).</summary>
    Private Function SchemaFile() As String
        ' CodeBase names the assembly's own folder even when the runner shadow-copies it.
        Dim starts As String() = {
            AppDomain.CurrentDomain.BaseDirectory,
            Path.GetDirectoryName(New Uri(GetType(TestDb).Assembly.CodeBase).LocalPath),
            Directory.GetCurrentDirectory()}
        For Each start As String In starts
            Dim d As DirectoryInfo = New DirectoryInfo(start)
            While d IsNot Nothing
                Dim f As String = Path.Combine(d.FullName, "db", "schema.sql")
                If File.Exists(f) Then Return f
                d = d.Parent
            End While
        Next
        Throw New FileNotFoundException("db/schema.sql not found above " & String.Join(", ", starts))
    End Function

End Module
