Option Explicit On

''' <summary>
''' Adds employees from a comma-delimited text file, one employee a line in employee_master's own
''' columns: em_eid, em_export, em_firstname, em_lastname, em_email, em_doh (yyyy-MM-dd), em_wcid,
''' em_empp, em_active. An em_eid already in the table is skipped; the other columns keep the
''' table's defaults. The _ibmI setting chooses the OleDb connection over MySQL.
''' </summary>
Public Class ImportEmployees
    ''' <summary>
    ''' Within this class, Err refers to this handler and not to the Visual Basic Err object.
    ''' </summary>
    Private Err As SharedServices.ErrorHandler = New SharedServices.ErrorHandler

    Private Sub ImportEmployees_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Import Employees"
        Me.Icon = My.Resources.ico_edit

    End Sub

    Private Sub ButtonBrowse_Click(sender As Object, e As EventArgs) Handles ButtonBrowse.Click
        If OpenFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextFile.Text = OpenFile.FileName
        End If

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()

    End Sub

    Private Sub ButtonImport_Click(sender As Object, e As EventArgs) Handles ButtonImport.Click
        Dim added As Integer = 0
        Dim skipped As Integer = 0
        Dim parser As FileIO.TextFieldParser

        ' Created before the Try so that the Finally can dispose it in either mode.
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand

        Dim c As OleDb.OleDbCommand
        Dim cc As OleDb.OleDbConnection

        Try
            ' A field may be enclosed in double quotes to hold a comma.
            parser = New FileIO.TextFieldParser(TextFile.Text)
            parser.SetDelimiters(",")
            parser.HasFieldsEnclosedInQuotes = True
            ' Surrounding blanks are trimmed from each field, so an ID written as " 101 " still
            ' matches.
            parser.TrimWhiteSpace = True

            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                ' One connection serves the whole file.
                cn.Open()

                ' Each record is written on its own, so a failing one leaves the records before it.
                Do While Not parser.EndOfData
                    ' A line with fewer than nine fields throws on the missing index when the
                    ' INSERT is built. The Catch then skips the summary message, so the added and
                    ' skipped counts are not shown.
                    Dim f() As String = parser.ReadFields()
                    cmd = New MySql.Data.MySqlClient.MySqlCommand("SELECT COUNT(*) FROM employee_master WHERE em_eid = ?em_eid", cn)
                    ' ?em_eid stays on the command when CommandText changes to the INSERT below,
                    ' so only the other eight values are added there.
                    cmd.Parameters.AddWithValue("?em_eid", f(0))
                    ' ExecuteScalar returns Object, which is compared late-bound with 0; any
                    ' existing row with this ID counts as a skip.
                    If cmd.ExecuteScalar() > 0 Then
                        skipped += 1
                    Else
                        cmd.CommandText = "INSERT INTO employee_master (em_eid, em_export, em_firstname, em_lastname, em_email, em_doh, em_wcid, em_empp, em_active) " &
                                          "VALUES (?em_eid, ?em_export, ?em_firstname, ?em_lastname, ?em_email, ?em_doh, ?em_wcid, ?em_empp, ?em_active)"
                        cmd.Parameters.AddWithValue("?em_export", f(1))
                        cmd.Parameters.AddWithValue("?em_firstname", f(2))
                        cmd.Parameters.AddWithValue("?em_lastname", f(3))
                        cmd.Parameters.AddWithValue("?em_email", f(4))
                        ' CDate reads the field in the current culture's formats, and an
                        ' unreadable date throws into the Catch. The value is sent as a yyyy-MM-dd
                        ' string.
                        cmd.Parameters.AddWithValue("?em_doh", CDate(f(5)).ToString("yyyy-MM-dd"))
                        cmd.Parameters.AddWithValue("?em_wcid", f(6))
                        cmd.Parameters.AddWithValue("?em_empp", f(7))
                        cmd.Parameters.AddWithValue("?em_active", f(8))
                        cmd.ExecuteNonQuery()
                        added += 1
                    End If
                    cmd.Dispose()

                Loop

            Else
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                cc.Open()

                Do While Not parser.EndOfData
                    Dim f() As String = parser.ReadFields()
                    c = New OleDb.OleDbCommand("SELECT COUNT(*) FROM employee_master WHERE em_eid = ?", cc)
                    ' The field text is given to an Integer parameter and converted when the
                    ' command runs, so a non-numeric ID fails there.
                    c.Parameters.Add("?em_eid", OleDb.OleDbType.Integer).Value = f(0)
                    If c.ExecuteScalar() > 0 Then
                        skipped += 1
                    Else
                        ' OleDb binds ? markers by position, so parameters follow the column list.
                        c.CommandText = "INSERT INTO employee_master (em_eid, em_export, em_firstname, em_lastname, em_email, em_doh, em_wcid, em_empp, em_active) " &
                                        "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
                        ' The existing em_eid parameter is already first, so adding these in
                        ' column order lines all nine up with the markers.
                        c.Parameters.Add("?em_export", OleDb.OleDbType.Integer).Value = f(1)
                        c.Parameters.Add("?em_firstname", OleDb.OleDbType.Char, 17).Value = f(2)
                        c.Parameters.Add("?em_lastname", OleDb.OleDbType.Char, 27).Value = f(3)
                        c.Parameters.Add("?em_email", OleDb.OleDbType.Char, 47).Value = f(4)
                        ' A yyyy-MM-dd string is handed to a timestamp parameter and converted
                        ' when the command runs.
                        c.Parameters.Add("?em_doh", OleDb.OleDbType.DBTimeStamp).Value = CDate(f(5)).ToString("yyyy-MM-dd")
                        c.Parameters.Add("?em_wcid", OleDb.OleDbType.Char, 10).Value = f(6)
                        c.Parameters.Add("?em_empp", OleDb.OleDbType.Char, 1).Value = f(7)
                        c.Parameters.Add("?em_active", OleDb.OleDbType.Integer).Value = f(8)
                        ' Prepare runs on each new INSERT command, once per added record.
                        c.Prepare()
                        c.ExecuteNonQuery()
                        added += 1
                    End If
                    ' Disposed per record; a new command is built for the next line.
                    c.Dispose()

                Loop

                ' Reached only when every line succeeds; after a failure, Dispose in the Finally
                ' closes the connection.
                cc.Close()

            End If

            ' Shown only when the whole file was read without an exception.
            MessageBox.Show(String.Format("{0} employee(s) added, {1} already on file and skipped.", added, skipped), My.Application.Info.Title,
                            MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "Import", False)

        Finally
            ' parser is still Nothing if the constructor failed, for example on an empty or
            ' missing path, hence the null-conditional call.
            parser?.Close()
            cn.Dispose()
            ' cc is Nothing in MySQL mode.
            cc?.Dispose()

        End Try

    End Sub

End Class
