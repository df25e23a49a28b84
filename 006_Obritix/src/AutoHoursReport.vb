' Builds a printable list of employees and their auto holiday hours, then prints it on a printer
' the user picks. Rows come from the employee_master table, read through MySQL unless
' SharedParms._ibmI is set, in which case the same table is read over OLE DB. Both paths fill one
' Document. The Finally block closes whichever reader and connection were opened before the
' printer dialog appears. Any exception, whether from the query or from printing, ends in
' ErrorHandler.Trap.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SharedServices

Public Class AutoHoursReport
    Private Err As New ErrorHandler

    Public Sub AutoHours()
        Try
            Dim D = New Document

            D.jL.Alignment = StringAlignment.Near
            D.jC.Alignment = StringAlignment.Center
            D.jR.Alignment = StringAlignment.Far

            Dim mySQLPHConn As New MySqlConnection
            Dim mySQLPHCmd As New MySqlCommand
            Dim mySQLPHDr As MySqlDataReader = Nothing

            Dim iSeriesConn As OleDbConnection
            Dim iSeriesCmd As OleDbCommand
            Dim iSeriesRdr As OleDbDataReader = Nothing

            ' This inner Try only guarantees cleanup; an exception still reaches the outer Catch
            ' once the Finally block has run.
            Try
            If Not SharedParms._ibmI Then
                If mySQLPHConn.State <> ConnectionState.Open Then
                    mySQLPHConn.ConnectionString = Parameters.ConnString
                    mySQLPHConn.Open()
                End If

                mySQLPHCmd = New MySqlCommand
                mySQLPHCmd.Connection = mySQLPHConn
                If mySQLPHConn.State <> ConnectionState.Open Then
                    mySQLPHConn.Open()
                End If
                ' With active stored as 1, descending em_active puts every active row before the
                ' inactive ones, so each heading below is added just once, before the first row of
                ' its kind.
                mySQLPHCmd.CommandText = "select concat(concat(em_firstname,' '),em_lastname) as em_name, em_active, em_autohours, em_export from employee_master order by em_active desc, em_lastname, em_firstname asc"
                mySQLPHCmd.Prepare()

                mySQLPHDr = mySQLPHCmd.ExecuteReader()

                ' With no rows, nothing is added to D, yet the printer dialog is still shown
                ' afterwards.
                If mySQLPHDr.HasRows Then
                    ' Each flag becomes True once its heading and gray rule have been added, so
                    ' each heading appears at most once per report.
                    Dim bActiveFirst As Boolean = False
                    Dim bInactiveFirst As Boolean = False
                    D.Add("Auto Holiday Hours by Employee", D.fCN10b, Brushes.Black, 300, D.fCN10b.GetHeight, D.jL, True)
                    D.Add(15)
                    While mySQLPHDr.Read
                        ' Trim yields a string, and the comparison with 1 converts it back to a
                        ' number, so a stored 1 or "1" both count as active.
                        If Trim(mySQLPHDr.Item("em_active")) = 1 Then
                            If Not bActiveFirst Then
                                D.Add("Active Employees", D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
                                D.Add(Pens.Gray, 25, 250, 0)
                                D.Add(5)
                                bActiveFirst = True
                            End If
                            ' For export "E12", name "Ann Lee" and 8 hours, the entry reads "(E12)
                            ' Ann Lee - 8 hours".
                            D.Add("(" & mySQLPHDr.Item("em_export") & ") " & Trim(mySQLPHDr.Item("em_name")) & " - " & mySQLPHDr.Item("em_autohours") & " hours", D.fCN10, Brushes.Black, 25, D.fCN10.GetHeight, D.jL, True)
                        Else
                            If Not bInactiveFirst Then
                                D.Add("Inactive Employees", D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
                                D.Add(Pens.Gray, 25, 250, 0)
                                D.Add(5)
                                bInactiveFirst = True
                            End If
                            D.Add("(" & mySQLPHDr.Item("em_export") & ") " & Trim(mySQLPHDr.Item("em_name")) & " - " & mySQLPHDr.Item("em_autohours") & " hours", D.fCN10, Brushes.Black, 25, D.fCN10.GetHeight, D.jL, True)
                        End If
                        D.Add(15)
                    End While
                End If
            Else
                Dim lCount As Long
                iSeriesConn = New OleDbConnection(SharedParms.iSeriesConnSetup())
                iSeriesCmd = New OleDbCommand
                iSeriesCmd.Connection = iSeriesConn
                If iSeriesConn.State <> ConnectionState.Open Then
                    iSeriesConn.Open()
                End If
                ' Unlike the MySQL query, this one keeps only active employees whose em_autohours
                ' is nonzero.
                iSeriesCmd.CommandText = "select concat(concat(em_firstname,' '),em_lastname) as em_name, em_active, em_autohours, em_export from employee_master where em_active = 1 and em_autohours <> 0  order by em_active desc, em_lastname, em_firstname asc"
                iSeriesCmd.Prepare()

                iSeriesRdr = iSeriesCmd.ExecuteReader()

                If iSeriesRdr.HasRows Then
                    Dim bActiveFirst As Boolean = False
                    Dim bInactiveFirst As Boolean = False
                    ' lCount alternates 0 and 1 to pair entries. For rows A, B and C: A goes at
                    ' offset 25 with False, B goes at 380 with True and is followed by Add(15),
                    ' and C goes at 25 with False again.
                    lCount = 0
                    D.Add("Auto Holiday Hours by Employee", D.fCN10b, Brushes.Black, 300, D.fCN10b.GetHeight, D.jL, True)
                    D.Add(15)
                    While iSeriesRdr.Read
                        If Trim(iSeriesRdr.Item("em_active")) = 1 Then
                            If lCount = 0 Then
                                D.Add("(" & iSeriesRdr.Item("em_export") & ") " & Trim(iSeriesRdr.Item("em_name")) & " - " & iSeriesRdr.Item("em_autohours") & " hours", D.fCN10, Brushes.Black, 25, D.fCN10.GetHeight, D.jL, False)
                                lCount = lCount + 1
                            Else
                                ' After the second entry of a pair, lCount resets. With an odd row
                                ' count, the last entry keeps its False flag and gets no trailing
                                ' Add(15).
                                D.Add("(" & iSeriesRdr.Item("em_export") & ") " & Trim(iSeriesRdr.Item("em_name")) & " - " & iSeriesRdr.Item("em_autohours") & " hours", D.fCN10, Brushes.Black, 380, D.fCN10.GetHeight, D.jL, True)
                                lCount = 0
                                D.Add(15)
                            End If

                        Else
                            If Not bInactiveFirst Then
                                D.Add("Inactive Employees", D.fCN10b, Brushes.Black, 25, D.fCN10b.GetHeight, D.jL, True)
                                D.Add(Pens.Gray, 25, 250, 0)
                                D.Add(5)
                                bInactiveFirst = True
                            End If
                            D.Add("(" & iSeriesRdr.Item("em_export") & ") " & Trim(iSeriesRdr.Item("em_name")) & " - " & iSeriesRdr.Item("em_autohours") & " hours", D.fCN10, Brushes.Black, 25, D.fCN10.GetHeight, D.jL, True)
                        End If
                    End While
                End If
            End If 'if iseries
            Finally
                ' mySQLPHConn is created at declaration, so it is disposed on both paths.
                ' iSeriesConn stays Nothing on the MySQL path, hence the check.
                If mySQLPHDr IsNot Nothing Then mySQLPHDr.Close()
                mySQLPHConn.Dispose()
                If iSeriesRdr IsNot Nothing Then iSeriesRdr.Close()
                If iSeriesConn IsNot Nothing Then iSeriesConn.Dispose()
            End Try

            ' Cancelling the dialog skips printing, and the report built above is discarded.
            Dim Printer As New PrinterSelection
            With Printer
                .ShowDialog()
                If .DialogResult = Windows.Forms.DialogResult.OK Then
                    ' PrinterSelection returns OK only after a printer is selected and a valid
                    ' copy count is entered.
                    D.Print(1, False, .Printer, False, Parameters.EmployeeID, False, False)
                End If
                Printer.Dispose()

            End With

        Catch ex As Exception
            ' The report name tags the trapped exception; by this point the Finally block has
            ' already closed the readers and connections.
            Err.Trap(ex, "AutoHoursReport", "", False)
        End Try
    End Sub
End Class
