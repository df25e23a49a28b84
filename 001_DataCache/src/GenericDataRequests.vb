' Looks up employees, workcode descriptions, subordinate lists and time-change reasons in either
' MySQL or OLE DB, choosing by the shared SharedParms._ibmI flag. The constructor opens exactly
' one of the two connection fields, and most methods then run their query on that already open
' connection. An instance must therefore be built before any query and released with Dispose
' afterwards. EmployeeOmit, getEmployeeList and GetSubordinateList instead open a private OLE DB
' connection from SharedParms.iSeriesConnSetup on their OLE DB path and dispose it themselves.
' Each query method passes its exceptions to ErrorHandler.Trap and returns whatever it had built
' so far, typically Nothing.
Imports MySql.Data.MySqlClient
Imports SharedServices

Public Class GenericDataRequests
    Dim Err As New ErrorHandler
    ''' <summary>
    ''' Created at declaration so that Dispose can call Close and Dispose on it even in OLE DB mode,
    ''' where the constructor never replaces it with a real connection.
    ''' </summary>
    Private c As New MySqlConnection
    ''' <summary>
    ''' Assigned only by the constructor in OLE DB mode and Nothing otherwise, which is why Dispose
    ''' tests it before closing.
    ''' </summary>
    Private ic As OleDb.OleDbConnection
    ''' <summary>
    ''' Filled only by canApproveTimecards with "export - name" entries joined by "::". Nothing here
    ''' resets it, so each later call appends to the text already held.
    ''' </summary>
    Private empList As String
    Public ReadOnly Property employeeList As String
        Get
            Return empList
        End Get
    End Property
    'Public Method
    Public Function EmployeeExport(ByVal eid As Int32, Optional forTimeCards As Boolean = False) As String
        Dim ea As Long
        Dim daR As MySqlDataReader
        Dim dao As New MySqlCommand
        Dim iDAR As OleDb.OleDbDataReader
        Dim iDAO As OleDb.OleDbCommand

        Try

            ' The MySQL branch uses the named ?em_eid marker, while the OLE DB branch uses a
            ' positional "?" whose parameter name is only a label. The same split appears in every
            ' dual-backend method below.
            If SharedParms._ibmI = False Then
                dao.Connection = c
                dao.CommandText = "SELECT em_export FROM employee_master WHERE em_eid = ?em_eid"
                dao.Parameters.AddWithValue("?em_eid", eid)
                dao.Prepare()
                ea = dao.ExecuteScalar
            Else
                iDAO = New OleDb.OleDbCommand
                iDAO.Connection = ic
                iDAO.CommandText = "SELECT em_export FROM employee_master WHERE em_eid = ?"
                iDAO.Parameters.Add("?em_eid", OleDb.OleDbType.Integer).Value = eid
                iDAO.Prepare()
                ea = iDAO.ExecuteScalar

            End If

        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "EmployeeName", False)
        Finally
            dao.Dispose()

        End Try

        Return ea

    End Function
    ''' <summary>
    ''' Returns "Last, First" for the employee, or Nothing when the ID has no row or the query
    ''' fails. Only the OLE DB branch honours forTimeCards: for first name A and last name B it
    ''' yields "A, B" instead of "B, A".
    ''' </summary>
    Public Function EmployeeName(ByVal eid As Int32, Optional forTimeCards As Boolean = False) As String
        Dim en As String = Nothing
        Dim daR As MySqlDataReader
        Dim dao As New MySqlCommand
        Dim iDAR As OleDb.OleDbDataReader
        Dim iDAO As OleDb.OleDbCommand

        Try

            If SharedParms._ibmI = False Then
                dao.Connection = c
                dao.CommandText = "SELECT em_firstname, em_lastname FROM employee_master WHERE em_eid = ?em_eid"
                dao.Parameters.AddWithValue("?em_eid", eid)
                dao.Prepare()
                daR = dao.ExecuteReader
                ' Only the first matching row is read, so the result rests on em_eid identifying
                ' at most one employee.
                If daR.HasRows = True Then
                    daR.Read()
                    en = String.Format("{0}, {1}", daR("em_lastname"), daR("em_firstname"))
                End If
                daR.Close()
            Else
                iDAO = New OleDb.OleDbCommand
                iDAO.Connection = ic
                iDAO.CommandText = "SELECT em_firstname, em_lastname FROM employee_master WHERE em_eid = ?"
                iDAO.Parameters.Add("?em_eid", OleDb.OleDbType.Integer).Value = eid
                iDAO.Prepare()
                iDAR = iDAO.ExecuteReader
                If iDAR.HasRows = True Then
                    iDAR.Read()
                    If forTimeCards = False Then
                        en = String.Format("{0}, {1}", iDAR("em_lastname"), iDAR("em_firstname"))
                    Else
                        en = String.Format("{0}, {1}", iDAR("em_firstname"), iDAR("em_lastname"))
                    End If
                End If

                iDAR.Close()
            End If
        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "EmployeeName", False)
        Finally
            dao.Dispose()
        End Try

        Return en
    End Function
    ''' <summary>
    ''' Takes a comma-separated ID string and returns "export - First Last" entries joined by ";".
    ''' It always uses the OLE DB connection ic, whatever the backend flag says.
    ''' </summary>
    Public Function EmployeeNameList(ByVal eidList As String) As String
        Dim en As String = Nothing
        Dim iDAR As OleDb.OleDbDataReader
        Dim iDAO As OleDb.OleDbCommand

        Try

            iDAO = New OleDb.OleDbCommand
            iDAO.Connection = ic
            Dim placeholders As New List(Of String)
            ' A Nothing input is treated as empty. Each piece that parses as an integer gets its
            ' own positional "?" and a numbered parameter, and pieces that don't parse are
            ' dropped. For example, "12, x, 7" gives "?,?" with ?em_eid1 = 12 and ?em_eid2 = 7.
            For Each eidPart As String In If(eidList, "").Split(","c)
                Dim eidValue As Integer
                If Integer.TryParse(eidPart.Trim, eidValue) Then
                    placeholders.Add("?")
                    iDAO.Parameters.Add("?em_eid" & placeholders.Count, OleDb.OleDbType.Integer).Value = eidValue
                End If
            Next
            ' The placeholders fill the IN list in the same order the parameters were added, which
            ' positional OLE DB binding requires. With no valid IDs the list is empty and the
            ' statement reads "in()".
            iDAO.CommandText = String.Format("SELECT em_firstname, em_lastname, em_export FROM employee_master WHERE em_eid in({0})", String.Join(",", placeholders))
            iDAO.Prepare()
            iDAR = iDAO.ExecuteReader
            If iDAR.HasRows = True Then
                While iDAR.Read
                    ' The first row starts the string and later rows are prefixed with ";", so the
                    ' result has no leading or trailing separator.
                    If IsNothing(en) Then
                        en = String.Format("{0} - {1} {2}", iDAR("em_export"), iDAR("em_firstname"), iDAR("em_lastname"))
                    Else
                        en += String.Format(";{0} - {1} {2}", iDAR("em_export"), iDAR("em_firstname"), iDAR("em_lastname"))
                    End If
                End While

            End If

            iDAR.Close()
        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "EmployeeNameList", False)
        Finally
        End Try

        Return en
    End Function

    ''' <summary>
    ''' Returns the em_export values of every employee flagged em_omit = 1 as one comma-separated
    ''' string, or Nothing when there are none. For exports 101 and 205 the result is "101,205".
    ''' </summary>
    Public Function EmployeeOmit() As String
        Dim export As String = Nothing
        Dim daR As MySqlDataReader
        Dim dao As New MySqlCommand
        Dim iDAR As OleDb.OleDbDataReader
        Dim iDAO As OleDb.OleDbCommand

        Dim iConn As System.Data.OleDb.OleDbConnection

        Try

            If SharedParms._ibmI = False Then
                ' Reopens the shared MySQL connection if it is not open, so this method still
                ' works after the constructor's open failed or the connection was closed.
                If c.State <> ConnectionState.Open Then c.Open()
                dao.Connection = c
                dao.CommandText = "SELECT em_export FROM employee_master WHERE em_omit = 1"
                dao.Prepare()
                daR = dao.ExecuteReader
                If daR.HasRows = True Then
                    While daR.Read
                        If IsNothing(export) Then
                            export = String.Format("{0}", daR("em_export"))
                        Else
                            export += String.Format(",{0}", daR("em_export"))
                        End If
                    End While
                End If
                daR.Close()
            Else
                iDAO = New OleDb.OleDbCommand
                ' The OLE DB branch uses a fresh connection rather than ic. The Finally block
                ' disposes it whether or not the query succeeded.
                iConn = New System.Data.OleDb.OleDbConnection(CStr(SharedParms.iSeriesConnSetup()))
                If iConn.State <> ConnectionState.Open Then iConn.Open()
                iDAO.Connection = iConn
                iDAO.CommandText = "SELECT em_export FROM employee_master WHERE em_omit = 1"
                iDAO.Prepare()
                iDAR = iDAO.ExecuteReader
                If iDAR.HasRows = True Then
                    While iDAR.Read
                        If IsNothing(export) Then
                            export = String.Format("{0}", iDAR("em_export"))
                        Else
                            export += String.Format(",{0}", iDAR("em_export"))
                        End If
                    End While

                End If

                iDAR.Close()
            End If
        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "EmployeeOmit", False)
        Finally
            dao.Dispose()
            If iConn IsNot Nothing Then iConn.Dispose()
        End Try
        Return export
    End Function
    ''' <summary>
    ''' Writes _dataToLog as one row of etalog through ic. The function returns Nothing on every
    ''' path because out is never assigned.
    ''' </summary>
    Public Function logData(ByVal _dataToLog As String)
        Dim out As Object
        Dim db As System.Data.OleDb.OleDbCommand

        Try

            db = New System.Data.OleDb.OleDbCommand
            db.Connection = ic
            db.CommandText = "select * from etalog"
            db.Prepare()
            ' Probes etalog with a plain select first. If that throws, control jumps to label 5
            ' and skips the insert without reporting through ErrorHandler. Leaving the outer Try
            ' still runs its Finally, which disposes the probe command.
            Try
                db.ExecuteReader().Close()
                db.Dispose()
            Catch ex As Exception
                GoTo 5
            End Try
            db = New System.Data.OleDb.OleDbCommand
            db.Connection = ic
            db.CommandText = "insert into etalog (eldata) values(?)"
            ' The Char parameter is sized to the exact length of the text, so the whole string is
            ' sent. A Nothing argument throws on .Length and is trapped by the outer Catch.
            db.Parameters.Add("?eldata", OleDb.OleDbType.Char, _dataToLog.Length).Value = _dataToLog
            db.Prepare()
            db.ExecuteNonQuery()
        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "logData", False)
        Finally
            db.Dispose()
        End Try
5:
        Return out
    End Function
    ''' <summary>
    ''' Returns wm_desc for a workcode ID, or Nothing when no row matches or the query fails. The
    ''' OLE DB branch binds the ID as a fixed Char of size 45.
    ''' </summary>
    Public Function WorkcodeDescription(ByVal wcid As String) As String
        Dim wcDescription As String = Nothing
        Dim daR As MySqlDataReader
        Dim dao As New MySqlCommand
        Dim iDAR As OleDb.OleDbDataReader
        Dim iDAO As OleDb.OleDbCommand

        Try

            If SharedParms._ibmI = False Then
                dao.Connection = c
                dao.CommandText = "SELECT wm_desc FROM workcode_master WHERE wm_wcid = ?wm_wcid"
                dao.Parameters.AddWithValue("?wm_wcid", wcid)
                dao.Prepare()
                daR = dao.ExecuteReader
                If daR.HasRows = True Then
                    daR.Read()
                    wcDescription = daR("wm_desc")
                End If
                daR.Close()
            Else
                iDAO = New OleDb.OleDbCommand
                iDAO.Connection = ic
                iDAO.CommandText = "SELECT wm_desc FROM workcode_master WHERE wm_wcid = ?"
                iDAO.Parameters.Add("?wm_wcid", OleDb.OleDbType.Char, 45).Value = wcid
                iDAO.Prepare()
                iDAR = iDAO.ExecuteReader
                If iDAR.HasRows = True Then
                    iDAR.Read()
                    wcDescription = iDAR("wm_desc")
                End If
                iDAR.Close()
            End If

        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "WorkcodeDescription", False)
        Finally
            dao.Dispose()
        End Try

        Return wcDescription
    End Function
    ''' <summary>
    ''' Appends one row per employee_master record to the caller's DataTable and returns that same
    ''' table. dt must already define every em_ column copied below, or the first assignment throws
    ''' and is trapped, leaving the rows added so far. This method always reads through its own OLE
    ''' DB connection, whatever the backend flag says.
    ''' </summary>
    Public Function getEmployeeList(ByVal dt As DataTable)
        Dim iDAR As OleDb.OleDbDataReader
        Dim iDAO As OleDb.OleDbCommand
        Dim nr As DataRow
        Dim iConn As System.Data.OleDb.OleDbConnection

        Try
            iDAO = New OleDb.OleDbCommand
            iConn = New System.Data.OleDb.OleDbConnection(CStr(SharedParms.iSeriesConnSetup()))
            If iConn.State <> ConnectionState.Open Then iConn.Open()
            iDAO.Connection = iConn
            ' Ordering by em_export fixes the order in which rows are added to dt.
            iDAO.CommandText = "SELECT * from employee_master order by em_export"
            iDAO.Prepare()
            iDAR = iDAO.ExecuteReader
            If iDAR.HasRows = True Then
                While iDAR.Read
                    nr = dt.NewRow
                    nr("em_eid") = iDAR("em_eid")
                    nr("em_active") = iDAR("em_active")
                    nr("em_email") = iDAR("em_email")
                    nr("em_password") = iDAR("em_password")
                    nr("em_firstname") = iDAR("em_firstname")
                    nr("em_lastname") = iDAR("em_lastname")
                    ' Keeps the first ten characters of the value's text and removes hyphens. A
                    ' text form starting "yyyy-MM-dd" therefore becomes eight digits. A value
                    ' whose text is shorter than ten characters throws.
                    nr("em_doh") = iDAR("em_doh").ToString.Substring(0, 10).Replace("-", "")
                    nr("em_admin") = iDAR("em_admin")
                    nr("em_superuser") = iDAR("em_superuser")
                    nr("em_wcid") = iDAR("em_wcid")
                    nr("em_card") = iDAR("em_card")
                    nr("em_jabber") = iDAR("em_jabber")
                    nr("em_allowedit") = iDAR("em_allowedit")
                    nr("em_hrmgr") = iDAR("em_hrmgr")
                    nr("em_remoteaccess") = iDAR("em_remoteaccess")
                    nr("em_wcadp") = iDAR("em_wcadp")
                    nr("em_empp") = iDAR("em_empp")
                    nr("em_autotimeoff") = iDAR("em_autotimeoff")
                    nr("em_autohours") = iDAR("em_autohours")
                    nr("em_export") = iDAR("em_export")
                    dt.Rows.Add(nr)
                End While
            End If


        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "getEmployeeList", False)
        Finally
            ' The reader is closed here rather than in the Try, so it is also released when a row
            ' copy fails partway through the loop.
            If iDAR IsNot Nothing Then iDAR.Close()
            If iConn IsNot Nothing Then iConn.Dispose()
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Returns the es_seid values under manager eid as a comma-separated string, for example "4,9".
    ''' canApproveTimecards inserts this string directly into an IN list. It returns Nothing when
    ''' the manager has no subordinates.
    ''' </summary>
    Public Function GetSubordinateList(ByVal eid As Int32)
        Dim subordinateList As String = Nothing
        Dim daR As MySqlDataReader
        Dim dao As New MySqlCommand
        Dim iDAR As OleDb.OleDbDataReader
        Dim iDAO As OleDb.OleDbCommand
        Dim iConn As System.Data.OleDb.OleDbConnection

        Try

            If SharedParms._ibmI = False Then
                dao.Connection = c
                dao.CommandText = "SELECT es_seid FROM employee_subordinates where es_eid = ?es_eid"
                dao.Parameters.AddWithValue("?es_eid", eid)
                dao.Prepare()
                daR = dao.ExecuteReader

                If daR.HasRows = True Then
                    While daR.Read
                        ' In VB, comparing a String to Nothing treats Nothing as empty. The first
                        ' ID is therefore assigned without a comma, and each later one gets a
                        ' leading ",".
                        If subordinateList = Nothing Then
                            subordinateList = daR("es_seid")
                        Else
                            subordinateList += String.Format(",{0}", daR("es_seid"))
                        End If
                    End While
                End If
                daR.Close()
            Else
                iDAO = New OleDb.OleDbCommand
                ' Like EmployeeOmit, the OLE DB branch opens and later disposes its own connection
                ' instead of using ic.
                iConn = New System.Data.OleDb.OleDbConnection(CStr(SharedParms.iSeriesConnSetup()))
                If iConn.State <> ConnectionState.Open Then iConn.Open()
                iDAO.Connection = iConn
                iDAO.CommandText = "SELECT es_seid FROM employee_subordinates where es_eid = ?"
                iDAO.Parameters.Add("?es_eid", OleDb.OleDbType.Integer).Value = eid
                iDAO.Prepare()
                iDAR = iDAO.ExecuteReader
                If iDAR.HasRows = True Then
                    While iDAR.Read()
                        If subordinateList = Nothing Then
                            subordinateList = iDAR("es_seid")
                        Else
                            subordinateList += String.Format(",{0}", iDAR("es_seid"))
                        End If
                    End While
                End If
                iDAR.Close()
            End If
        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "GetSubordinateList", False)
        Finally
            dao.Dispose()
            If iConn IsNot Nothing Then iConn.Dispose()
        End Try

        Return subordinateList
    End Function
    ''' <summary>
    ''' Returns the trimmed tc_reason for a time-change ID. If several rows match, each overwrites
    ''' the last, so the final row read wins. It returns Nothing when there are no rows.
    ''' </summary>
    Public Function GetChangeReason(ByVal tid As Int32)
        Dim changeReason As String = Nothing
        Dim daR As MySqlDataReader
        Dim dao As New MySqlCommand
        Dim iDAR As OleDb.OleDbDataReader
        Dim iDAO As OleDb.OleDbCommand

        Try

            If SharedParms._ibmI = False Then
                dao.Connection = c
                dao.CommandText = "SELECT tc_reason FROM time_changes where tc_tid = ?tc_tid"
                dao.Parameters.AddWithValue("?tc_tid", tid)
                dao.Prepare()
                daR = dao.ExecuteReader

                If daR.HasRows = True Then
                    While daR.Read
                        changeReason = Trim(daR("tc_reason"))
                    End While
                End If
                daR.Close()
            Else
                iDAO = New OleDb.OleDbCommand
                ' Reopens ic if needed. In MySQL mode the branch relies on c having been opened by
                ' the constructor.
                If ic.State <> ConnectionState.Open Then ic.Open()
                iDAO.Connection = ic
                iDAO.CommandText = "SELECT tc_reason FROM time_changes where tc_tid = ?"
                iDAO.Parameters.Add("?tc_tid", OleDb.OleDbType.Integer).Value = tid
                iDAO.Prepare()
                iDAR = iDAO.ExecuteReader
                If iDAR.HasRows = True Then
                    While iDAR.Read()
                        changeReason = Trim(iDAR("tc_reason"))
                    End While
                End If
                iDAR.Close()
            End If
        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "GetChangeReason", False)
        Finally
            dao.Dispose()
        End Try

        Return changeReason
    End Function
    ''' <summary>
    ''' Returns True when no matching employee was found and False when at least one row came back.
    ''' Matching names are also appended to empList as "export - First Last" joined by "::". mgrEID
    ''' = 0 selects pending change requests (tc_request = 1). A non-zero mgrEID selects clocked-in
    ''' entries with no clock-out, narrowed to the manager's subordinates or to employeeID.
    ''' </summary>
    Public Function canApproveTimecards(ByVal ppStart As Date, ByVal ppEnd As Date, ByVal export As Boolean, Optional mgrEID As Int64 = 0, Optional employeeID As Int64 = 0)
        Dim isEmpty As Boolean = True
        Dim daR As MySqlDataReader
        Dim dao As New MySqlCommand
        Dim iDAR As OleDb.OleDbDataReader
        Dim iDAO As OleDb.OleDbCommand

        Try

            If SharedParms._ibmI = False Then
                dao.Connection = c
                If c.State <> ConnectionState.Open Then c.Open()
                ' For Int64, "= Nothing" means "= 0". Inside this branch mgrEID is therefore
                ' always 0, and the only filter actually appended is "em_eid = employeeID" when
                ' export is False.
                If mgrEID = Nothing Then
                    dao.CommandText = "select em_export, trim(concat(em_firstname, concat(' ', em_lastname))) as empName from employee_master where em_eid in (select distinct tm_eid from time_master where tm_date between ?sdate and ?edate and tm_status <> 9 and tm_tid in (select tc_tid from time_changes where tc_request =1))"
                    dao.Parameters.AddWithValue("?sdate", ppStart)
                    dao.Parameters.AddWithValue("?edate", ppEnd)
                    If mgrEID <> Nothing Then
                        If export = True Then
                            Dim subList As String = GetSubordinateList(mgrEID)
                            ' The extra conditions come after the subquery's closing parenthesis,
                            ' so they narrow the outer employee_master query. The IN list is
                            ' whatever GetSubordinateList returned, already comma-separated.
                            dao.CommandText += " and em_eid in (" & subList & ")"
                        Else
                            dao.CommandText += " and em_eid = " & employeeID

                        End If
                    Else
                        If export = False Then
                            dao.CommandText += " and em_eid = " & employeeID
                        End If
                    End If
                    dao.Prepare()
                    daR = dao.ExecuteReader

                    If daR.HasRows = True Then
                        isEmpty = False
                        While daR.Read
                            ' The field, not a local, decides whether a "::" separator is needed,
                            ' so a non-empty list left by an earlier call gets a separator before
                            ' this call's first entry.
                            If IsNothing(empList) Then
                                empList = String.Format("{0} - {1}", daR("em_export"), daR("empName"))
                            Else
                                empList += String.Format("{2}{0} - {1}", daR("em_export"), daR("empName"), "::")
                            End If
                        End While
                    End If
                    daR.Close()
                Else
                    ' A fresh command is built here, replacing the one created at declaration.
                    dao = New MySqlCommand
                    dao.Connection = c
                    dao.CommandText = "select em_export, trim(concat(em_firstname, concat(' ', em_lastname))) as empName from employee_master where em_eid in (select distinct tm_eid from time_master where tm_date between ?sdate and ?edate and tm_status <> 9  and tm_in is not null and tm_out is null)"
                    dao.Parameters.AddWithValue("?sdate", ppStart)
                    dao.Parameters.AddWithValue("?edate", ppEnd)
                    ' With a non-zero mgrEID and export True, the subordinate condition is
                    ' appended twice, once here and once below. With export False, the result is
                    ' both the subordinate list and employeeID.
                    If mgrEID <> Nothing Then
                        Dim subList As String = GetSubordinateList(mgrEID)
                        dao.CommandText += " and em_eid in (" & subList & ")"
                    End If
                    If export = True Then
                        Dim subList As String = GetSubordinateList(mgrEID)
                        dao.CommandText += " and em_eid in (" & subList & ")"
                    Else
                        dao.CommandText += " and em_eid = " & employeeID
                    End If
                    dao.Prepare()
                    daR = dao.ExecuteReader
                    If daR.HasRows = True Then
                        isEmpty = False
                        While daR.Read
                            If IsNothing(empList) Then
                                empList = String.Format("{0} - {1}", daR("em_export"), daR("empName"))
                            Else
                                empList += String.Format("{2}{0} - {1}", daR("em_export"), daR("empName"), "::")
                            End If
                        End While
                    End If
                    daR.Close()
                End If
            Else
                iDAO = New OleDb.OleDbCommand
                If ic.State <> ConnectionState.Open Then ic.Open()
                If mgrEID = Nothing Then
                    iDAO.Connection = ic
                    iDAO.CommandText = "select em_export, trim(concat(em_firstname, concat(' ', em_lastname))) as empName from employee_master where em_eid in (select distinct tm_eid from time_master where tm_date between ? and ? and tm_status <> 9 and tm_tid in (select tc_tid from time_changes where tc_request =1))"
                    ' OLE DB binds by position, so the two timestamp parameters must be added in
                    ' the order of the two "?" markers in the BETWEEN clause.
                    iDAO.Parameters.Add("?sDate", OleDb.OleDbType.DBTimeStamp).Value = CDate(ppStart)
                    iDAO.Parameters.Add("?eDate", OleDb.OleDbType.DBTimeStamp).Value = CDate(ppEnd)
                    If mgrEID <> Nothing Then
                        If export = True Then
                            Dim subList As String = GetSubordinateList(mgrEID)
                            iDAO.CommandText += " and em_eid in (" & subList & ")"
                        Else
                            iDAO.CommandText += " and em_eid = " & employeeID
                        End If
                    Else
                        If export = False Then
                            iDAO.CommandText += " and em_eid = " & employeeID
                        End If
                    End If

                    iDAO.Prepare()
                    iDAR = iDAO.ExecuteReader

                    If iDAR.HasRows = True Then
                        isEmpty = False
                        While iDAR.Read
                            If IsNothing(empList) Then
                                empList = String.Format("{0} - {1}", iDAR("em_export"), iDAR("empName"))
                            Else
                                empList += String.Format("{2}{0} - {1}", iDAR("em_export"), iDAR("empName"), "::")
                            End If
                        End While
                    End If
                    iDAR.Close()
                Else
                    iDAO = New System.Data.OleDb.OleDbCommand
                    iDAO.Connection = ic
                    ' Unlike the MySQL counterpart, this query also requires an open change
                    ' request (tc_request = 1) in addition to the open clock-in. With export False
                    ' it filters by employeeID alone rather than adding the subordinate list.
                    iDAO.CommandText = "select em_export, trim(concat(em_firstname, concat(' ', em_lastname))) as empName from employee_master where em_eid in (select distinct tm_eid from time_master where tm_date between ? and ? and tm_status <> 9 and tm_in is not null and tm_out is null and tm_tid in (select tc_tid from time_changes where tc_request =1))"
                    iDAO.Parameters.Add("?sDate", OleDb.OleDbType.DBTimeStamp).Value = CDate(ppStart)
                    iDAO.Parameters.Add("?eDate", OleDb.OleDbType.DBTimeStamp).Value = CDate(ppEnd)
                    If mgrEID <> Nothing Then
                        If export = True Then
                            Dim subList As String = GetSubordinateList(mgrEID)
                            iDAO.CommandText += " and em_eid in (" & subList & ")"
                        Else
                            iDAO.CommandText += " and em_eid = " & employeeID
                        End If
                    End If
                    iDAO.Prepare()
                    iDAR = iDAO.ExecuteReader
                    If iDAR.HasRows = True Then
                        isEmpty = False
                        While iDAR.Read
                            If IsNothing(empList) Then
                                empList = String.Format("{0} - {1}", iDAR("em_export"), iDAR("empName"))
                            Else
                                empList += String.Format("{2}{0} - {1}", iDAR("em_export"), iDAR("empName"), "::")
                            End If
                        End While
                    End If
                    iDAR.Close()
                End If
            End If

        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "canApproveTimeCards", False)
        Finally
            ' Only the MySQL command is disposed. The OLE DB commands and readers created above
            ' are left to be collected, apart from the explicit Close calls on the readers.
            dao.Dispose()
        End Try
        Return isEmpty
    End Function

    ''' <summary>
    ''' Closes and disposes the MySQL and the OLE DB connections. A failure on Close is swallowed so
    ''' that Dispose still runs.
    ''' </summary>
    Public Sub Dispose()
        ' c always holds an object, so it is closed unconditionally. In OLE DB mode it was never
        ' opened.
        Try
            c.Close()
        Catch ex As Exception
        Finally
            c.Dispose()
        End Try
        If ic IsNot Nothing Then
            Try
                ic.Close()
            Catch ex As Exception
            Finally
                ic.Dispose()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' In MySQL mode this opens a connection from ConnString. In OLE DB mode it ignores ConnString
    ''' and opens ic from SharedParms.iSeriesConnSetup. The other field is left as it was, so only
    ''' the chosen backend has an open connection.
    ''' </summary>
    Public Sub New(ByVal ConnString As String)

        Try
            If SharedParms._ibmI = False Then
                c = New MySqlConnection(ConnString)
                c.Open()
            Else
                ic = New System.Data.OleDb.OleDbConnection(CStr(SharedParms.iSeriesConnSetup()))
                ic.Open()
            End If
        Catch ex As Exception
            Err.Trap(ex, "GenericDataRequests", "New()", False)
        End Try

    End Sub
End Class
