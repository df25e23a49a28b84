Option Explicit On

''' <summary>
''' Lists the workcode_master rows in a grid: Add asks for a new code, the other columns are edited
''' in the grid, Delete removes the selected row, and Save writes every change. The _ibmI setting
''' chooses the OleDb connection over MySQL for every read and write.
''' </summary>
Public Class WorkcodeEditor
    ''' <summary>
    ''' Within this class, Err refers to this handler and not to the Visual Basic Err object.
    ''' </summary>
    Private Err As SharedServices.ErrorHandler = New SharedServices.ErrorHandler

    Private Sub WorkcodeEditor_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Work Codes"
        Me.Icon = My.Resources.ico_edit

        GetWorkcodes()

    End Sub

    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        Try
            ' Cancel gives an empty string, which adds nothing. A code already in the list is
            ' refused by the table's key and trapped.
            Dim wcid As String = InputBox("Enter the new work code", "Add Work Code", "").Trim
            If wcid = "" Then Exit Sub

            Data.workcode_master.Addworkcode_masterRow(wcid, 1, "", 0, 0)

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "Add", False)

        End Try

    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        ' The row is only marked deleted; Save removes it from the table.
        If DataGridWorkcodes.CurrentRow IsNot Nothing Then
            CType(DataGridWorkcodes.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
        End If

    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        DataGridWorkcodes.EndEdit()
        ' Ends the grid's pending row edit too, so that the row shows as changed.
        Me.BindingContext(Data, "workcode_master").EndCurrentEdit()
        SaveWorkcodes()

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the stored rows, sorted by code.
    ''' </summary>
    Private Sub GetWorkcodes()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
        Dim cc As OleDb.OleDbConnection

        Try
            Data.workcode_master.Clear()
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter("SELECT wm_wcid, wm_status, wm_desc, wm_lunch, wm_hours FROM workcode_master ORDER BY wm_wcid", cn)
                da.Fill(Data.workcode_master)

            Else
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                Dim ida As New OleDb.OleDbDataAdapter("SELECT wm_wcid, wm_status, wm_desc, wm_lunch, wm_hours FROM workcode_master ORDER BY wm_wcid", cc)
                ida.Fill(Data.workcode_master)

            End If

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "GetWorkcodes", False)

        Finally
            cn.Dispose()
            cc?.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Deletes, inserts and updates the rows changed since the last load, each by its original code,
    ''' then reloads.
    ''' </summary>
    Private Sub SaveWorkcodes()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand

        Dim c As OleDb.OleDbCommand
        Dim cc As OleDb.OleDbConnection

        Try
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                cn.Open()

                ' Each statement runs on its own, so a failing one leaves the rows already written.
                For Each r As DataRow In Data.workcode_master.Rows
                    cmd = New MySql.Data.MySqlClient.MySqlCommand()
                    cmd.Connection = cn
                    Select Case r.RowState
                        Case DataRowState.Deleted
                            cmd.CommandText = "DELETE FROM workcode_master WHERE wm_wcid = ?key"
                        Case DataRowState.Added
                            cmd.CommandText = "INSERT INTO workcode_master (wm_wcid, wm_status, wm_desc, wm_lunch, wm_hours) VALUES (?wm_wcid, ?wm_status, ?wm_desc, ?wm_lunch, ?wm_hours)"
                        Case DataRowState.Modified
                            cmd.CommandText = "UPDATE workcode_master SET wm_wcid = ?wm_wcid, wm_status = ?wm_status, wm_desc = ?wm_desc, wm_lunch = ?wm_lunch, wm_hours = ?wm_hours WHERE wm_wcid = ?key"
                        Case Else
                            Continue For
                    End Select
                    If r.RowState <> DataRowState.Deleted Then
                        cmd.Parameters.AddWithValue("?wm_wcid", r("wm_wcid"))
                        cmd.Parameters.AddWithValue("?wm_status", r("wm_status"))
                        cmd.Parameters.AddWithValue("?wm_desc", r("wm_desc"))
                        cmd.Parameters.AddWithValue("?wm_lunch", r("wm_lunch"))
                        cmd.Parameters.AddWithValue("?wm_hours", r("wm_hours"))
                    End If
                    If r.RowState <> DataRowState.Added Then
                        cmd.Parameters.AddWithValue("?key", r("wm_wcid", DataRowVersion.Original))
                    End If
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()

                Next

            Else
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                cc.Open()

                ' OleDb binds ? markers by position, so parameters are added in the order of the
                ' markers, the original code last.
                For Each r As DataRow In Data.workcode_master.Rows
                    c = New OleDb.OleDbCommand()
                    c.Connection = cc
                    Select Case r.RowState
                        Case DataRowState.Deleted
                            c.CommandText = "DELETE FROM workcode_master WHERE wm_wcid = ?"
                        Case DataRowState.Added
                            c.CommandText = "INSERT INTO workcode_master (wm_wcid, wm_status, wm_desc, wm_lunch, wm_hours) VALUES (?, ?, ?, ?, ?)"
                        Case DataRowState.Modified
                            c.CommandText = "UPDATE workcode_master SET wm_wcid = ?, wm_status = ?, wm_desc = ?, wm_lunch = ?, wm_hours = ? WHERE wm_wcid = ?"
                        Case Else
                            Continue For
                    End Select
                    If r.RowState <> DataRowState.Deleted Then
                        c.Parameters.Add("?wm_wcid", OleDb.OleDbType.Char, 10).Value = r("wm_wcid")
                        c.Parameters.Add("?wm_status", OleDb.OleDbType.Integer).Value = r("wm_status")
                        c.Parameters.Add("?wm_desc", OleDb.OleDbType.Char, 45).Value = r("wm_desc")
                        c.Parameters.Add("?wm_lunch", OleDb.OleDbType.BigInt).Value = r("wm_lunch")
                        c.Parameters.Add("?wm_hours", OleDb.OleDbType.BigInt).Value = r("wm_hours")
                    End If
                    If r.RowState <> DataRowState.Added Then
                        c.Parameters.Add("?key", OleDb.OleDbType.Char, 10).Value = r("wm_wcid", DataRowVersion.Original)
                    End If
                    c.Prepare()
                    c.ExecuteNonQuery()
                    c.Dispose()

                Next

                cc.Close()

            End If

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "SaveWorkcodes", False)

        Finally
            cn.Dispose()
            cc?.Dispose()

            ' Always reloads, even after a failure, so the grid shows what is actually stored.
            GetWorkcodes()

        End Try

    End Sub

End Class
