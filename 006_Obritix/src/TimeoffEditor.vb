Option Explicit On

''' <summary>
''' Lists the timeoff_types rows in a grid: Add gives a new type the next free id, the other columns
''' are edited in the grid, Delete removes the selected row, and Save writes every change. tt_type
''' is 0 for vacation, 1 for sick and 9 for any other kind, as ModuleShared.AddTimeOff reads it. The
''' _ibmI setting chooses the OleDb connection over MySQL for every read and write.
''' </summary>
Public Class TimeoffEditor
    ''' <summary>
    ''' Within this class, Err refers to this handler and not to the Visual Basic Err object.
    ''' </summary>
    Private Err As SharedServices.ErrorHandler = New SharedServices.ErrorHandler

    Private Sub TimeoffEditor_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Time Off Types"
        Me.Icon = My.Resources.ico_edit

        GetTimeoffTypes()

    End Sub

    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        Try
            ' The next id after the highest in the list; a new type is offered and counts as
            ' "other" until its type is changed.
            Dim maxId As Object = Data.timeoff_types.Compute("MAX(tt_toid)", "")
            Dim toid As Integer = If(IsDBNull(maxId), 1, maxId + 1)

            Data.timeoff_types.Addtimeoff_typesRow(toid, 1, "", 0, 9)

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "Add", False)

        End Try

    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        ' The row is only marked deleted; Save removes it from the table.
        If DataGridTimeoff.CurrentRow IsNot Nothing Then
            CType(DataGridTimeoff.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
        End If

    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        DataGridTimeoff.EndEdit()
        ' Ends the grid's pending row edit too, so that the row shows as changed.
        Me.BindingContext(Data, "timeoff_types").EndCurrentEdit()
        SaveTimeoffTypes()

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the stored rows, sorted by id.
    ''' </summary>
    Private Sub GetTimeoffTypes()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
        Dim cc As OleDb.OleDbConnection

        Try
            Data.timeoff_types.Clear()
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter("SELECT tt_toid, tt_desc, tt_overtime, tt_status, tt_type FROM timeoff_types ORDER BY tt_toid", cn)
                da.Fill(Data.timeoff_types)

            Else
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                Dim ida As New OleDb.OleDbDataAdapter("SELECT tt_toid, tt_desc, tt_overtime, tt_status, tt_type FROM timeoff_types ORDER BY tt_toid", cc)
                ida.Fill(Data.timeoff_types)

            End If

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "GetTimeoffTypes", False)

        Finally
            cn.Dispose()
            cc?.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Deletes, inserts and updates the rows changed since the last load, each by its original id,
    ''' then reloads.
    ''' </summary>
    Private Sub SaveTimeoffTypes()
        Dim cn As New MySql.Data.MySqlClient.MySqlConnection()
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand

        Dim c As OleDb.OleDbCommand
        Dim cc As OleDb.OleDbConnection

        Try
            If Not SharedServices.SharedParms._ibmI Then
                cn.ConnectionString = Parameters.ConnString
                cn.Open()

                ' Each statement runs on its own, so a failing one leaves the rows already written.
                For Each r As DataRow In Data.timeoff_types.Rows
                    cmd = New MySql.Data.MySqlClient.MySqlCommand()
                    cmd.Connection = cn
                    Select Case r.RowState
                        Case DataRowState.Deleted
                            cmd.CommandText = "DELETE FROM timeoff_types WHERE tt_toid = ?key"
                        Case DataRowState.Added
                            cmd.CommandText = "INSERT INTO timeoff_types (tt_toid, tt_desc, tt_overtime, tt_status, tt_type) VALUES (?tt_toid, ?tt_desc, ?tt_overtime, ?tt_status, ?tt_type)"
                        Case DataRowState.Modified
                            cmd.CommandText = "UPDATE timeoff_types SET tt_toid = ?tt_toid, tt_desc = ?tt_desc, tt_overtime = ?tt_overtime, tt_status = ?tt_status, tt_type = ?tt_type WHERE tt_toid = ?key"
                        Case Else
                            Continue For
                    End Select
                    If r.RowState <> DataRowState.Deleted Then
                        cmd.Parameters.AddWithValue("?tt_toid", r("tt_toid"))
                        cmd.Parameters.AddWithValue("?tt_desc", r("tt_desc"))
                        cmd.Parameters.AddWithValue("?tt_overtime", r("tt_overtime"))
                        cmd.Parameters.AddWithValue("?tt_status", r("tt_status"))
                        cmd.Parameters.AddWithValue("?tt_type", r("tt_type"))
                    End If
                    If r.RowState <> DataRowState.Added Then
                        cmd.Parameters.AddWithValue("?key", r("tt_toid", DataRowVersion.Original))
                    End If
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()

                Next

            Else
                cc = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                cc.Open()

                ' OleDb binds ? markers by position, so parameters are added in the order of the
                ' markers, the original id last.
                For Each r As DataRow In Data.timeoff_types.Rows
                    c = New OleDb.OleDbCommand()
                    c.Connection = cc
                    Select Case r.RowState
                        Case DataRowState.Deleted
                            c.CommandText = "DELETE FROM timeoff_types WHERE tt_toid = ?"
                        Case DataRowState.Added
                            c.CommandText = "INSERT INTO timeoff_types (tt_toid, tt_desc, tt_overtime, tt_status, tt_type) VALUES (?, ?, ?, ?, ?)"
                        Case DataRowState.Modified
                            c.CommandText = "UPDATE timeoff_types SET tt_toid = ?, tt_desc = ?, tt_overtime = ?, tt_status = ?, tt_type = ? WHERE tt_toid = ?"
                        Case Else
                            Continue For
                    End Select
                    If r.RowState <> DataRowState.Deleted Then
                        c.Parameters.Add("?tt_toid", OleDb.OleDbType.BigInt).Value = r("tt_toid")
                        c.Parameters.Add("?tt_desc", OleDb.OleDbType.Char, 45).Value = r("tt_desc")
                        c.Parameters.Add("?tt_overtime", OleDb.OleDbType.Integer).Value = r("tt_overtime")
                        c.Parameters.Add("?tt_status", OleDb.OleDbType.Integer).Value = r("tt_status")
                        c.Parameters.Add("?tt_type", OleDb.OleDbType.Integer).Value = r("tt_type")
                    End If
                    If r.RowState <> DataRowState.Added Then
                        c.Parameters.Add("?key", OleDb.OleDbType.BigInt).Value = r("tt_toid", DataRowVersion.Original)
                    End If
                    c.Prepare()
                    c.ExecuteNonQuery()
                    c.Dispose()

                Next

                cc.Close()

            End If

        Catch ex As Exception
            Err.Trap(ex, Me.Name, "SaveTimeoffTypes", False)

        Finally
            cn.Dispose()
            cc?.Dispose()

            ' Always reloads, even after a failure, so the grid shows what is actually stored.
            GetTimeoffTypes()

        End Try

    End Sub

End Class
