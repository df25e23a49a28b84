' Loads lists of employees into a caller-supplied typed employee_master table. The source is MySQL
' or an OLE DB source, chosen by the shared flag SharedServices.SharedParms._ibmI. Each Get method
' clears the table and picks one SQL statement from its flags. SuperUser or hrmgr sees everyone;
' otherwise only ids listed in employee_subordinates for EmployeeID are returned. It then reads
' the result and adds one row per record, building em_name as "last, first". EmployeeMaster must
' be set before any load, and EmployeeNum before a time or time-off load with one set to True.
' Failures go to Err.Trap and are not rethrown, so the table can be left partly filled.
Imports System.Xml
Imports System.IO.Compression
Imports MySql.Data.MySqlClient
Public Class EmployeeLoader
    ''' <summary>
    ''' Every load method passes its caught exception here, with the class name, a method label and
    ''' False.
    ''' </summary>
    Private Err As New SharedServices.ErrorHandler

    ''' <summary>
    ''' Connection string from the constructor. Only the MySQL branches read it; the OLE DB branches
    ''' take theirs from SharedParms.iSeriesConnSetup.
    ''' </summary>
    Private conn As String
    ''' <summary>
    ''' Target table that every load method empties and refills in place. It is never created in
    ''' this class, so it must be assigned through EmployeeMaster before the first load.
    ''' </summary>
    Private dtEM As Data.employee_masterDataTable
    ''' <summary>
    ''' Employee id compared to em_eid only when a time or time-off load runs with one set to True.
    ''' It stays 0 until EmployeeNum is set.
    ''' </summary>
    Private empid As Integer
    ''' <summary>
    ''' Takes any value and converts it to Integer when assigned, so a value that cannot convert
    ''' throws in this setter rather than later in a query.
    ''' </summary>
    Public WriteOnly Property EmployeeNum() As Object

        Set(ByVal Value As Object)
            empid = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads change this same table object, so a caller holding a reference sees the new rows after
    ''' each call. GetEmployeesWithTime uses Rows.Find on it, which needs a primary key defined on
    ''' the table.
    ''' </summary>
    Public Property EmployeeMaster() As Data.employee_masterDataTable
        Get
            Return dtEM
        End Get
        Set(ByVal Value As Data.employee_masterDataTable)
            dtEM = Value
        End Set
    End Property

    Private _ibmI As Boolean
    Public WriteOnly Property ibmI() As Boolean
        Set(ByVal Value As Boolean)
            _ibmI = Value
        End Set
    End Property

    Private _empList As DataTable
    Public Property EmployeeListing() As DataTable
        Get
            Return _empList
        End Get
        Set(ByVal value As DataTable)
            _empList = value
        End Set
    End Property

    ''' <summary>
    ''' Fills dtEM with employees whose em_active is exactly 1, ordered by last name then first
    ''' name. The Clear runs before the Try, so an unassigned dtEM throws straight to the caller
    ''' instead of reaching Err.Trap.
    ''' </summary>
    Public Sub GetActiveEmployees(EmployeeID As Integer, SuperUser As Boolean, Optional hrmgr As Boolean = False)
        Dim myConn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim myReader As MySqlDataReader
        Dim row As Data.employee_masterRow
        Dim fIBMConn As OleDb.OleDbConnection
        Dim fIbmCmd As OleDb.OleDbCommand
        Dim fIbmReader As OleDb.OleDbDataReader

        ' Old rows are removed first, so after a failed query the table holds only the rows read
        ' before the failure.
        dtEM.Rows.Clear()
        Try
            ' False selects MySQL with conn. Any other value selects the OLE DB source with the
            ' shared iSeries connection string.
            If SharedServices.SharedParms._ibmI = False Then

                myConn.ConnectionString = conn
                myConn.Open()
                cmd.Connection = myConn
                ' Or evaluates both flags. Either one being True lifts the subordinate restriction
                ' and returns every active employee.
                If SuperUser Or hrmgr Then
                    cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_active = 1 ORDER BY em_lastname, em_firstname"
                Else
                    ' Keeps only ids recorded as es_seid for EmployeeID as es_eid. An id with no
                    ' subordinate rows yields an empty table, not an error.
                    cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_active = 1 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) ORDER BY em_lastname, em_firstname"
                    ' MySQL binds by the ?es_eid name in the statement text.
                    cmd.Parameters.AddWithValue("?es_eid", EmployeeID)
                End If
                cmd.Prepare()
                myReader = cmd.ExecuteReader

                Do While myReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = myReader("em_eid")
                    ' em_name is not a column in the query; it is derived here. Last name X and
                    ' first name Y give "X, Y".
                    row.em_name = String.Format("{0}, {1}", myReader("em_lastname"), myReader("em_firstname"))
                    row.em_firstname = myReader("em_firstname")
                    row.em_lastname = myReader("em_lastname")
                    row.em_export = myReader("em_export")
                    dtEM.Rows.Add(row)
                Loop

                ' The reader is closed here; the command and connection are released in Finally.
                myReader.Close()
            Else
                ' Each call builds its own OLE DB connection from the shared setting and closes it
                ' at the end of this branch.
                fIBMConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                fIbmCmd = New OleDb.OleDbCommand
                If fIBMConn.State <> ConnectionState.Open Then
                    fIBMConn.Open()
                End If
                fIbmCmd.Connection = fIBMConn
                If SuperUser Or hrmgr Then
                    fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_active = 1 ORDER BY em_lastname, em_firstname"
                Else
                    ' EmployeeID is written into the statement text, so this command has no
                    ' parameters. With EmployeeID 42 the subquery reads es_eid = 42.
                    fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_active = 1 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = " & EmployeeID & ") ORDER BY em_lastname, em_firstname"
                End If
                fIbmCmd.Prepare()
                fIbmReader = fIbmCmd.ExecuteReader

                Do While fIbmReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = fIbmReader("em_eid")
                    row.em_name = String.Format("{0}, {1}", fIbmReader("em_lastname"), fIbmReader("em_firstname"))
                    row.em_firstname = fIbmReader("em_firstname")
                    row.em_lastname = fIbmReader("em_lastname")
                    row.em_export = fIbmReader("em_export")
                    dtEM.Rows.Add(row)
                Loop

                fIbmReader.Close()

                fIBMConn.Close()

            End If

        Catch ex As Exception
            ' Execution continues after this call with no exception reaching the caller. dtEM
            ' keeps any rows added before the failure.
            Err.Trap(ex, "EmployeeLoader", "GetActiveEmployees", False)
        Finally
            ' cmd and myConn are created in their Dim lines, so they always exist. The OLE DB
            ' objects are created only on that branch and are otherwise Nothing, which is why they
            ' are checked before Dispose.
            cmd.Dispose()
            myConn.Dispose()
            If fIbmCmd IsNot Nothing Then fIbmCmd.Dispose()
            If fIBMConn IsNot Nothing Then fIBMConn.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Loads every employee whose em_active is nonzero, so rows with em_active 0 are left out.
    ''' Higher em_active values come first, then names. Unlike the other loaders, it also writes the
    ''' result to a temporary XML file in Finally.
    ''' </summary>
    Public Sub GetAllEmployees(EmployeeID As Integer, SuperUser As Boolean, Optional hrmgr As Boolean = False)
        Dim myConn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim myReader As MySqlDataReader
        Dim row As Data.employee_masterRow
        Dim fIBMConn As OleDb.OleDbConnection
        Dim fIbmCmd As OleDb.OleDbCommand
        Dim fIbmReader As OleDb.OleDbDataReader
        Dim dr As DataRow

        dtEM.Rows.Clear()
        Try
            If SharedServices.SharedParms._ibmI = False Then

                myConn.ConnectionString = conn
                myConn.Open()
                cmd.Connection = myConn
                If SuperUser Or hrmgr Then
                    ' Sorting em_active descending places, for example, em_active 2 rows before
                    ' em_active 1 rows; names order rows only within the same em_active value.
                    cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master where em_active <> 0 ORDER BY em_active desc, em_lastname, em_firstname"
                Else
                    ' The subordinate filter and the nonzero em_active test both apply, with the
                    ' same ordering as the unrestricted statement.
                    cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) and em_active <> 0 ORDER BY em_active desc, em_lastname, em_firstname"
                    cmd.Parameters.AddWithValue("?es_eid", EmployeeID)
                End If
                cmd.Prepare()
                myReader = cmd.ExecuteReader

                Do While myReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = myReader("em_eid")
                    row.em_name = String.Format("{0}, {1}", myReader("em_lastname"), myReader("em_firstname"))
                    row.em_firstname = myReader("em_firstname")
                    row.em_lastname = myReader("em_lastname")
                    row.em_export = myReader("em_export")
                    dtEM.Rows.Add(row)
                Loop

                myReader.Close()
            Else
                fIBMConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                fIbmCmd = New OleDb.OleDbCommand
                If fIBMConn.State <> ConnectionState.Open Then
                    fIBMConn.Open()
                End If
                fIbmCmd.Connection = fIBMConn
                If SuperUser Or hrmgr Then
                    fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master  where em_active <> 0 ORDER BY em_active desc, em_lastname, em_firstname"
                Else
                    ' This branch binds EmployeeID as a positional ? marker. OLE DB ignores the
                    ' "?es_eid" label and matches values by the order they are added.
                    fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?)  and em_active <> 0 ORDER BY em_active desc, em_lastname, em_firstname"
                    fIbmCmd.Parameters.Add("?es_eid", OleDb.OleDbType.Integer).Value = EmployeeID
                End If
                fIbmCmd.Prepare()
                fIbmReader = fIbmCmd.ExecuteReader

                Do While fIbmReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = fIbmReader("em_eid")
                    row.em_name = String.Format("{0}, {1}", fIbmReader("em_lastname"), fIbmReader("em_firstname"))
                    row.em_firstname = fIbmReader("em_firstname")
                    row.em_lastname = fIbmReader("em_lastname")
                    row.em_export = fIbmReader("em_export")
                    dtEM.Rows.Add(row)
                Loop

                fIbmReader.Close()

                fIBMConn.Close()

            End If

        Catch ex As Exception
            ' Because this is caught, the Finally below still runs. It exports whatever dtEM holds
            ' at that point, possibly a partial list.
            Err.Trap(ex, "EmployeeLoader", "GetAllEmployees", False)
        Finally
            cmd.Dispose()
            myConn.Dispose()
            If fIbmCmd IsNot Nothing Then fIbmCmd.Dispose()
            If fIBMConn IsNot Nothing Then fIBMConn.Dispose()
            ' The XML export sits in Finally, so it happens after both successful and failed
            ' loads.
            Dim transid As New Guid
            ' A new GUID names each file, so repeated calls write separate files rather than
            ' overwriting one. The path is the Temp folder, a slash, the GUID and .xml.
            Dim stubName As String = String.Format("{0}/{1}.xml", My.Computer.FileSystem.SpecialDirectories.Temp, Guid.NewGuid.ToString)
            ' WriteXml serialises the rows currently in dtEM into that file.
            dtEM.WriteXml(stubName)

            ' Only the file path is passed on; the file content is what WriteXml produced from
            ' dtEM.
            XMLPrep(stubName)

        End Try

    End Sub
    ''' <summary>
    ''' Fills dtEM with employees who have time_master rows from sDate to eDate, em_empp equal to pt
    ''' and tm_status other than 9, and whose tm_hours sum to a nonzero value. On MySQL, a second
    ''' query then adds active employees that have time_default rows. On OLE DB, any employee found
    ''' in time_default is excluded instead. one narrows the result to the id set through
    ''' EmployeeNum, and a non-empty workcode narrows it to employees with that em_wcid.
    ''' </summary>
    Public Sub GetEmployeesWithTime(EmployeeID As Integer, sDate As Date, eDate As Date, SuperUser As Boolean, pt As String, Optional hrmgr As Boolean = False, Optional one As Boolean = False, Optional workcode As String = Nothing)
        Dim myConn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim myReader As MySqlDataReader
        Dim row As Data.employee_masterRow
        Dim fIBMConn As OleDb.OleDbConnection
        Dim fIbmCmd As OleDb.OleDbCommand
        Dim fIbmReader As OleDb.OleDbDataReader

        ' The table is emptied before the Try, so an unassigned dtEM throws to the caller.
        dtEM.Rows.Clear()
        Try
            If SharedServices.SharedParms._ibmI = False Then

                myConn.ConnectionString = conn
                myConn.Open()
                cmd.Connection = myConn
                ' With one set, empid from EmployeeNum is matched as em_eid; EmployeeID is used
                ' only for the subordinate check.
                If one Then
                    If (SuperUser Or hrmgr) Then
                        ' GROUP BY collapses the join to one row per employee. HAVING drops
                        ' employees whose hours in the range sum to zero, so entries of +4 and -4
                        ' hours leave that employee out.
                        cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 and em_eid=?em_eid GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname"
                        ' On MySQL the dates are sent as given, time of day included. Only the OLE
                        ' DB branch widens the end bound to 23:59:59.
                        cmd.Parameters.AddWithValue("?sdate", sDate)
                        cmd.Parameters.AddWithValue("?edate", eDate)
                        cmd.Parameters.AddWithValue("?em_empp", pt)
                        cmd.Parameters.AddWithValue("?em_eid", empid)
                    Else
                        ' With one set, the employee must match empid and also be listed as a
                        ' subordinate of EmployeeID; the subordinate test sits in HAVING, after
                        ' grouping.
                        cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 and em_eid=?em_eid GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) ORDER BY em_lastname, em_firstname"
                        ' MySQL matches parameters by name, so these AddWithValue calls need not
                        ' follow the order of the markers in the text.
                        cmd.Parameters.AddWithValue("?es_eid", EmployeeID)
                        cmd.Parameters.AddWithValue("?sdate", sDate)
                        cmd.Parameters.AddWithValue("?edate", eDate)
                        cmd.Parameters.AddWithValue("?em_empp", pt)
                        cmd.Parameters.AddWithValue("?em_eid", empid)
                    End If
                Else
                    If SuperUser Or hrmgr Then
                        ' Comparing a String to Nothing with = is also True for an empty string,
                        ' so a workcode of "" behaves like no work code.
                        If workcode = Nothing Then
                            cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname, em_eid"
                        Else
                            ' The extra subquery keeps only employees whose em_wcid equals
                            ' workcode; the rest of the statement matches the one above.
                            cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 and em_eid in( select em_eid from employee_master where em_wcid=?em_wcid) GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname, em_eid"
                        End If
                        cmd.Parameters.AddWithValue("?sdate", sDate)
                        cmd.Parameters.AddWithValue("?edate", eDate)
                        cmd.Parameters.AddWithValue("?em_empp", pt)
                        ' The parameter is added only when the statement contains ?em_wcid, using
                        ' the same empty-or-Nothing test as the choice above.
                        If workcode <> Nothing Then
                            cmd.Parameters.AddWithValue("?em_wcid", workcode)
                        End If
                    Else
                        If workcode = Nothing Then
                            cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) ORDER BY em_lastname, em_firstname, em_eid"
                        Else
                            ' The work code and subordinate tests are nested, so an employee must
                            ' have the given em_wcid and be a subordinate of EmployeeID.
                            cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 AND em_eid IN (select em_eid from employee_master where em_wcid = ?em_wcid and em_eid in(SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid)) ORDER BY em_lastname, em_firstname, em_eid"
                        End If

                        cmd.Parameters.AddWithValue("?es_eid", EmployeeID)
                        cmd.Parameters.AddWithValue("?sdate", sDate)
                        cmd.Parameters.AddWithValue("?edate", eDate)
                        cmd.Parameters.AddWithValue("?em_empp", pt)
                        If workcode <> Nothing Then
                            cmd.Parameters.AddWithValue("?em_wcid", workcode)
                        End If
                    End If
                End If
                ' Prepare runs after every parameter the chosen statement names has been added.
                cmd.Prepare()
                myReader = cmd.ExecuteReader
                If myReader.HasRows Then
                    dtEM.Rows.Clear()
                End If
                ' Each grouped row is one employee, so this first pass adds no duplicates.
                Do While myReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = myReader("em_eid")
                    row.em_name = String.Format("{0}, {1}", myReader("em_lastname"), myReader("em_firstname"))
                    row.em_firstname = myReader("em_firstname")
                    row.em_lastname = myReader("em_lastname")
                    row.em_export = myReader("em_export")
                    dtEM.Rows.Add(row)
                Loop
                ' The first reader must be closed before another command runs on the same open
                ' MySQL connection.
                myReader.Close()

                ' A fresh command is built for the second query so the first query's parameters do
                ' not carry over.
                cmd.Dispose()
                cmd = New MySqlCommand
                cmd.Connection = myConn
                If SuperUser Or hrmgr Then
                    If workcode = Nothing Then
                        ' Second pass reads active employees (em_active 1) with at least one
                        ' time_default row and the same em_empp, with no date limit. Such
                        ' employees appear even with no time recorded in the range.
                        cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_default WHERE em_eid = td_eid AND em_empp = ?em_empp and em_active =1 GROUP BY em_eid, em_lastname, em_firstname ORDER BY em_lastname, em_firstname, em_eid"
                    Else
                        cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_default WHERE em_eid = td_eid AND em_empp = ?em_empp and em_active =1 and em_eid in( select em_eid from employee_master where em_wcid=?em_wcid) GROUP BY em_eid, em_lastname, em_firstname ORDER BY em_lastname, em_firstname, em_eid"
                    End If

                    cmd.Parameters.AddWithValue("?sdate", sDate)
                    cmd.Parameters.AddWithValue("?edate", eDate)
                    cmd.Parameters.AddWithValue("?em_empp", pt)
                    If workcode <> Nothing Then
                        cmd.Parameters.AddWithValue("?em_wcid", workcode)
                    End If
                Else
                    If workcode = Nothing Then
                        ' Same as above but restricted to subordinates of EmployeeID, matching the
                        ' restriction used in the first pass.
                        cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_default WHERE em_eid = td_eid AND em_empp = ?em_empp AND em_active =1 and em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) GROUP BY em_eid, em_lastname, em_firstname ORDER BY em_lastname, em_firstname, em_eid"
                    Else
                        ' The work code and subordinate conditions are nested exactly as in the
                        ' first-pass statement.
                        cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_default WHERE em_eid = td_eid AND em_empp = ?em_empp AND em_active =1 and em_eid IN (select em_eid from employee_master where em_wcid = ?em_wcid and em_eid in(SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid)) GROUP BY em_eid, em_lastname, em_firstname ORDER BY em_lastname, em_firstname, em_eid "
                    End If

                    ' The named ?es_eid marker in the statement text is matched by this parameter.
                    cmd.Parameters.AddWithValue("?es_eid", EmployeeID)
                    cmd.Parameters.AddWithValue("?sdate", sDate)
                    cmd.Parameters.AddWithValue("?edate", eDate)
                    cmd.Parameters.AddWithValue("?em_empp", pt)
                    If workcode <> Nothing Then
                        cmd.Parameters.AddWithValue("?em_wcid", workcode)
                    End If
                End If
                cmd.Prepare()
                myReader = cmd.ExecuteReader
                Do While myReader.Read
                    ' Rows.Find searches by primary key, so an employee already added by the first
                    ' query is found and not added again. It needs dtEM to have a primary key.
                    row = dtEM.Rows.Find(myReader("em_eid"))
                    ' The second query does not filter by empid, so with one set, other ids are
                    ' dropped here. Example: with empid 7 and defaults for ids 7 and 9, only 7 is
                    ' added, and only if the first pass did not already add it.
                    If IsNothing(row) AndAlso (Not one OrElse CInt(myReader("em_eid")) = empid) Then
                        row = dtEM.Newemployee_masterRow
                        row.em_eid = myReader("em_eid")
                        row.em_name = String.Format("{0}, {1}", myReader("em_lastname"), myReader("em_firstname"))
                        row.em_firstname = myReader("em_firstname")
                        row.em_lastname = myReader("em_lastname")
                        row.em_export = myReader("em_export")

                        dtEM.Rows.Add(row)
                    End If
                Loop
            Else
                ' The OLE DB branch runs a single query. Employees with time_default rows are
                ' removed in SQL rather than merged in afterwards.
                fIBMConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                fIbmCmd = New OleDb.OleDbCommand
                fIBMConn.Open()
                fIbmCmd.Connection = fIBMConn
                If one Then
                    If (SuperUser Or hrmgr) Then
                        ' Every selected column is listed in GROUP BY here. The NOT IN subquery
                        ' removes any employee with at least one time_default row.
                        fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and em_eid=? and tm_eid not in (select distinct td_eid from time_default) GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname"
                        ' Both bounds are sent with a fixed time of day. The start day
                        ' counts from 00:00:00 and the end day up to 23:59:59, so the whole end
                        ' day is included whatever time eDate carries.
                        fIbmCmd.Parameters.Add("?sdate", OleDb.OleDbType.DBTimeStamp).Value = sDate.Date
                        fIbmCmd.Parameters.Add("?edate", OleDb.OleDbType.DBTimeStamp).Value = eDate.Date.AddDays(1).AddSeconds(-1)
                        ' Bound as a Char parameter of length 1.
                        fIbmCmd.Parameters.Add("?em_empp", OleDb.OleDbType.Char, 1).Value = pt
                        ' Positional order so far is start date, end date, em_empp, em_eid, which
                        ' is the order of the ? markers in the text.
                        fIbmCmd.Parameters.Add("?em_eid", OleDb.OleDbType.Integer).Value = empid
                    Else
                        ' The subordinate ? follows em_eid inside HAVING, so its value must be
                        ' added last.
                        fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and em_eid=? and tm_eid not in (select distinct td_eid from time_default)  GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?) ORDER BY em_lastname, em_firstname"
                        fIbmCmd.Parameters.Add("?sdate", OleDb.OleDbType.DBTimeStamp).Value = sDate.Date
                        fIbmCmd.Parameters.Add("?edate", OleDb.OleDbType.DBTimeStamp).Value = eDate.Date.AddDays(1).AddSeconds(-1)
                        fIbmCmd.Parameters.Add("?em_empp", OleDb.OleDbType.Char, 1).Value = pt
                        fIbmCmd.Parameters.Add("?em_eid", OleDb.OleDbType.Integer).Value = empid
                        ' OLE DB binds by position: dates, em_empp, em_eid, then es_eid.
                        ' Reordering these lines would put values into the wrong conditions.
                        fIbmCmd.Parameters.Add("?es_eid", OleDb.OleDbType.Integer).Value = EmployeeID
                    End If
                Else
                    If SuperUser Or hrmgr Then
                        If workcode = Nothing Then
                            ' Without one or a work code, every employee in range without
                            ' time_default rows is returned, ordered by name and then id.
                            fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and tm_eid not in (select distinct td_eid from time_default)  GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname, em_eid"
                        Else
                            fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and tm_eid not in (select distinct td_eid from time_default)  and em_eid in( select em_eid from employee_master where em_wcid=?) GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname, em_eid"
                        End If
                        ' The start bound is midnight of sDate whatever time sDate carries.
                        fIbmCmd.Parameters.Add("?sdate", OleDb.OleDbType.DBTimeStamp).Value = sDate.Date
                        fIbmCmd.Parameters.Add("?edate", OleDb.OleDbType.DBTimeStamp).Value = eDate.Date.AddDays(1).AddSeconds(-1)
                        fIbmCmd.Parameters.Add("?em_empp", OleDb.OleDbType.Char, 1).Value = pt
                        If workcode <> Nothing Then
                            ' Added only when workcode is non-empty, matching the extra ? that
                            ' only the work code statement contains. It is declared as Char of
                            ' length 11.
                            fIbmCmd.Parameters.Add("?em_wcid", OleDb.OleDbType.Char, 11).Value = workcode
                        End If
                    Else
                        If workcode = Nothing Then
                            fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and tm_eid not in (select distinct td_eid from time_default)  GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?) ORDER BY em_lastname, em_firstname, em_eid"
                        Else
                            ' The em_wcid marker comes before the es_eid marker because the
                            ' subordinate subquery is nested inside the work code subquery.
                            fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and tm_eid not in (select distinct td_eid from time_default)  GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 AND em_eid IN (select em_eid from employee_master where em_wcid = ? and em_eid in(SELECT es_seid FROM employee_subordinates WHERE es_eid = ?)) ORDER BY em_lastname, em_firstname, em_eid"
                        End If

                        fIbmCmd.Parameters.Add("?sdate", OleDb.OleDbType.DBTimeStamp).Value = sDate.Date
                        fIbmCmd.Parameters.Add("?edate", OleDb.OleDbType.DBTimeStamp).Value = eDate.Date.AddDays(1).AddSeconds(-1)
                        fIbmCmd.Parameters.Add("?em_empp", OleDb.OleDbType.Char, 1).Value = pt
                        If workcode <> Nothing Then
                            ' em_wcid is added before es_eid to match the order of the ? markers
                            ' in the nested subqueries.
                            fIbmCmd.Parameters.Add("?em_wcid", OleDb.OleDbType.Char, 11).Value = workcode
                        End If
                        ' es_eid goes last in both statement variants, since its ? is the final
                        ' marker in each.
                        fIbmCmd.Parameters.Add("?es_eid", OleDb.OleDbType.Integer).Value = EmployeeID

                    End If
                End If
                fIbmCmd.Prepare()
                fIbmReader = fIbmCmd.ExecuteReader

                ' Each grouped row is one employee, so rows are added without a Find check.
                Do While fIbmReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = fIbmReader("em_eid")
                    row.em_name = String.Format("{0}, {1}", fIbmReader("em_lastname"), fIbmReader("em_firstname"))
                    row.em_firstname = fIbmReader("em_firstname")
                    row.em_lastname = fIbmReader("em_lastname")
                    row.em_export = fIbmReader("em_export")
                    dtEM.Rows.Add(row)
                Loop

                fIbmReader.Close()
                fIBMConn.Close()
            End If
        Catch ex As Exception
            ' Failures in this method are reported with the method label GetAllEmployees.
            Err.Trap(ex, "EmployeeLoader", "GetAllEmployees", False)
        Finally
            cmd.Dispose()
            myConn.Dispose()
            If fIbmCmd IsNot Nothing Then fIbmCmd.Dispose()
            If fIBMConn IsNot Nothing Then fIBMConn.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Uses the same filters as GetEmployeesWithTime, plus a nonzero tm_toid. It runs a single
    ''' query on both backends, with no time_default pass and no time_default exclusion.
    ''' </summary>
    Public Sub GetEmployeesWithTimeoff(EmployeeID As Integer, sDate As Date, eDate As Date, SuperUser As Boolean, pt As String, Optional hrmgr As Boolean = False, Optional one As Boolean = False, Optional workcode As String = Nothing)
        Dim myConn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim myReader As MySqlDataReader
        Dim row As Data.employee_masterRow
        Dim fIBMConn As OleDb.OleDbConnection
        Dim fIbmCmd As OleDb.OleDbCommand
        Dim fIbmReader As OleDb.OleDbDataReader

        ' Clears before the Try, so dtEM must already be assigned.
        dtEM.Rows.Clear()
        Try
            If SharedServices.SharedParms._ibmI = False Then

                myConn.ConnectionString = conn
                myConn.Open()
                cmd.Connection = myConn
                If one Then
                    If (SuperUser Or hrmgr) Then
                        ' tm_toid <> 0 keeps only time_master rows with a nonzero tm_toid before
                        ' the hours are summed.
                        cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 and em_eid=?em_eid and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname"
                        cmd.Parameters.AddWithValue("?sdate", sDate)
                        cmd.Parameters.AddWithValue("?edate", eDate)
                        cmd.Parameters.AddWithValue("?em_empp", pt)
                        cmd.Parameters.AddWithValue("?em_eid", empid)
                    Else
                        ' With one set, the employee must match empid and be a subordinate of
                        ' EmployeeID; the subordinate test is applied in HAVING.
                        cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 and em_eid=?em_eid and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) ORDER BY em_lastname, em_firstname"
                        cmd.Parameters.AddWithValue("?es_eid", EmployeeID)
                        cmd.Parameters.AddWithValue("?sdate", sDate)
                        cmd.Parameters.AddWithValue("?edate", eDate)
                        cmd.Parameters.AddWithValue("?em_empp", pt)
                        cmd.Parameters.AddWithValue("?em_eid", empid)
                    End If
                Else
                    If SuperUser Or hrmgr Then
                        ' A workcode of "" also counts as Nothing here, selecting the statement
                        ' without the em_wcid condition.
                        If workcode = Nothing Then
                            cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname, em_eid"
                        Else
                            cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 and em_eid in( select em_eid from employee_master where em_wcid=?em_wcid) and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname, em_eid"
                        End If
                        cmd.Parameters.AddWithValue("?sdate", sDate)
                        cmd.Parameters.AddWithValue("?edate", eDate)
                        cmd.Parameters.AddWithValue("?em_empp", pt)
                        If workcode <> Nothing Then
                            cmd.Parameters.AddWithValue("?em_wcid", workcode)
                        End If
                    Else
                        If workcode = Nothing Then
                            cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) ORDER BY em_lastname, em_firstname, em_eid"
                        Else
                            ' Nested subqueries require both the work code match and the
                            ' subordinate link.
                            cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ?sdate AND tm_date <= ?edate AND em_empp = ?em_empp AND tm_status <> 9 and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname HAVING SUM(tm_hours) <> 0 AND em_eid IN (select em_eid from employee_master where em_wcid = ?em_wcid and em_eid in(SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid)) ORDER BY em_lastname, em_firstname, em_eid"
                        End If

                        ' Named MySQL parameters, so adding es_eid first does not disturb binding.
                        cmd.Parameters.AddWithValue("?es_eid", EmployeeID)
                        cmd.Parameters.AddWithValue("?sdate", sDate)
                        cmd.Parameters.AddWithValue("?edate", eDate)
                        cmd.Parameters.AddWithValue("?em_empp", pt)
                        If workcode <> Nothing Then
                            cmd.Parameters.AddWithValue("?em_wcid", workcode)
                        End If
                    End If
                End If
                ' Prepare runs once the chosen statement's named parameters have all been added.
                cmd.Prepare()
                myReader = cmd.ExecuteReader

                ' Grouping by em_eid yields one row per employee, so no duplicate check is needed.
                Do While myReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = myReader("em_eid")
                    row.em_name = String.Format("{0}, {1}", myReader("em_lastname"), myReader("em_firstname"))
                    row.em_firstname = myReader("em_firstname")
                    row.em_lastname = myReader("em_lastname")
                    row.em_export = myReader("em_export")
                    dtEM.Rows.Add(row)
                Loop

                myReader.Close()
            Else
                ' Fresh OLE DB connection per call, closed after the reader.
                fIBMConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                fIbmCmd = New OleDb.OleDbCommand
                fIBMConn.Open()
                fIbmCmd.Connection = fIBMConn
                If one Then
                    If (SuperUser Or hrmgr) Then
                        fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and em_eid=? and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname"
                        ' Both bounds are sent with their own time of day. The range ends exactly
                        ' at eDate rather than at 23:59:59 of that day as in GetEmployeesWithTime.
                        fIbmCmd.Parameters.Add("?sdate", OleDb.OleDbType.DBTimeStamp).Value = sDate
                        fIbmCmd.Parameters.Add("?edate", OleDb.OleDbType.DBTimeStamp).Value = eDate
                        fIbmCmd.Parameters.Add("?em_empp", OleDb.OleDbType.Char, 1).Value = pt
                        fIbmCmd.Parameters.Add("?em_eid", OleDb.OleDbType.Integer).Value = empid
                    Else
                        ' Five markers in order: start date, end date, em_empp, em_eid, then
                        ' es_eid in HAVING.
                        fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and em_eid=? and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?) ORDER BY em_lastname, em_firstname"
                        fIbmCmd.Parameters.Add("?sdate", OleDb.OleDbType.DBTimeStamp).Value = sDate
                        fIbmCmd.Parameters.Add("?edate", OleDb.OleDbType.DBTimeStamp).Value = eDate
                        fIbmCmd.Parameters.Add("?em_empp", OleDb.OleDbType.Char, 1).Value = pt
                        fIbmCmd.Parameters.Add("?em_eid", OleDb.OleDbType.Integer).Value = empid
                        ' Added last to match the final ? in the HAVING clause.
                        fIbmCmd.Parameters.Add("?es_eid", OleDb.OleDbType.Integer).Value = EmployeeID
                    End If
                Else
                    If SuperUser Or hrmgr Then
                        If workcode = Nothing Then
                            fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname, em_eid"
                        Else
                            fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and em_eid in( select em_eid from employee_master where em_wcid=?) and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 ORDER BY em_lastname, em_firstname, em_eid"
                        End If
                        fIbmCmd.Parameters.Add("?sdate", OleDb.OleDbType.DBTimeStamp).Value = sDate
                        fIbmCmd.Parameters.Add("?edate", OleDb.OleDbType.DBTimeStamp).Value = eDate
                        fIbmCmd.Parameters.Add("?em_empp", OleDb.OleDbType.Char, 1).Value = pt
                        If workcode <> Nothing Then
                            ' The work code is declared here as Char of length 45.
                            fIbmCmd.Parameters.Add("?em_wcid", OleDb.OleDbType.Char, 45).Value = workcode
                        End If
                    Else
                        If workcode = Nothing Then
                            fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?) ORDER BY em_lastname, em_firstname, em_eid"
                        Else
                            ' The em_wcid marker precedes the es_eid marker in the nested
                            ' subqueries.
                            fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export, em_empp FROM employee_master, time_master WHERE em_eid = tm_eid AND tm_date >= ? AND tm_date <= ? AND em_empp = ? AND tm_status <> 9 and tm_toid <> 0 GROUP BY em_eid, em_lastname, em_firstname, em_export, em_empp HAVING SUM(tm_hours) <> 0 AND em_eid IN (select em_eid from employee_master where em_wcid = ? and em_eid in(SELECT es_seid FROM employee_subordinates WHERE es_eid = ?)) ORDER BY em_lastname, em_firstname, em_eid"
                        End If
                        fIbmCmd.Parameters.Add("?sdate", OleDb.OleDbType.DBTimeStamp).Value = sDate
                        fIbmCmd.Parameters.Add("?edate", OleDb.OleDbType.DBTimeStamp).Value = eDate
                        fIbmCmd.Parameters.Add("?em_empp", OleDb.OleDbType.Char, 1).Value = pt
                        If workcode <> Nothing Then
                            ' Added only when the statement contains the work code marker, and
                            ' before es_eid so positions line up.
                            fIbmCmd.Parameters.Add("?em_wcid", OleDb.OleDbType.Char, 45).Value = workcode
                        End If
                        ' es_eid is bound last in both variants of this branch.
                        fIbmCmd.Parameters.Add("?es_eid", OleDb.OleDbType.Integer).Value = EmployeeID
                    End If
                End If
                fIbmCmd.Prepare()
                fIbmReader = fIbmCmd.ExecuteReader

                ' One row per grouped employee is added straight into dtEM.
                Do While fIbmReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = fIbmReader("em_eid")
                    row.em_name = String.Format("{0}, {1}", fIbmReader("em_lastname"), fIbmReader("em_firstname"))
                    row.em_firstname = fIbmReader("em_firstname")
                    row.em_lastname = fIbmReader("em_lastname")
                    row.em_export = fIbmReader("em_export")
                    dtEM.Rows.Add(row)
                Loop

                fIbmReader.Close()
                fIBMConn.Close()
            End If
        Catch ex As Exception
            ' Failures in this method are reported with the method label GetAllEmployees.
            Err.Trap(ex, "EmployeeLoader", "GetAllEmployees", False)
        Finally
            cmd.Dispose()
            myConn.Dispose()
            If fIbmCmd IsNot Nothing Then fIbmCmd.Dispose()
            If fIBMConn IsNot Nothing Then fIBMConn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of GetActiveEmployees, but it selects employees whose em_active is exactly 0. Values
    ''' other than 0 and 1 appear in neither list.
    ''' </summary>
    Public Sub GetInactiveEmployees(EmployeeID As Integer,  SuperUser As Boolean, Optional hrmgr As Boolean = False)
        Dim myConn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim myReader As MySqlDataReader
        Dim row As Data.employee_masterRow
        Dim fIBMConn As OleDb.OleDbConnection
        Dim fIbmCmd As OleDb.OleDbCommand
        Dim fIbmReader As OleDb.OleDbDataReader

        ' Emptied before the Try, like the other loaders.
        dtEM.Rows.Clear()
        Try
            If SharedServices.SharedParms._ibmI = False Then

                myConn.ConnectionString = conn
                myConn.Open()
                cmd.Connection = myConn
                ' Either flag returns every inactive employee; otherwise only EmployeeID's
                ' subordinates are returned.
                If SuperUser Or hrmgr Then
                    cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_active = 0 ORDER BY em_lastname, em_firstname"
                Else
                    cmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_active = 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = ?es_eid) ORDER BY em_lastname, em_firstname"
                    ' The MySQL branch binds the subordinate id by name.
                    cmd.Parameters.AddWithValue("?es_eid", EmployeeID)
                End If
                cmd.Prepare()
                myReader = cmd.ExecuteReader

                Do While myReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = myReader("em_eid")
                    ' Same "last, first" name as the other loaders.
                    row.em_name = String.Format("{0}, {1}", myReader("em_lastname"), myReader("em_firstname"))
                    row.em_firstname = myReader("em_firstname")
                    row.em_lastname = myReader("em_lastname")
                    row.em_export = myReader("em_export")
                    dtEM.Rows.Add(row)
                Loop

                myReader.Close()
            Else
                fIBMConn = New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup)
                fIbmCmd = New OleDb.OleDbCommand
                If fIBMConn.State <> ConnectionState.Open Then
                    fIBMConn.Open()
                End If
                fIbmCmd.Connection = fIBMConn
                If SuperUser Or hrmgr Then
                    fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_active = 0 ORDER BY em_lastname, em_firstname"
                Else
                    ' EmployeeID is written into the text, so this OLE DB command is run without
                    ' parameters.
                    fIbmCmd.CommandText = "SELECT em_eid, em_lastname, em_firstname, em_export FROM employee_master WHERE em_active = 0 AND em_eid IN (SELECT es_seid FROM employee_subordinates WHERE es_eid = " & EmployeeID & ") ORDER BY em_lastname, em_firstname"
                End If
                fIbmCmd.Prepare()
                fIbmReader = fIbmCmd.ExecuteReader

                Do While fIbmReader.Read
                    row = dtEM.Newemployee_masterRow
                    row.em_eid = fIbmReader("em_eid")
                    row.em_name = String.Format("{0}, {1}", fIbmReader("em_lastname"), fIbmReader("em_firstname"))
                    row.em_firstname = fIbmReader("em_firstname")
                    row.em_lastname = fIbmReader("em_lastname")
                    row.em_export = fIbmReader("em_export")
                    dtEM.Rows.Add(row)
                Loop

                fIbmReader.Close()

                fIBMConn.Close()

            End If

        Catch ex As Exception
            ' Failures in this method are reported with the method label GetActiveEmployees.
            Err.Trap(ex, "EmployeeLoader", "GetActiveEmployees", False)
        Finally
            ' The same cleanup as the other loaders; the OLE DB objects are disposed only if that
            ' branch created them.
            cmd.Dispose()
            myConn.Dispose()
            If fIbmCmd IsNot Nothing Then fIbmCmd.Dispose()
            If fIBMConn IsNot Nothing Then fIBMConn.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Stores only the MySQL connection string. EmployeeMaster must still be set before any load
    ''' method is called.
    ''' </summary>
    Public Sub New(ByVal ConnString As String)
        conn = ConnString

    End Sub
End Class
