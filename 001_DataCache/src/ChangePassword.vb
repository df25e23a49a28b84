Imports MySql.Data.MySqlClient
Imports System.Web.Script.Serialization
Imports SharedServices

''' <summary>
''' Changes an employee's stored password after checking the old one, against either a MySQL
''' database reached through the given connection string or an OLE DB source whose connection string
''' comes from SharedParms.iSeriesConnSetup. The constructor's flag chooses the branch for the whole
''' instance. A count query matches the employee id and old password, and the update runs on the
''' same open connection only if that count is exactly 1. Exceptions go to the ErrorHandler's Trap,
''' and the Finally block disposes whatever was created.
''' </summary>
Public Class ChangePassword
    Private Err As New SharedServices.ErrorHandler
    Private conn As String

    Private _ibmI As Boolean

    Sub New(ConnString As String, ibmi As Boolean)
        conn = ConnString
        _ibmI = ibmi
    End Sub

    ''' <summary>
    ''' Returns True only after the update has executed; a count of zero, or of more than one
    ''' matching row, leaves the password unchanged and returns False, as does any exception.
    ''' </summary>
    Function ChangePassword(emp As Long, oldpwd As String, newpwd As String)
        Dim result As Boolean = False
        Dim myConnection As New MySqlConnection()
        Dim myCommand As New MySqlCommand

        Dim ibmConn As OleDb.OleDbConnection
        Dim ibmCmd As OleDb.OleDbCommand


        Try
            If Not _ibmI Then
                myConnection.ConnectionString = conn
                myConnection.Open()
                myCommand.Connection = myConnection
                myCommand.CommandText = "SELECT COUNT(*) FROM employee_master WHERE em_eid = ?em_eid AND em_password = ?em_password"
                myCommand.Parameters.AddWithValue("?em_eid", emp)
                myCommand.Parameters.AddWithValue("?em_password", oldpwd)
                myCommand.Prepare()
                Dim cnt As Integer = CInt(myCommand.ExecuteScalar())
                If cnt = 1 Then
                    myCommand.Dispose()
                    myCommand = New MySqlCommand
                    myCommand.Connection = myConnection
                    myCommand.CommandText = "UPDATE employee_master SET em_password = ?em_password WHERE em_eid = ?em_eid"

                    myCommand.Parameters.AddWithValue("?em_password", newpwd)
                    myCommand.Parameters.AddWithValue("?em_eid", emp)
                    myCommand.Prepare()
                    myCommand.ExecuteNonQuery()
                    result = True
                End If

            Else
                ' The OLE DB connection string is fetched from SharedParms on each call rather
                ' than taken from the constructor argument, which only the MySQL branch uses.
                ibmConn = New OleDb.OleDbConnection(CStr(SharedServices.SharedParms.iSeriesConnSetup()))
                ibmCmd = New OleDb.OleDbCommand

                ibmConn.Open()
                ibmCmd.Connection = ibmConn
                ibmCmd.CommandText = "SELECT COUNT(*) FROM employee_master WHERE em_eid = ? AND em_password = ?"
                ' OLE DB binds the ? markers by position, not by the names given here, so
                ' parameters must be added in the order their markers appear in the SQL.
                ibmCmd.Parameters.Add("?em_eid", OleDb.OleDbType.Integer).Value = emp
                ibmCmd.Parameters.Add("?em_password", OleDb.OleDbType.Char, 20).Value = oldpwd
                ibmCmd.Prepare()
                Dim cnt As Integer = CInt(ibmCmd.ExecuteScalar())
                If cnt = 1 Then
                    ibmCmd.Dispose()
                    ibmCmd = New OleDb.OleDbCommand
                    ibmCmd.Connection = ibmConn
                    ibmCmd.CommandText = "UPDATE employee_master SET em_password = ? WHERE em_eid = ?"

                    ' Password first and id second, matching the SET marker before the WHERE
                    ' marker.
                    ibmCmd.Parameters.Add("?em_password", OleDb.OleDbType.Char, 20).Value = newpwd
                    ibmCmd.Parameters.Add("?em_eid", OleDb.OleDbType.Integer).Value = emp
                    ibmCmd.Prepare()
                    ibmCmd.ExecuteNonQuery()
                    result = True
                End If


            End If

        Catch ex As Exception
            Err.Trap(ex, "ChangePassword", "ChangePassword", False)
        Finally
            ' myCommand and myConnection exist on every path, while the OLE DB objects are created
            ' only in the Else branch, hence the Nothing checks.
            myCommand.Dispose()
            myConnection.Dispose()
            If ibmCmd IsNot Nothing Then ibmCmd.Dispose()
            If ibmConn IsNot Nothing Then ibmConn.Dispose()
        End Try

        Return result

    End Function

End Class
