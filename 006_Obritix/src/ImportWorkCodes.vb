' Browse puts the chosen file's path in TextFile, and Import reads that path record by record,
' keeping one connection open for the whole run. For each record the first field is looked up: a
' match adds to the skipped count, and otherwise the five fields are inserted and the added count
' grows. Both counts are shown only when the whole file has been read. Any exception stops the
' run, goes to the shared ErrorHandler, and the message box is not shown.
Option Explicit On

''' <summary>
''' Adds work codes from a comma-delimited text file, one work code a line in workcode_master's
''' own columns: wm_wcid, wm_status, wm_desc, wm_lunch, wm_hours. A code already in the table is
''' skipped. The _ibmI setting chooses the OleDb connection over MySQL.
''' </summary>
Public Class ImportWorkCodes
    Private Err As SharedServices.ErrorHandler = New SharedServices.ErrorHandler

    Private Sub ImportWorkCodes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Import Work Codes"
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

        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand

        Dim c As OleDb.OleDbCommand
        Dim cc As OleDb.OleDbConnection

        Try
            ' A field may be enclosed in double quotes to hold a comma.
            parser = New FileIO.TextFieldParser(TextFile.Text)
            parser.SetDelimiters(",")
            parser.HasFieldsEnclosedInQuotes = True
            parser.TrimWhiteSpace = True

            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                cn.Open()

                ' Each record is written on its own, so a failing one leaves the records before it.
                Do While Not parser.EndOfData
                    ' Only f(0) is needed for the lookup, and f(1) to f(4) are read only for an
                    ' insert. A short line for a code already on file is skipped, while a short
                    ' line for a new code raises an error that ends the run.
                    Dim f() As String = parser.ReadFields()
                    ' The same command serves the count and the insert: the ?wm_wcid value added
                    ' here stays in its parameters and fills the insert's wm_wcid.
                    cmd = New MySql.Data.MySqlClient.MySqlCommand("SELECT COUNT(*) FROM workcode_master WHERE wm_wcid = ?wm_wcid", cn)
                    cmd.Parameters.AddWithValue("?wm_wcid", f(0))
                    If cmd.ExecuteScalar() > 0 Then
                        skipped += 1
                    Else
                        cmd.CommandText = "INSERT INTO workcode_master (wm_wcid, wm_status, wm_desc, wm_lunch, wm_hours) VALUES (?wm_wcid, ?wm_status, ?wm_desc, ?wm_lunch, ?wm_hours)"
                        cmd.Parameters.AddWithValue("?wm_status", f(1))
                        cmd.Parameters.AddWithValue("?wm_desc", f(2))
                        cmd.Parameters.AddWithValue("?wm_lunch", f(3))
                        cmd.Parameters.AddWithValue("?wm_hours", f(4))
                        cmd.ExecuteNonQuery()
                        added += 1
                    End If
                    ' Each record's command is disposed here, so only the connection lives across
                    ' the loop; Finally disposes it when the run ends.
                    cmd.Dispose()

                Loop

            Else
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                cc.Open()

                Do While Not parser.EndOfData
                    Dim f() As String = parser.ReadFields()
                    c = New OleDb.OleDbCommand("SELECT COUNT(*) FROM workcode_master WHERE wm_wcid = ?", cc)
                    ' This parameter stays on the command, so when the text becomes the insert it
                    ' is the first one and binds to the first marker, wm_wcid.
                    c.Parameters.Add("?wm_wcid", OleDb.OleDbType.Char, 10).Value = f(0)
                    If c.ExecuteScalar() > 0 Then
                        skipped += 1
                    Else
                        ' OleDb binds ? markers by position, so parameters follow the column list.
                        c.CommandText = "INSERT INTO workcode_master (wm_wcid, wm_status, wm_desc, wm_lunch, wm_hours) VALUES (?, ?, ?, ?, ?)"
                        c.Parameters.Add("?wm_status", OleDb.OleDbType.Integer).Value = f(1)
                        c.Parameters.Add("?wm_desc", OleDb.OleDbType.Char, 45).Value = f(2)
                        c.Parameters.Add("?wm_lunch", OleDb.OleDbType.BigInt).Value = f(3)
                        c.Parameters.Add("?wm_hours", OleDb.OleDbType.BigInt).Value = f(4)
                        c.Prepare()
                        c.ExecuteNonQuery()
                        added += 1
                    End If
                    c.Dispose()

                Loop

                cc.Close()

            End If

            MessageBox.Show(String.Format("{0} work code(s) added, {1} already on file and skipped.", added, skipped), My.Application.Info.Title,
                            MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "Import", False)

        Finally
            ' parser is Nothing when the path cannot be opened, and cc stays Nothing on the MySQL
            ' path, hence the ?. calls; cn always exists.
            parser?.Close()
            cn.Dispose()
            cc?.Dispose()

        End Try

    End Sub

End Class
