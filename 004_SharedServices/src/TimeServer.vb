Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

Namespace Global.TimeServer

    ''' <summary>
    ''' The clock of the database server, so every workstation stamps the same time. The server
    ''' gives UTC; callers pass the company's UTC offset in hours (the constants' cn_offset, or the
    ''' workstation's own offset) to get local time.
    ''' </summary>
    Public Class Time

        Private conn As String

        ''' <summary>
        ''' ConnString is used only for MySQL; IBM i reads SharedParms.iSeriesConnSetup().
        ''' </summary>
        Public Sub New(ByVal ConnString As String)
            conn = ConnString
        End Sub

        ''' <summary>
        ''' The server's current UTC time moved by offset hours; for example, 18:00 UTC with an
        ''' offset of -6 gives 12:00.
        ''' </summary>
        Public Function CurrentTime(ByVal offset As Double) As Date
            Dim utc As Date

            If Not SharedServices.SharedParms._ibmI Then
                Using cn As New MySqlConnection(conn), cm As New MySqlCommand("SELECT UTC_TIMESTAMP()", cn)
                    cn.Open()
                    utc = cm.ExecuteScalar
                End Using
            Else
                Using cn As New OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup()), cm As New OleDbCommand("SELECT CURRENT TIMESTAMP - CURRENT TIMEZONE FROM SYSIBM.SYSDUMMY1", cn)
                    cn.Open()
                    utc = cm.ExecuteScalar
                End Using
            End If

            Return utc.AddHours(offset)
        End Function

    End Class

End Namespace
