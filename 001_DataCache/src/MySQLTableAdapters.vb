Namespace MySQLTableAdapters

    ''' <summary>
    ''' What every adapter of the MySQL DataSet shares: the connection string is DataCache's user
    ''' setting mysqlConnectionString (ModuleShared.setConnectionString writes it), and the values
    ''' of a query are passed as ?p0, ?p1 ... in order.
    ''' </summary>
    Public MustInherit Class MySQLTableAdapter

        ''' <summary>
        ''' Clears the table and fills it from sql, binding each value to ?p0, ?p1 ... by its
        ''' position in values, so the caller's argument order must match the marker numbers in the
        ''' SQL. A new connection is made from the mysqlConnectionString setting on every call, and
        ''' the adapter opens and closes it during Fill. The result is the row count Fill reports, 0
        ''' for an empty result; with no values no parameters are added, which suits the queries
        ''' without markers.
        ''' </summary>
        Protected Function FillBy(ByVal table As DataTable, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Using conn As New Global.MySql.Data.MySqlClient.MySqlConnection(My.Settings.mysqlConnectionString), da As New Global.MySql.Data.MySqlClient.MySqlDataAdapter(sql, conn)
                For i As Integer = 0 To values.Length - 1
                    da.SelectCommand.Parameters.AddWithValue("?p" & i, values(i))
                Next
                ' Clearing first makes the table hold only this query's rows; without it a second
                ' fill would merge its rows into those already loaded.
                table.Clear()
                Return da.Fill(table)
            End Using
        End Function

        ''' <summary>
        ''' Runs sql and returns the first column of the first row, with values bound as ?p0, ?p1
        ''' ... exactly as in FillBy. Callers get Nothing both when no row matches and when the
        ''' column is NULL. The connection is opened here because ExecuteScalar, unlike the
        ''' adapter's Fill, does not open it itself.
        ''' </summary>
        Protected Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using conn As New Global.MySql.Data.MySqlClient.MySqlConnection(My.Settings.mysqlConnectionString), cmd As New Global.MySql.Data.MySqlClient.MySqlCommand(sql, conn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("?p" & i, values(i))
                Next
                conn.Open()
                Dim value As Object = cmd.ExecuteScalar()
                ' Maps a database NULL to Nothing, so a String caller receives Nothing rather than
                ' a DBNull it cannot convert.
                If IsDBNull(value) Then Return Nothing
                Return value
            End Using
        End Function

    End Class

    ''' <summary>The work rows (tm_type 0) of time_master with the employee and work code.</summary>
    Public Class time_cardTableAdapter
        Inherits MySQLTableAdapter

        ''' <summary>
        ''' Shared head of every time_card query: ?p0 and ?p1 are the first and last dates, both
        ''' inclusive, and status 9 rows are left out. The text ends in a space so each Fill method
        ''' can append an ORDER BY or a further AND directly. wm_desc and em_export are selected
        ''' twice, also as tm_desc and em_export1, so the table gets both column names. The LEFT
        ''' JOIN keeps entries whose work code has no workcode_master row, with wm_desc NULL.
        ''' </summary>
        Private Const SelectCard As String = "SELECT tm_tid, tm_eid, tm_in, tm_out, tm_date, tm_type, tm_wcid, wm_desc, tm_hours, tm_status, em_export, tm_note, tm_apptag, em_wcadp, wm_desc AS tm_desc, tm_mgrchk, tm_mgrts, em_export AS em_export1, em_wcid " &
            "FROM time_master JOIN employee_master ON em_eid = tm_eid LEFT JOIN workcode_master ON wm_wcid = tm_wcid " &
            "WHERE tm_type = 0 AND tm_status <> 9 AND tm_date >= ?p0 AND tm_date <= ?p1 "

        Public Function Fill_Date(ByVal table As MySQL.time_cardDataTable, ByVal sdate As Date, ByVal edate As Date) As Integer
            ' Grouped by employee, then each day's entries in clock-in order.
            Return FillBy(table, SelectCard & "ORDER BY tm_eid, tm_date, tm_in", sdate, edate)
        End Function

        ''' <summary>
        ''' Same rows sorted by employee name; tm_eid follows the names so two employees with the
        ''' same name stay apart.
        ''' </summary>
        Public Function Fill_date_lastname(ByVal table As MySQL.time_cardDataTable, ByVal sdate As Date, ByVal edate As Date) As Integer
            Return FillBy(table, SelectCard & "ORDER BY em_lastname, em_firstname, tm_eid, tm_date, tm_in", sdate, edate)
        End Function

        ''' <summary>
        ''' Grouped by the entry's work code first, then by employee and time.
        ''' </summary>
        Public Function Fill_Date_WCID(ByVal table As MySQL.time_cardDataTable, ByVal sdate As Date, ByVal edate As Date) As Integer
            Return FillBy(table, SelectCard & "ORDER BY tm_wcid, tm_eid, tm_date, tm_in", sdate, edate)
        End Function

        ''' <summary>
        ''' eid is passed third because its marker is ?p2, after the two dates: for eid 42 the
        ''' binding is ?p0 = sdate, ?p1 = edate, ?p2 = 42.
        ''' </summary>
        Public Function Fill_Employee_Date(ByVal table As MySQL.time_cardDataTable, ByVal eid As Long, ByVal sdate As Date, ByVal edate As Date) As Integer
            Return FillBy(table, SelectCard & "AND tm_eid = ?p2 ORDER BY tm_date, tm_in", sdate, edate, eid)
        End Function

    End Class

    ''' <summary>The time-off rows (tm_type 1) of time_master with their type and the employee.</summary>
    Public Class time_offTableAdapter
        Inherits MySQLTableAdapter

        ''' <summary>
        ''' Time-off counterpart of SelectCard. Its inner JOIN to timeoff_types drops any time-off
        ''' row whose tm_toid has no type, and the trailing space lets the ORDER BY or AND follow.
        ''' </summary>
        Private Const SelectOff As String = "SELECT tm_tid, tm_eid, tm_in, tm_out, tm_date, tm_type, tm_wcid, tt_toid, tt_desc, tm_hours, tm_status, tm_note, tt_type, em_export, em_wcadp " &
            "FROM time_master JOIN timeoff_types ON tt_toid = tm_toid JOIN employee_master ON em_eid = tm_eid " &
            "WHERE tm_type = 1 AND tm_status <> 9 AND tm_date >= ?p0 AND tm_date <= ?p1 "

        Public Function Fill_Date(ByVal table As MySQL.time_offDataTable, ByVal sdate As Date, ByVal edate As Date) As Integer
            ' Time-off rows are sorted per employee by date only, with no clock-in key.
            Return FillBy(table, SelectOff & "ORDER BY tm_eid, tm_date", sdate, edate)
        End Function

        Public Function Fill_Date_lastname(ByVal table As MySQL.time_offDataTable, ByVal sdate As Date, ByVal edate As Date) As Integer
            Return FillBy(table, SelectOff & "ORDER BY em_lastname, em_firstname, tm_eid, tm_date", sdate, edate)
        End Function

        Public Function Fill_Date_WCID(ByVal table As MySQL.time_offDataTable, ByVal sdate As Date, ByVal edate As Date) As Integer
            Return FillBy(table, SelectOff & "ORDER BY tm_wcid, tm_eid, tm_date", sdate, edate)
        End Function

        Public Function Fill_Employee_Date(ByVal table As MySQL.time_offDataTable, ByVal eid As Long, ByVal sdate As Date, ByVal edate As Date) As Integer
            ' Same ?p2 ordering rule as time_cardTableAdapter.Fill_Employee_Date: the dates first,
            ' eid last.
            Return FillBy(table, SelectOff & "AND tm_eid = ?p2 ORDER BY tm_date", sdate, edate, eid)
        End Function

    End Class

    ''' <summary>Every time_master row of a range but the deleted (status 9) in date order, as CalculateOvertime walks them.</summary>
    Public Class overtimeTableAdapter
        Inherits MySQLTableAdapter

        ''' <summary>
        ''' No tm_type filter, so work and time-off rows come back together; no joins, so rows
        ''' without an employee or work code are kept.
        ''' </summary>
        Private Const SelectAll As String = "SELECT tm_tid, tm_eid, tm_in, tm_out, tm_date, tm_type, tm_wcid, tm_toid, tm_hours, tm_status, tm_note FROM time_master WHERE tm_status <> 9 AND tm_date >= ?p0 AND tm_date <= ?p1 "

        Public Function Fill_Date(ByVal table As MySQL.overtimeDataTable, ByVal sdate As Date, ByVal edate As Date) As Integer
            ' tm_tid breaks ties between entries with the same date and clock-in time, so the
            ' order is the same on every fill.
            Return FillBy(table, SelectAll & "ORDER BY tm_date, tm_in, tm_tid", sdate, edate)
        End Function

        Public Function Fill_Employee_Date(ByVal table As MySQL.overtimeDataTable, ByVal eid As Long, ByVal sdate As Date, ByVal edate As Date) As Integer
            ' Same ordering restricted to one employee, whose id is bound third as ?p2.
            Return FillBy(table, SelectAll & "AND tm_eid = ?p2 ORDER BY tm_date, tm_in, tm_tid", sdate, edate, eid)
        End Function

    End Class

    Public Class constantsTableAdapter
        Inherits MySQLTableAdapter

        Public Function Fill(ByVal table As MySQL.constantsDataTable) As Integer
            ' Selects every column, so the table receives whatever columns constants has.
            Return FillBy(table, "SELECT * FROM constants")
        End Function

    End Class

    Public Class workcode_masterTableAdapter
        Inherits MySQLTableAdapter

        Public Function Fill(ByVal table As MySQL.workcode_masterDataTable) As Integer
            Return FillBy(table, "SELECT wm_wcid, wm_status, wm_desc, wm_lunch, wm_hours FROM workcode_master ORDER BY wm_wcid")
        End Function

        Public Function WorkCodeDesc(ByVal wcid As String) As String
            ' Returns the description, or Nothing when wcid has no row or its description is NULL;
            ' the Object from Scalar is converted to String on return.
            Return Scalar("SELECT wm_desc FROM workcode_master WHERE wm_wcid = ?p0", wcid)
        End Function

    End Class

    Public Class timeoff_typesTableAdapter
        Inherits MySQLTableAdapter

        Public Function Fill(ByVal table As MySQL.timeoff_typesDataTable) As Integer
            Return FillBy(table, "SELECT tt_toid, tt_desc, tt_overtime, tt_status, tt_type FROM timeoff_types ORDER BY tt_toid")
        End Function

    End Class

    Public Class time_defaultTableAdapter
        Inherits MySQLTableAdapter

        Public Function Fill(ByVal table As MySQL.time_defaultDataTable) As Integer
            Return FillBy(table, "SELECT td_eid, td_wcid, td_hours FROM time_default")
        End Function

    End Class

    Public Class employee_masterTableAdapter
        Inherits MySQLTableAdapter

        Public Function Fill(ByVal table As MySQL.employee_masterDataTable) As Integer
            ' Every column, in name order; Fill_EID below gives the same rows in id order.
            Return FillBy(table, "SELECT * FROM employee_master ORDER BY em_lastname, em_firstname")
        End Function

        Public Function Fill_EID(ByVal table As MySQL.employee_masterDataTable) As Integer
            Return FillBy(table, "SELECT * FROM employee_master ORDER BY em_eid")
        End Function

        ''' <summary>"Last, First" as GenericDataRequests.EmployeeName gives it; Nothing when no such employee.</summary>
        Public Function EmployeeName(ByVal eid As Long) As String
            ' In MySQL, CONCAT yields NULL if either name is NULL, which Scalar also returns as
            ' Nothing.
            Return Scalar("SELECT CONCAT(em_lastname, ', ', em_firstname) FROM employee_master WHERE em_eid = ?p0", eid)
        End Function

    End Class

    Public Class time_reallocationsTableAdapter
        Inherits MySQLTableAdapter

        Public Function Fill(ByVal table As MySQL.time_reallocationsDataTable) As Integer
            Return FillBy(table, "SELECT ta_tid, ta_wcid, ta_percent, ta_hours FROM time_reallocations")
        End Function

        Public Function Fill_TranID(ByVal table As MySQL.time_reallocationsDataTable, ByVal fromTid As Long, ByVal toTid As Long) As Integer
            ' Both transaction ids are inclusive; a fromTid above toTid gives an empty table.
            Return FillBy(table, "SELECT ta_tid, ta_wcid, ta_percent, ta_hours FROM time_reallocations WHERE ta_tid >= ?p0 AND ta_tid <= ?p1", fromTid, toTid)
        End Function

    End Class

End Namespace
