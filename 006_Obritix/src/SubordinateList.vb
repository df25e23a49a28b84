' Prints one of two employee reports, reading from MySQL or, when SharedParms._ibmI is set, from
' an iSeries database over OLE DB. The button handler uses CheckWorkcode to choose between a
' listing of each supervisor with their subordinates and a listing of subordinate employees
' grouped under work code headings. Each report method reads rows and builds a Document through
' successive Add calls: text with font, brush, x position and justification, a gray pen entry
' under the title, and numeric entries between lines. It then asks for a printer through
' PrinterSelection and prints only when one is returned. CheckListWorkCode and CheckActiveOnly are
' read while the SQL text is built, so their state at click time decides the columns and filters.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports geheimnis.myDecryption
Imports SharedServices

Public Class SubordinateList

    ''' <summary>
    ''' Both report paths share the same printer prompt and error handling, so this handler only
    ''' picks which layout to build.
    ''' </summary>
    Private Sub ButtonGenList_Click(sender As Object, e As EventArgs) Handles ButtonGenList.Click
        If Not CheckWorkcode.Checked Then
            GetList()
        Else
            GetListWCID()
        End If

    End Sub

    ''' <summary>
    ''' Builds the supervisor report with two nested readers. The outer reader yields one row per
    ''' supervisor, and for each row a second command fetches that supervisor's subordinates and
    ''' adds them as indented lines beneath.
    ''' </summary>
    Private Sub GetList()
        Try
            Dim doc As New Document
            Dim MyMySqlConnection As New MySqlConnection
            ' A second connection is needed because the outer reader stays open on the first
            ' connection while each subordinate query runs, and a connection cannot serve a new
            ' command while a reader is open on it.
            Dim MyMySqlConnection2 As New MySqlConnection
            Dim MySqlCmd As MySqlCommand
            Dim PrintString As String
            Dim MyReader As MySqlDataReader
            Dim MyReader2 As MySqlDataReader
            Dim MysqlCmd2 As MySqlCommand

            Dim myIConn As OleDbConnection
            Dim myIConn2 As OleDbConnection
            Dim sqlIQuery As String
            Dim iCmd As OleDbCommand
            Dim iCmd2 As OleDbCommand
            Dim iReader As OleDbDataReader
            Dim iReader2 As OleDbDataReader

            If Not SharedParms._ibmI Then

                MyMySqlConnection.ConnectionString = Parameters.ConnString
                MyMySqlConnection2.ConnectionString = Parameters.ConnString
                ' Grouping by es_eid gives one line per supervisor, even when a supervisor has
                ' many rows in employee_subordinates. Sorting by es_eid fixes the print order.
                MySqlCmd = New MySqlCommand("SELECT  es_eid, concat(em_firstname, ' ', em_lastname) as ename, em_export  FROM  employee_subordinates, employee_master where em_eid = es_eid group by es_eid order by es_eid asc", MyMySqlConnection)
                ' The connection was created just above with no other user, so in practice this
                ' always opens it. The empty If branch only skips Open when the connection is
                ' already open.
                If MyMySqlConnection.State = ConnectionState.Open Then
                Else
                    MyMySqlConnection.Open()
                End If
                MySqlCmd.Prepare()
                MyReader = MySqlCmd.ExecuteReader
                ' When no supervisor rows come back, nothing is added to doc, but the printer
                ' prompt below is still shown.
                If MyReader.HasRows Then
                    With doc
                        ' The heading is centred at x 250 in the bold font, and the gray pen entry
                        ' follows it before the first supervisor line.
                        .Add("Subordinate Listing as of " & Now.ToShortDateString, .fCN10b, Brushes.Black, 250, .fCN10b.GetHeight, .jC, True)
                        .Add(Pens.Gray, 235, 575, 0)
                        .Add(15)

                        While MyReader.Read()
                            ' Supervisor lines sit at x 25 and subordinate lines at x 45, so the
                            ' 20-point difference is what shows the hierarchy on paper.
                            PrintString = $"{MyReader("em_export")} - {MyReader("ename")}"
                            .Add(PrintString, .fCN10, Brushes.Black, 25, .fCN10.GetHeight, .jL, True)
                            .Add(5)
                            ' Subordinates are found through es_seid for the current supervisor's
                            ' es_eid. A supervisor with no subordinate rows still prints, followed
                            ' by no indented lines.
                            ' The options add to the query as on the iSeries side.
                            Dim sqlsub As String = "select concat(em_firstname, ' ', em_lastname) as ename, em_export"
                            Dim fromsub As String = " from employee_master"
                            ' ?es_eid is a named MySQL parameter, filled per supervisor, so the id
                            ' value never becomes part of the SQL text.
                            Dim wheresub As String = " where em_eid in(SELECT es_seid FROM  employee_subordinates where es_eid = ?es_eid)"
                            ' Adding workcode_master with an equality join means any subordinate
                            ' whose em_wcid has no matching wm_wcid drops out of the list while
                            ' this box is ticked.
                            If CheckListWorkCode.Checked Then
                                sqlsub &= ", em_wcid, wm_desc"
                                fromsub &= ", workcode_master"
                                wheresub &= " and em_wcid = wm_wcid"
                            End If
                            ' With this filter, inactive subordinates are hidden, but their
                            ' supervisor still gets a line because the outer query does not filter
                            ' on em_active.
                            If CheckActiveOnly.Checked Then wheresub &= " and em_active = 1"
                            ' The command is rebuilt on every outer row even though only the
                            ' parameter value changes, because the SQL text depends on checkbox
                            ' state read inside the loop.
                            MysqlCmd2 = New MySqlCommand(sqlsub & fromsub & wheresub & " order by em_lastname asc", MyMySqlConnection2)
                            MysqlCmd2.Parameters.AddWithValue("?es_eid", MyReader("es_eid"))
                            If MyMySqlConnection2.State = ConnectionState.Open Then
                            Else
                                MyMySqlConnection2.Open()
                            End If
                            MysqlCmd2.Prepare()
                            MyReader2 = MysqlCmd2.ExecuteReader
                            If MyReader2.HasRows Then
                                While MyReader2.Read()
                                    Dim strPrint2 As String = $"{MyReader2("em_export")} - {MyReader2("ename")}"
                                    If CheckListWorkCode.Checked Then strPrint2 &= $" - {MyReader2("em_wcid")} ({MyReader2("wm_desc")})"
                                    .Add(strPrint2, .fCN10, Brushes.Black, 45, .fCN10.GetHeight, .jL, True)
                                End While
                            End If
                            ' This reader must close before the next supervisor's query runs on
                            ' MyMySqlConnection2, or ExecuteReader would fail on the still-busy
                            ' connection.
                            MyReader2.Close()
                            ' The numeric entry of 25 separates one supervisor block from the
                            ' next, compared with 5 between a supervisor and their first
                            ' subordinate.
                            .Add(25)
                        End While
                        'closes the document
                    End With
                    'closes the reader
                    MyReader.Close()
                End If
            Else
                'iseries
                myIConn = New OleDbConnection(SharedParms.iSeriesConnSetup)
                myIConn2 = New OleDbConnection(SharedParms.iSeriesConnSetup)
                sqlIQuery = "SELECT  es_eid, em_firstname, em_lastname, em_export FROM employee_subordinates, employee_master where em_eid = es_eid group by es_eid, em_firstname, em_lastname, em_export order by es_eid asc"
                iCmd = New OleDbCommand(sqlIQuery, myIConn)
                If myIConn.State = ConnectionState.Open Then
                Else
                    myIConn.Open()
                End If
                iCmd.Connection = myIConn
                iCmd.Prepare()
                iReader = iCmd.ExecuteReader
                If iReader.HasRows Then
                    With doc
                        .Add("Subordinate Listing as of " & Now.ToShortDateString, .fCN10b, Brushes.Black, 250, .fCN10b.GetHeight, .jC, True)
                        .Add(Pens.Gray, 235, 575, 0)
                        .Add(15)
                        While iReader.Read
                            ' The name is assembled here from the two columns so the printed line
                            ' has the same "export - first last" shape as the MySQL branch.
                            Dim strName As String = $"{iReader("em_firstname")} {iReader("em_lastname")}"
                            Dim strPrint As String = $"{iReader("em_export")} - {strName}"
                            .Add(strPrint, .fCN10, Brushes.Black, 25, .fCN10.GetHeight, .jL, True)
                            .Add(5)

                            ' subordinates query
                            Dim sqlsubI As String = "select em_firstname, em_lastname, em_export "
                            Dim fromsubI As String = " from employee_master "
                            Dim wheresubI As String = " where em_eid in(SELECT es_seid FROM  employee_subordinates where es_eid = ?) "
                            Dim sqlordersubI = " order by em_lastname asc"

                            If CheckListWorkCode.Checked Then
                                sqlsubI &= ",em_wcid, wm_desc "
                                fromsubI &= ", workcode_master"
                                wheresubI &= " and em_wcid = wm_wcid "
                            End If

                            If CheckActiveOnly.Checked Then
                                wheresubI &= " and em_active = 1"
                            End If

                            iCmd2 = New OleDbCommand(sqlsubI & fromsubI & wheresubI & sqlordersubI, myIConn2)
                            ' The value is sent as an integer, so es_eid values must convert to
                            ' Integer or the exception handler ends the report.
                            iCmd2.Parameters.Add("?es_eid", OleDbType.Integer).Value = iReader("es_eid")

                            If myIConn2.State = ConnectionState.Open Then
                            Else
                                myIConn2.Open()
                            End If
                            iCmd2.Prepare()
                            iReader2 = iCmd2.ExecuteReader
                            If iReader2.HasRows Then
                                While iReader2.Read()
                                    Dim strname2 As String = $"{iReader2("em_firstname")} {iReader2("em_lastname")}"

                                    If CheckListWorkCode.Checked Then
                                        strname2 &= $" - {iReader2("em_wcid")} ({iReader2("wm_desc")})"
                                    End If

                                    Dim strPrint2 As String = $"{iReader2("em_export")} - {strname2}"
                                    .Add(strPrint2, .fCN10, Brushes.Black, 45, .fCN10.GetHeight, .jL, True)

                                End While
                            End If
                            ' need to close reader
                            iReader2.Close()
                            ' The reader was closed just above so that myIConn2 is free for the
                            ' next supervisor's subordinate query.
                            .Add(25)
                        End While
                    End With
                    iReader.Close()
                End If
            End If

            ' PrinterSelection is shown modally. Only an OK result yields a printer name, and
            ' cancelling leaves prnName as Nothing.
            Dim prnSelect As New PrinterSelection
            Dim prnName As String = Nothing
            With prnSelect
                .ShowDialog()
                If .DialogResult = DialogResult.OK Then prnName = .Printer
            End With

            ' In Visual Basic, comparing a String with Nothing treats Nothing as an empty string,
            ' so both a cancelled dialog and an empty printer name skip printing.
            If Not prnName = Nothing Then doc.Print(1, False, prnName, False, Nothing, False, False)

        Catch ex As Exception
            ' Any failure in connecting, querying or printing lands here. The full exception text
            ' is shown, and no document is printed.
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the work code report. One flat query returns subordinate employees sorted by work
    ''' code, and a running comparison inserts a heading each time the code changes.
    ''' </summary>
    Private Sub GetListWCID()
        Try
            Dim doc As New Document
            Dim MyMySqlConnection As New MySqlConnection
            Dim MyMySqlConnection2 As New MySqlConnection
            Dim MySqlCmd As New MySqlCommand
            Dim MyReader As MySqlDataReader
            Dim myIConn As OleDbConnection
            Dim sqlIQuery As String
            Dim iCmd As OleDbCommand
            Dim iReader As OleDbDataReader

            If Not SharedParms._ibmI Then
                MyMySqlConnection.ConnectionString = Parameters.ConnString
                MyMySqlConnection2.ConnectionString = Parameters.ConnString
                ' DISTINCT without es_eid in the select list makes an employee who reports to
                ' several supervisors appear once. For example, someone with two rows in
                ' employee_subordinates prints a single line.
                MySqlCmd = New MySqlCommand("select distinct em_eid, em_firstname, em_lastname, em_wcid, em_export, wm_desc from employee_master, employee_subordinates, workcode_master where em_eid = es_seid and em_wcid = wm_wcid" & If(CheckActiveOnly.Checked, " and em_active = 1", "") & " order by em_wcid, em_firstname, em_lastname", MyMySqlConnection)
                MySqlCmd.Connection = MyMySqlConnection

                If MyMySqlConnection.State = ConnectionState.Open Then
                Else
                    MyMySqlConnection.Open()
                End If
                MySqlCmd.Prepare()
                MyReader = MySqlCmd.ExecuteReader
                If MyReader.HasRows Then
                    With doc
                        .Add("Employee Workcode Listing as of " & Now.ToShortDateString, .fCN10b, Brushes.Black, 250, .fCN10b.GetHeight, .jC, True)
                        .Add(Pens.Gray, 235, 575, 0)
                        .Add(15)
                        ' CheckWC holds the previous row's work code. It starts as Nothing so that
                        ' the first row always gets a heading.
                        Dim CheckWC As String = Nothing
                        Dim PrintString As String = Nothing
                        Dim CurrentWC As String = Nothing
                        Dim CurrentWCDes As String = Nothing
                        While MyReader.Read()
                            PrintString = $"{MyReader("em_export")} - {MyReader("em_firstname")} {MyReader("em_lastname")}"
                            CurrentWC = MyReader("em_wcid")
                            CurrentWCDes = MyReader("wm_desc")
                            ' Rows arrive sorted by em_wcid, so comparing with the previous code
                            ' is enough to group them. For codes A, A, B the output is heading A,
                            ' two employees, heading B, one employee.
                            If IsNothing(CheckWC) Then
                                CheckWC = CurrentWC
                                .Add(25)
                                ' Headings are right-justified at x 260 in bold, with a 25 entry
                                ' before and after to set them apart from the centred employee
                                ' lines.
                                .Add($"{CurrentWC} - {CurrentWCDes}", .fCN10b, Brushes.Black, 260, .fCN10.GetHeight, .jR, True)
                                .Add(25)
                            Else
                                ' The first-row and changed-code cases add the same three entries.
                                ' Only the trigger differs: Nothing on the first row, or a new
                                ' code afterwards.
                                If Not CheckWC = CurrentWC Then
                                    .Add(25)
                                    .Add($"{CurrentWC} - {CurrentWCDes}", .fCN10b, Brushes.Black, 260, .fCN10.GetHeight, .jR, True)
                                    .Add(25)
                                End If
                            End If
                            ' Employee lines are centred at x 250. The final argument is False
                            ' here, whereas the heading and title pass True.
                            .Add(PrintString, .fCN10, Brushes.Black, 250, .fCN10.GetHeight, .jC, False)
                            .Add(25)
                            ' Updating CheckWC after printing means the next row is compared
                            ' against this row's code, which keeps the break detection correct.
                            CheckWC = CurrentWC
                        End While
                    End With
                End If
                MyReader.Close()
            Else
                myIConn = New OleDbConnection(SharedParms.iSeriesConnSetup)
                ' The query is split into parts so that the optional active filter can be appended
                ' to the WHERE part before the ORDER BY part is joined on.
                Dim sqlSelectWC As String = "select distinct em_eid, em_firstname, em_lastname, em_wcid, em_export, wm_desc "
                Dim fromIWC As String = " from employee_master, employee_subordinates, workcode_master "
                Dim whereIWC As String = " where em_eid = es_seid and em_wcid = wm_wcid "
                Dim IWCOrder As String = " order by em_wcid, em_firstname, em_lastname "

                If CheckActiveOnly.Checked Then
                    whereIWC &= " and em_active = 1 "
                End If

                sqlIQuery = sqlSelectWC & fromIWC & whereIWC & IWCOrder

                iCmd = New OleDbCommand(sqlIQuery, myIConn)
                iCmd.Connection = myIConn
                If myIConn.State = ConnectionState.Open Then
                Else
                    myIConn.Open()
                End If
                iCmd.Prepare()
                iReader = iCmd.ExecuteReader
                If iReader.HasRows Then
                    With doc
                        .Add("Employee Workcode Listing as of " & Now.ToShortDateString, .fCN10b, Brushes.Black, 250, .fCN10b.GetHeight, .jC, True)
                        .Add(Pens.Gray, 235, 575, 0)
                        .Add(15)
                        Dim CheckWC As String = Nothing
                        Dim PrintString As String = Nothing
                        Dim CurrentWC As String = Nothing
                        Dim CurrentWCDes As String = Nothing
                        ' This loop repeats the MySQL control-break logic line for line, so any
                        ' layout change must be made in both branches to keep the reports
                        ' identical.
                        While iReader.Read()
                            PrintString = $"{iReader("em_export")} - {iReader("em_firstname")} {iReader("em_lastname")}"
                            CurrentWC = iReader("em_wcid")
                            CurrentWCDes = iReader("wm_desc")
                            If IsNothing(CheckWC) Then
                                CheckWC = CurrentWC
                                .Add(25)
                                .Add($"{CurrentWC} - {CurrentWCDes}", .fCN10b, Brushes.Black, 260, .fCN10.GetHeight, .jR, True)
                                .Add(25)
                            Else
                                If Not CheckWC = CurrentWC Then
                                    .Add(25)
                                    .Add($"{CurrentWC} - {CurrentWCDes}", .fCN10b, Brushes.Black, 260, .fCN10.GetHeight, .jR, True)
                                    .Add(25)
                                End If
                            End If
                            .Add(PrintString, .fCN10, Brushes.Black, 250, .fCN10.GetHeight, .jC, False)
                            .Add(25)
                            CheckWC = CurrentWC
                        End While
                    End With
                End If
                iReader.Close()
            End If



            Dim prnSelect As New PrinterSelection
            Dim prnName As String = Nothing
            With prnSelect
                .ShowDialog()
                If .DialogResult = DialogResult.OK Then prnName = .Printer
            End With

            ' The same Nothing-or-empty check as in GetList applies, so a cancelled printer prompt
            ' discards the built document.
            If Not prnName = Nothing Then doc.Print(1, False, prnName, False, Nothing, False, False)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

End Class
