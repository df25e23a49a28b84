' Writes the employee being edited on this form to one of two databases: MySQL through the form's
' shared connection c, or IBM i through a fresh OLE DB connection when SharedParms._ibmI is set.
' For a new employee the id emp is computed first as one more than the largest em_eid below
' 999999. When the card was flagged as changed, the card is checked against other employees before
' any write. Each path then writes the employee_master row and rebuilds the employee's
' time_default rows from the cached Data.time_default table; the MySQL path also seeds a status
' row for new employees and syncs subordinates for admins. After a successful save the form's
' flags are cleared, the list is reloaded with the saved id selected, and the Finally block
' re-enables ButtonAdd on every exit.
Imports System.Data.OleDb
Imports DataCache
Imports MySql.Data.MySqlClient
Imports SharedServices

Partial Public Class EmployeeManager
    Inherits Form

    ''' <summary>
    ''' Most stored values arrive as arguments, but the omit flag, prevent-activation flag, pay and
    ''' hour types, default workcode and IBM i user are read straight from form controls, so the
    ''' form must be populated before calling. emp, isnew, cardchanged and kioskid are form-level
    ''' state that this method both reads and, for emp and isnew, updates. userID is used only on
    ''' the IBM i path and is Nothing when the caller leaves it out.
    ''' </summary>
    Private Sub SaveEmployee(email As String, password As String, firstname As String, lastname As String,
                             empid As String, admin As Integer, active As Integer, superuser As Integer,
                             doh As Date, card As String, wcid As String, edit As Integer, hrmgr As Integer,
                             remote As Integer, adp As Integer, pt As String, autotimeoff As Double,
                             autohours As Double, Optional userID As String = Nothing)

        ' Created up front so that the Finally block's Dispose call always has an object, even
        ' when the IBM i path never touches it.
        Dim command As MySqlCommand = New MySqlCommand
        ' Captured once from the text box and used as the value searched for in the duplicate-card
        ' queries; the value actually stored in em_card is the card argument.
        Dim newKioskId As String = TextCardNumber.Text
        ' Reader for the MySQL duplicate-card query; it must be closed before c runs another
        ' command, because a MySQL connection allows one open reader at a time.
        Dim reader As MySqlDataReader
        ' Filled only on the IBM i path, from the concatenated name column, so the duplicate-card
        ' message can name the current holder.
        Dim empName As String
        ' OLE DB command and reader used only on the IBM i path; a new command is built for each
        ' statement so earlier parameters never carry over.
        Dim accessCmd As OleDbCommand
        Dim reader2 As OleDbDataReader
        ' connI5 is made on the IBM i path only, and opened just before its first command.
        Dim connI5 As OleDbConnection

        ' Exceptions that escape the inner Try blocks of the IBM i path, and all MySQL errors,
        ' land in the Catch below, skipping the flag reset and reload.
        Try
            ' Chooses the back end once; nothing below mixes the two connections.
            If Not SharedParms._ibmI Then
                ' c is shared with the rest of the form and may already be open, so it is opened
                ' only when needed, with the connection string from Parameters.
                If c.State <> ConnectionState.Open Then
                    c.ConnectionString = Parameters.ConnString
                    c.Open()
                End If

                ' A new employee has no id yet, so one is computed before any statement that needs
                ' emp as its key.
                If isnew Then
                    'GET THE NEXT VALUE FOR EID
                    command = New MySqlCommand
                    command.Connection = c
                    ' Ids of 999999 and above are excluded, so they never push the next id; with
                    ' existing ids 10, 11 and 1000000 the result is 12. With no qualifying rows
                    ' MAX yields NULL, and so does NULL + 1.
                    command.CommandText = "select max(em_eid) +1 from employee_master where em_eid < 999999"
                    ' emp is the form-level id used as the key in every later statement and as the
                    ' selection after the reload.
                    emp = command.ExecuteScalar()
                End If

                ' Encoding happens only on the MySQL path and before any write, so the stored
                ' email and password are the Base64 outputs of Encryption.RijSimple; the IBM i
                ' path stores them as given.
                If SharedParms._encryptionEnabled Then
                    password = Encryption.RijSimple.EncodeToBase64(password)
                    email = Encryption.RijSimple.EncodeToBase64(email)
                End If

                ' When the card is flagged as changed, a duplicate check may run before the write;
                ' the Else branch below performs the same writes with no check.
                If cardchanged Then
                    'Make sure this kiosk Id hasn't already been taken
                    If TextCardNumber.Text <> kioskid Then
                        command = New MySqlCommand
                        command.Connection = c
                        ' Returns every employee holding the requested card; for a new employee
                        ' emp is already the fresh id, so any existing holder counts as another
                        ' employee.
                        command.CommandText = "SELECT em_card, em_eid from employee_master where em_card = ?em_card"
                        command.Parameters.AddWithValue("?em_card", newKioskId)
                        reader = command.ExecuteReader()

                        ' A row belonging to emp itself closes the reader; a row for anyone else
                        ' shows the message and leaves before anything is written.
                        While reader.Read()
                            If reader.HasRows = True Then

                                ' A row of this employee's own (em_eid = emp) does not block the save.
                                If reader("em_eid") = emp Then
                                    'This is the same employee
                                    reader.Close()
                                Else
                                    ' Exit Sub ends the save with nothing written, the flags still
                                    ' set and the list not reloaded; the Finally block still
                                    ' re-enables ButtonAdd.
                                    MessageBox.Show("Kiosk ID " & newKioskId & " already in use, please use new ID", "Kiosk ID Already In Use")
                                    reader.Close()
                                    Exit Sub
                                End If

                            End If
                        End While
                        ' When the query found no rows the loop never closed the reader, and c
                        ' needs it closed before the next command runs on it.
                        If reader.IsClosed = False Then reader.Close()
                    End If

                    command = New MySqlCommand
                    command.Connection = c
                    ' MySQL's REPLACE INTO deletes any row with the same key and inserts this one,
                    ' so one statement serves both new and existing employees; columns of
                    ' employee_master missing from this list go back to their defaults on each
                    ' save.
                    command.CommandText =
                        "REPLACE INTO employee_master (em_eid, em_active, em_email, em_password, em_firstname, " &
                        "em_lastname, em_export, em_admin, em_superuser, em_doh, em_wcid, em_card, em_allowedit, " &
                        "em_hrmgr, em_remoteaccess, em_wcadp, em_empp, em_autotimeoff, em_autohours, em_omit, " &
                        "em_payType, em_hourType, em_preventActivation) VALUES (?em_eid, ?em_active, ?em_email, " &
                        "?em_password, ?em_firstname, ?em_lastname, ?em_export, ?em_admin, ?em_superuser, ?em_doh, " &
                        "?em_wcid, ?em_card, ?em_allowedit, ?em_hrmgr, ?em_remoteaccess, ?em_wcadp, ?em_empp, " &
                        "?em_autotimeoff, ?em_autohours, ?em_omit, ?em_payType, ?em_hourType, ?em_preventActivation)"

                    ' Parameter names match the ?name markers in the text, so for MySQL the order
                    ' of these calls does not matter.
                    command.Parameters.AddWithValue("?em_eid", emp)
                    command.Parameters.AddWithValue("?em_active", active)
                    command.Parameters.AddWithValue("?em_email", email)
                    command.Parameters.AddWithValue("?em_password", password)
                    command.Parameters.AddWithValue("?em_firstname", firstname)
                    command.Parameters.AddWithValue("?em_lastname", lastname)
                    ' The empid argument is stored in the em_export column.
                    command.Parameters.AddWithValue("?em_export", empid)
                    command.Parameters.AddWithValue("?em_admin", admin)
                    command.Parameters.AddWithValue("?em_superuser", superuser)
                    ' The hire date is sent as text in a fixed year-month-day layout, so the
                    ' database receives the same form whatever the machine's display settings.
                    command.Parameters.AddWithValue("?em_doh", doh.ToString("yyyy-MM-dd"))
                    command.Parameters.AddWithValue("?em_wcid", wcid)
                    command.Parameters.AddWithValue("?em_card", card)
                    command.Parameters.AddWithValue("?em_allowedit", edit)
                    command.Parameters.AddWithValue("?em_hrmgr", hrmgr)
                    command.Parameters.AddWithValue("?em_remoteaccess", remote)
                    command.Parameters.AddWithValue("?em_wcadp", adp)
                    ' pt is stored as passed on this path; the IBM i branches recompute it from
                    ' ComboEmployeePR.
                    command.Parameters.AddWithValue("?em_empp", pt)
                    command.Parameters.AddWithValue("?em_autotimeoff", autotimeoff)
                    command.Parameters.AddWithValue("?em_autohours", autohours)
                    ' The checkbox is turned into 1 or 0 for the em_omit column; the same mapping
                    ' is used for em_preventActivation below.
                    If CheckNoPunchIO.Checked Then
                        command.Parameters.AddWithValue("?em_omit", 1)
                    Else
                        command.Parameters.AddWithValue("?em_omit", 0)
                    End If
                    ' Pay type and hour type are upper-cased so the same letters are stored
                    ' whichever case was typed.
                    command.Parameters.AddWithValue("?em_payType", TextEmpPayType.Text.ToUpper)
                    command.Parameters.AddWithValue("?em_hourType", TextFullTime.Text.ToUpper)
                    If CheckPreventActivation.Checked Then
                        command.Parameters.AddWithValue("?em_preventActivation", 1)
                    Else
                        command.Parameters.AddWithValue("?em_preventActivation", 0)
                    End If
                    ' Prepare is called before every execution in this method; each command runs
                    ' once, so it only affects how the statement is sent.
                    command.Prepare()
                    command.ExecuteNonQuery()

                    'DEFAULT TIME
                    command = New MySqlCommand
                    command.Connection = c
                    ' Default times are rebuilt rather than edited: all of the employee's rows are
                    ' deleted first, so a workcode removed in the cache also disappears from the
                    ' table.
                    command.CommandText = "DELETE FROM time_default WHERE td_eid = ?td_eid"
                    command.Parameters.AddWithValue("?td_eid", emp)
                    command.Prepare()
                    command.ExecuteNonQuery()

                    ' Data.time_default is the in-memory table the form edited; each nonzero row
                    ' becomes one inserted row for emp.
                    For Each dr As Data.time_defaultRow In Data.time_default
                        ' A zero-hour row is not stored, so a value of 0 in the cache has the same
                        ' effect as no row for that workcode.
                        If dr.td_hours = 0 Then Continue For
                        command = New MySqlCommand
                        command.Connection = c
                        command.CommandText =
                            "INSERT INTO time_default (td_eid, td_wcid, td_hours) VALUES(?td_eid, ?td_wcid, ?td_hours)"
                        command.Parameters.AddWithValue("?td_eid", emp)
                        command.Parameters.AddWithValue("?td_wcid", dr.td_wcid)
                        command.Parameters.AddWithValue("?td_hours", dr.td_hours)
                        command.Prepare()
                        command.ExecuteNonQuery()
                    Next

                    ' Only a brand-new employee gets a status row; existing employees keep
                    ' whatever status they have.
                    If isnew Then
                        command = New MySqlCommand
                        command.Connection = c
                        command.CommandText =
                            "REPLACE INTO employee_status (es_eid, es_online, es_status, es_desc, es_date, es_ipaddress) " &
                            "VALUES(?es_eid, ?es_online, ?es_status, ?es_desc, ?es_date, ?es_ipaddress)"
                        command.Parameters.AddWithValue("?es_eid", emp)
                        command.Parameters.AddWithValue("?es_online", 0)
                        command.Parameters.AddWithValue("?es_status", 0)
                        command.Parameters.AddWithValue("?es_desc", "Offline")
                        ' The timestamp comes from Time.CurrentTime with the form's offset field,
                        ' not from the local clock directly.
                        command.Parameters.AddWithValue("?es_date", Time.CurrentTime(offset))
                        command.Parameters.AddWithValue("?es_ipaddress", "127.0.0.1")
                        command.Prepare()
                        command.ExecuteNonQuery()
                    End If

                    'ONLY ADMIN HAS SUBORDINATES
                    If admin = 1 Then
                        'EMPLOYEE SUBORDINATES
                        For Each dr As Data.subordinatesRow In Data.subordinates
                            ' Every row of the cached subordinates table is reconciled: checked
                            ' rows make sure the pair exists, unchecked rows delete it, so the
                            ' table ends up matching the checkboxes for every listed employee.
                            ' Non-admins skip this block and their existing pairs are left alone.
                            If dr.es_subordinate = True Then
                                command = New MySqlCommand
                                command.Connection = c
                                command.CommandText = "REPLACE INTO employee_subordinates (es_eid, es_seid) " &
                                                      "VALUES(?es_eid, ?es_seid)"
                                command.Parameters.AddWithValue("?es_eid", emp)
                                ' In the cached row es_eid is the other employee's id; it is
                                ' stored as es_seid, with the manager emp in es_eid.
                                command.Parameters.AddWithValue("?es_seid", dr("es_eid"))
                                command.Prepare()
                                command.ExecuteNonQuery()
                            Else
                                command = New MySqlCommand
                                command.Connection = c
                                command.CommandText =
                                    "DELETE FROM employee_subordinates WHERE es_eid = ?es_eid AND es_seid = ?es_seid"
                                command.Parameters.AddWithValue("?es_eid", emp)
                                command.Parameters.AddWithValue("?es_seid", dr("es_eid"))
                                command.Prepare()
                                command.ExecuteNonQuery()
                            End If
                        Next
                    End If

                Else
                    ' Same statements as the card-changed branch above, minus the duplicate-card
                    ' check; a change to one of these writes normally needs the same change in the
                    ' other.
                    command = New MySqlCommand
                    command.Connection = c
                    command.CommandText =
                        "REPLACE INTO employee_master (em_eid, em_active, em_email, em_password, em_firstname, " &
                        "em_lastname, em_export, em_admin, em_superuser, em_doh, em_wcid, em_card, em_allowedit, " &
                        "em_hrmgr, em_remoteaccess, em_wcadp, em_empp, em_autotimeoff, em_autohours, em_omit, " &
                        "em_payType, em_hourType, em_preventActivation) " &
                        "VALUES (?em_eid, ?em_active, ?em_email, " &
                        "?em_password, ?em_firstname, ?em_lastname, ?em_export, ?em_admin, ?em_superuser, ?em_doh, " &
                        "?em_wcid, ?em_card, ?em_allowedit, ?em_hrmgr, ?em_remoteaccess, ?em_wcadp, ?em_empp, " &
                        "?em_autotimeoff, ?em_autohours, ?em_omit, ?em_payType, ?em_hourType, ?em_preventActivation)"

                    ' Bound by name like the statement above, with the same values and checkbox
                    ' mappings.
                    command.Parameters.AddWithValue("?em_eid", emp)
                    command.Parameters.AddWithValue("?em_active", active)
                    command.Parameters.AddWithValue("?em_email", email)
                    command.Parameters.AddWithValue("?em_password", password)
                    command.Parameters.AddWithValue("?em_firstname", firstname)
                    command.Parameters.AddWithValue("?em_lastname", lastname)
                    command.Parameters.AddWithValue("?em_export", empid)
                    command.Parameters.AddWithValue("?em_admin", admin)
                    command.Parameters.AddWithValue("?em_superuser", superuser)
                    command.Parameters.AddWithValue("?em_doh", doh.ToString("yyyy-MM-dd"))
                    command.Parameters.AddWithValue("?em_wcid", wcid)
                    command.Parameters.AddWithValue("?em_card", card)
                    command.Parameters.AddWithValue("?em_allowedit", edit)
                    command.Parameters.AddWithValue("?em_hrmgr", hrmgr)
                    command.Parameters.AddWithValue("?em_remoteaccess", remote)
                    command.Parameters.AddWithValue("?em_wcadp", adp)
                    command.Parameters.AddWithValue("?em_empp", pt)
                    command.Parameters.AddWithValue("?em_autotimeoff", autotimeoff)
                    command.Parameters.AddWithValue("?em_autohours", autohours)
                    If CheckNoPunchIO.Checked Then
                        command.Parameters.AddWithValue("?em_omit", 1)
                    Else
                        command.Parameters.AddWithValue("?em_omit", 0)
                    End If
                    command.Parameters.AddWithValue("?em_payType", TextEmpPayType.Text.ToUpper)
                    command.Parameters.AddWithValue("?em_hourType", TextFullTime.Text.ToUpper)
                    If CheckPreventActivation.Checked Then
                        command.Parameters.AddWithValue("?em_preventActivation", 1)
                    Else
                        command.Parameters.AddWithValue("?em_preventActivation", 0)
                    End If
                    command.Prepare()
                    command.ExecuteNonQuery()

                    ' default times

                    command = New MySqlCommand
                    command.Connection = c
                    ' The delete-then-insert rebuild of default times is the same here, including
                    ' the skip of zero-hour rows.
                    command.CommandText = "DELETE FROM time_default WHERE td_eid = ?td_eid"
                    command.Parameters.AddWithValue("?td_eid", emp)
                    command.Prepare()
                    command.ExecuteNonQuery()

                    For Each dr As Data.time_defaultRow In Data.time_default
                        If dr.td_hours = 0 Then Continue For
                        command = New MySqlCommand
                        command.Connection = c
                        command.CommandText =
                            "INSERT INTO time_default (td_eid, td_wcid, td_hours) VALUES(?td_eid, ?td_wcid, ?td_hours)"
                        command.Parameters.AddWithValue("?td_eid", emp)
                        command.Parameters.AddWithValue("?td_wcid", dr.td_wcid)
                        command.Parameters.AddWithValue("?td_hours", dr.td_hours)
                        command.Prepare()
                        command.ExecuteNonQuery()
                    Next

                    ' New employees get the same offline status row as in the branch above.
                    If isnew Then
                        command = New MySqlCommand
                        command.Connection = c
                        command.CommandText =
                            "REPLACE INTO employee_status (es_eid, es_online, es_status, es_desc, es_date, es_ipaddress) " &
                            "VALUES(?es_eid, ?es_online, ?es_status, ?es_desc, ?es_date, ?es_ipaddress)"
                        command.Parameters.AddWithValue("?es_eid", emp)
                        command.Parameters.AddWithValue("?es_online", 0)
                        command.Parameters.AddWithValue("?es_status", 0)
                        command.Parameters.AddWithValue("?es_desc", "Offline")
                        command.Parameters.AddWithValue("?es_date", Time.CurrentTime(offset))
                        command.Parameters.AddWithValue("?es_ipaddress", "127.0.0.1")
                        command.Prepare()
                        command.ExecuteNonQuery()
                    End If

                    'ONLY ADMIN HAS SUBORDINATES
                    If admin = 1 Then
                        'EMPLOYEE SUBORDINATES
                        For Each dr As Data.subordinatesRow In Data.subordinates
                            ' Same reconciliation of subordinate pairs as above, again only for
                            ' admins.
                            If dr.es_subordinate = True Then
                                command = New MySqlCommand
                                command.Connection = c
                                command.CommandText = "REPLACE INTO employee_subordinates (es_eid, es_seid) " &
                                                      "VALUES(?es_eid, ?es_seid)"
                                command.Parameters.AddWithValue("?es_eid", emp)
                                command.Parameters.AddWithValue("?es_seid", dr("es_eid"))
                                command.Prepare()
                                command.ExecuteNonQuery()
                            Else
                                command = New MySqlCommand
                                command.Connection = c
                                command.CommandText =
                                    "DELETE FROM employee_subordinates WHERE es_eid = ?es_eid AND es_seid = ?es_seid"
                                command.Parameters.AddWithValue("?es_eid", emp)
                                command.Parameters.AddWithValue("?es_seid", dr("es_eid"))
                                command.Prepare()
                                command.ExecuteNonQuery()
                            End If
                        Next
                    End If
                End If
            Else
                ' AS400
                connI5 = New OleDbConnection(SharedParms.iSeriesConnSetup)
                ' The IBM i path computes the new id with the same query and the same 999999 limit
                ' as MySQL.
                If isnew Then

                    'GET THE NEXT VALUE FOR EID
                    accessCmd = New OleDbCommand
                    accessCmd.Connection = connI5
                    ' connI5 was created just above and is opened lazily; the same open-if-closed
                    ' check is repeated before most commands on this path.
                    If connI5.State <> ConnectionState.Open Then
                        connI5.Open()
                    End If
                    accessCmd.CommandText = "select max(em_eid) +1 from employee_master where em_eid < 999999"
                    ' As on MySQL, emp now holds the new id used by every later statement.
                    emp = accessCmd.ExecuteScalar()
                End If

                ' The IBM i path has three branches: card changed and different from kioskid, card
                ' flagged but equal to kioskid, and card not flagged.
                If cardchanged Then
                    'Make sure this kiosk Id hasn't already been taken
                    If TextCardNumber.Text <> kioskid Then
                        accessCmd = New OleDbCommand
                        If connI5.State <> ConnectionState.Open Then
                            connI5.Open()
                        End If
                        accessCmd.Connection = connI5
                        ' Besides the id, the query joins first and last name with a space, so
                        ' first name A and last name B give "A B" for the message.
                        accessCmd.CommandText =
                            "SELECT em_card, em_eid, concat(concat(em_firstname,' ' ), " &
                            "em_lastname) as empName from employee_master where em_card = ?"
                        ' OLE DB binds ? markers by position and ignores the parameter names, so
                        ' in every IBM i statement the order of Add calls must match the order of
                        ' the markers in the text.
                        accessCmd.Parameters.Add("?em_card", OleDbType.Char, 45).Value = newKioskId
                        reader2 = accessCmd.ExecuteReader()

                        While reader2.Read()
                            If reader2.HasRows = True Then
                                ' The name is read before the id comparison so it is available for
                                ' the message when the card belongs to someone else.
                                empName = reader2("empName")
                                If reader2("em_eid") = emp Then
                                    'This is the same employee
                                    reader2.Close()
                                Else
                                    ' Unlike the MySQL message, this one names the employee who
                                    ' already holds the card.
                                    MessageBox.Show(
                                        "Kiosk ID " & newKioskId & " already in use by " & empName &
                                        " , please use new ID",
                                        "Kiosk ID Already In Use")
                                    reader2.Close()
                                    Exit Sub
                                End If

                            End If
                        End While
                        ' Closes the reader when no rows were found, before the connection runs
                        ' the next statement.
                        If reader2.IsClosed = False Then reader2.Close()

                        ' An insert is tried first; any exception raised by it, whatever its
                        ' cause, makes the Catch run an update of the same employee instead, and
                        ' exceptions from that update reach the outer Catch.
                        Try
                            If connI5.State <> ConnectionState.Open Then
                                connI5.Open()
                            End If
                            accessCmd = New OleDbCommand
                            accessCmd.Connection = connI5

                            ' Nineteen columns and nineteen markers; the Add calls below follow
                            ' the column order exactly.
                            accessCmd.CommandText =
                            "INSERT INTO employee_master (em_eid, em_active, em_email, em_password, em_firstname, " &
                            "em_lastname, em_export, em_admin, em_superuser, em_doh, em_allowedit, em_wcid, em_empp, " &
                            "em_autotimeoff, em_autohours, em_omit, em_preventActivation, em_card, em_username) " &
                            "VALUES (?, ?," &
                            "?, ?, ?, ?," &
                            "?, ?, ?, ?," &
                            "?, ?, ?, ?," &
                            "?, ?, ?, ?, ?)"

                            ' The id comes first here because em_eid is the first column of the
                            ' insert.
                            accessCmd.Parameters.Add("?em_eid", OleDbType.Integer).Value = emp
                            accessCmd.Parameters.Add("?em_active", OleDbType.Integer).Value = active
                            accessCmd.Parameters.Add("?em_email", OleDbType.Char, 47).Value = email
                            accessCmd.Parameters.Add("?em_password", OleDbType.Char, 22).Value = password
                            accessCmd.Parameters.Add("?em_firstname", OleDbType.Char, 17).Value = firstname
                            accessCmd.Parameters.Add("?em_lastname", OleDbType.Char, 27).Value = lastname
                            accessCmd.Parameters.Add("?em_export", OleDbType.Integer).Value = empid
                            accessCmd.Parameters.Add("?em_admin", OleDbType.Integer).Value = admin
                            accessCmd.Parameters.Add("?em_superuser", OleDbType.Integer).Value = superuser
                            ' The date travels as a year-month-day string inside a DBTimeStamp
                            ' parameter, leaving the provider to convert it.
                            accessCmd.Parameters.Add("?em_doh", OleDbType.DBTimeStamp).Value = doh.ToString("yyyy-MM-dd")
                            accessCmd.Parameters.Add("?EM_ALLOWEDIT", OleDbType.Integer).Value = edit
                            accessCmd.Parameters.Add("?em_wcid", OleDbType.Char, 10).Value = wcid
                            ' pt is recomputed from the combo's index whatever the caller passed:
                            ' 0 gives "B", 1 gives "S", 2 gives "W", and anything else, including
                            ' -1 when nothing is selected, gives "B".
                            Select Case ComboEmployeePR.SelectedIndex
                                Case 0
                                    pt = "B"
                                Case 1
                                    pt = "S"
                                Case 2
                                    pt = "W"
                                Case Else
                                    pt = "B"
                            End Select
                            accessCmd.Parameters.Add("?em_empp", OleDbType.Char, 1).Value = pt
                            accessCmd.Parameters.Add("?em_autotimeoff", OleDbType.Integer).Value = autotimeoff
                            accessCmd.Parameters.Add("?em_autohours", OleDbType.Integer).Value = autohours
                            If CheckNoPunchIO.Checked Then
                                accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 1
                            Else
                                accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 0
                            End If
                            If CheckPreventActivation.Checked Then
                                accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 1
                            Else
                                accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 0
                            End If
                            ' Card and user name are the last two markers, in that order.
                            accessCmd.Parameters.Add("?em_card", OleDbType.Char, 45).Value = card
                            ' userID is Nothing when the caller did not pass one; em_username is
                            ' overwritten after these branches anyway.
                            accessCmd.Parameters.Add("?em_username", OleDbType.Char, 10).Value = userID

                            accessCmd.Prepare()
                            accessCmd.ExecuteNonQuery()
                        Catch ex As Exception
                            ' The update has em_eid in its WHERE clause, so emp is bound last,
                            ' after the nineteen SET values.
                            accessCmd = New OleDbCommand
                            accessCmd.Connection = connI5
                            If connI5.State <> ConnectionState.Open Then
                                connI5.Open()
                            End If
                            accessCmd.CommandText =
                            "update employee_master set em_active=?, em_email=?, " &
                            "em_password=?, em_firstname=?, em_lastname=?, em_export=?, em_admin=?, " &
                            "em_superuser=?, " &
                            "em_doh=?, EM_ALLOWEDIT=?, " &
                            "em_empp=? ,em_autotimeoff=?, em_autohours=?, em_omit =?, em_wcid =?, " &
                            "em_remoteaccess=?, " &
                            " em_preventActivation=?, em_card=?, em_username=? " &
                            "where em_eid =?"

                            ' The Add order below matches the SET list: active through username,
                            ' then the id.
                            accessCmd.Parameters.Add("?em_active", OleDbType.Integer).Value = active
                            accessCmd.Parameters.Add("?em_email", OleDbType.Char, 47).Value = email
                            accessCmd.Parameters.Add("?em_password", OleDbType.Char, 22).Value = password
                            accessCmd.Parameters.Add("?em_firstname", OleDbType.Char, 17).Value = firstname
                            accessCmd.Parameters.Add("?em_lastname", OleDbType.Char, 27).Value = lastname
                            accessCmd.Parameters.Add("?em_export", OleDbType.Integer).Value = empid
                            accessCmd.Parameters.Add("?em_admin", OleDbType.Integer).Value = admin
                            accessCmd.Parameters.Add("?em_superuser", OleDbType.Integer).Value = superuser
                            accessCmd.Parameters.Add("?em_doh", OleDbType.DBTimeStamp).Value = doh.ToString("yyyy-MM-dd")
                            accessCmd.Parameters.Add("?EM_ALLOWEDIT", OleDbType.Integer).Value = edit
                            accessCmd.Parameters.Add("?em_empp", OleDbType.Char, 1).Value = pt
                            ' The hour values are bound as Double in this update, while the insert
                            ' above bound them as Integer.
                            accessCmd.Parameters.Add("?em_autotimeoff", OleDbType.Double).Value = autotimeoff
                            accessCmd.Parameters.Add("?em_autohours", OleDbType.Double).Value = autohours
                            If CheckNoPunchIO.Checked Then
                                accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 1
                            Else
                                accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 0
                            End If
                            ' The update takes em_wcid from the default-workcode combo's selected
                            ' value, while the insert above used the wcid argument.
                            accessCmd.Parameters.Add("?em_wcid", OleDbType.Char, 10).Value = ComboDefaultWorkcode.SelectedValue
                            accessCmd.Parameters.Add("?em_remoteaccess", OleDbType.Integer).Value = remote

                            If CheckPreventActivation.Checked Then
                                accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 1
                            Else
                                accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 0
                            End If
                            accessCmd.Parameters.Add("?em_card", OleDbType.Char, 45).Value = card
                            accessCmd.Parameters.Add("?em_username", OleDbType.Char, 10).Value = userID
                            accessCmd.Parameters.Add("?em_eid", OleDbType.Integer).Value = emp
                            accessCmd.Prepare()
                            accessCmd.ExecuteNonQuery()
                        End Try

                        ' Default times on IBM i are rebuilt the same way as on MySQL: delete all
                        ' of emp's rows, then insert the cached ones.
                        accessCmd = New OleDbCommand
                        If connI5.State <> ConnectionState.Open Then
                            connI5.Open()
                        End If
                        accessCmd.Connection = connI5
                        accessCmd.CommandText = "DELETE FROM time_default WHERE td_eid = ?"
                        accessCmd.Parameters.Add("?td_eid", OleDbType.Integer).Value = emp
                        accessCmd.Prepare()
                        accessCmd.ExecuteNonQuery()

                        For Each dr As Data.time_defaultRow In Data.time_default
                            ' Zero-hour rows are skipped in this branch, as on MySQL.
                            If dr.td_hours = 0 Then Continue For
                            accessCmd = New OleDbCommand
                            If connI5.State <> ConnectionState.Open Then
                                connI5.Open()
                            End If
                            accessCmd.Connection = connI5
                            accessCmd.CommandText =
                            "INSERT INTO time_default (td_eid, td_wcid, td_hours) VALUES(?, ?, ?)"
                            accessCmd.Parameters.Add("?td_eid", OleDbType.Integer).Value = emp
                            accessCmd.Parameters.Add("?td_wcid", OleDbType.Char, 12).Value = dr.td_wcid
                            ' FormatNumber rounds to two decimals and returns text, for example
                            ' 7.5 becomes "7.50", which the Double parameter then converts back to
                            ' a number.
                            accessCmd.Parameters.Add("?td_hours", OleDbType.Double).Value = _
                                FormatNumber(dr.td_hours, 2)
                            accessCmd.Prepare()
                            accessCmd.ExecuteNonQuery()

                        Next

                    Else
                        ' Reached when the card was flagged as changed but the text box still
                        ' equals kioskid; no duplicate check runs before the write.
                        accessCmd = New OleDbCommand
                        accessCmd.Connection = connI5
                        If connI5.State <> ConnectionState.Open Then
                            connI5.Open()
                        End If
                        ' Same insert-first pattern: any exception from the insert sends control
                        ' to the update in the Catch.
                        Try
                            accessCmd.CommandText =
                            "INSERT INTO employee_master (em_eid, em_active, em_email, em_password, em_firstname, " &
                            "em_lastname, em_export, em_admin, em_superuser, " &
                            " em_doh, em_allowedit, em_wcid, em_empp, em_autotimeoff, " &
                            "em_autohours, em_omit, em_preventActivation, em_card, em_username) " &
                            "VALUES (?, ?," &
                            "?, ?, ?, ?," &
                            "?, ?, ?, ?," &
                            "?, ?, ?, ?," &
                            "?, ?, ?, ?, ?)"

                            accessCmd.Parameters.Add("?em_active", OleDbType.Integer).Value = active
                            accessCmd.Parameters.Add("?em_email", OleDbType.Char, 47).Value = email
                            accessCmd.Parameters.Add("?em_password", OleDbType.Char, 22).Value = password
                            accessCmd.Parameters.Add("?em_firstname", OleDbType.Char, 17).Value = firstname
                            accessCmd.Parameters.Add("?em_lastname", OleDbType.Char, 27).Value = lastname
                            accessCmd.Parameters.Add("?em_export", OleDbType.Integer).Value = empid
                            accessCmd.Parameters.Add("?em_admin", OleDbType.Integer).Value = admin
                            accessCmd.Parameters.Add("?em_superuser", OleDbType.Integer).Value = superuser
                            accessCmd.Parameters.Add("?em_doh", OleDbType.DBTimeStamp).Value = doh.ToString("yyyy-MM-dd")
                            accessCmd.Parameters.Add("?EM_ALLOWEDIT", OleDbType.Integer).Value = edit
                            ' Same index-to-letter mapping for pt as above, with "B" as the
                            ' fallback.
                            Select Case ComboEmployeePR.SelectedIndex
                                Case 0
                                    pt = "B"
                                Case 1
                                    pt = "S"
                                Case 2
                                    pt = "W"
                                Case Else
                                    pt = "B"
                            End Select
                            accessCmd.Parameters.Add("?em_empp", OleDbType.Char, 1).Value = pt
                            accessCmd.Parameters.Add("?em_autotimeoff", OleDbType.Integer).Value = autotimeoff
                            accessCmd.Parameters.Add("?em_autohours", OleDbType.Integer).Value = autohours
                            If CheckNoPunchIO.Checked Then
                                accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 1
                            Else
                                accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 0
                            End If
                            accessCmd.Parameters.Add("?em_wcid", OleDbType.Char, 10).Value = ComboDefaultWorkcode.SelectedValue
                            accessCmd.Parameters.Add("?em_remoteaccess", OleDbType.Integer).Value = remote
                            If CheckPreventActivation.Checked Then
                                accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 1
                            Else
                                accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 0
                            End If
                            accessCmd.Parameters.Add("?em_card", OleDbType.Char, 45).Value = card
                            accessCmd.Parameters.Add("?em_username", OleDbType.Char, 10).Value = userID

                            accessCmd.Prepare()
                            accessCmd.ExecuteNonQuery()
                        Catch ex As Exception
                            ' The update binds active through username in the SET order, then emp
                            ' for the WHERE clause.
                            accessCmd = New OleDbCommand
                            accessCmd.Connection = connI5
                            If connI5.State <> ConnectionState.Open Then
                                connI5.Open()
                            End If
                            accessCmd.CommandText =
                            "update employee_master set " &
                            "em_active=?, em_email=?, em_password=?, em_firstname=?, " &
                            "em_lastname=?, em_export=?, " &
                            "em_admin=?, em_superuser=?, " &
                            "em_doh=?, em_allowedit=?, " &
                            " em_empp=? ,em_autotimeoff=?, " &
                            "em_autohours=?, em_omit =?, em_wcid =?, em_remoteaccess=?, " &
                            " em_preventActivation=?, em_card=?, em_username=? where em_eid =?"

                            accessCmd.Parameters.Add("?em_active", OleDbType.Integer).Value = active
                            accessCmd.Parameters.Add("?em_email", OleDbType.Char, 47).Value = email
                            accessCmd.Parameters.Add("?em_password", OleDbType.Char, 22).Value = password
                            accessCmd.Parameters.Add("?em_firstname", OleDbType.Char, 17).Value = firstname
                            accessCmd.Parameters.Add("?em_lastname", OleDbType.Char, 27).Value = lastname
                            accessCmd.Parameters.Add("?em_export", OleDbType.Integer).Value = empid
                            accessCmd.Parameters.Add("?em_admin", OleDbType.Integer).Value = admin
                            accessCmd.Parameters.Add("?em_superuser", OleDbType.Integer).Value = superuser
                            accessCmd.Parameters.Add("?em_doh", OleDbType.DBTimeStamp).Value = doh.ToString("yyyy-MM-dd")
                            accessCmd.Parameters.Add("?EM_ALLOWEDIT", OleDbType.Integer).Value = edit
                            accessCmd.Parameters.Add("?em_empp", OleDbType.Char, 1).Value = pt
                            accessCmd.Parameters.Add("?em_autotimeoff", OleDbType.Double).Value = autotimeoff
                            accessCmd.Parameters.Add("?em_autohours", OleDbType.Double).Value = autohours
                            If CheckNoPunchIO.Checked Then
                                accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 1
                            Else
                                accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 0
                            End If
                            accessCmd.Parameters.Add("?em_wcid", OleDbType.Char, 10).Value = ComboDefaultWorkcode.SelectedValue
                            accessCmd.Parameters.Add("?em_remoteaccess", OleDbType.Integer).Value = remote
                            If CheckPreventActivation.Checked Then
                                accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 1
                            Else
                                accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 0
                            End If
                            accessCmd.Parameters.Add("?em_card", OleDbType.Char, 45).Value = card
                            accessCmd.Parameters.Add("?em_username", OleDbType.Char, 10).Value = userID

                            accessCmd.Parameters.Add("?em_eid", OleDbType.Integer).Value = emp
                            accessCmd.Prepare()
                            accessCmd.ExecuteNonQuery()

                        End Try

                        ' The connection is opened here if needed, and the insert loop below
                        ' relies on it staying open.
                        accessCmd = New OleDbCommand
                        accessCmd.Connection = connI5
                        If connI5.State <> ConnectionState.Open Then
                            connI5.Open()
                        End If
                        accessCmd.CommandText = "DELETE FROM time_default WHERE td_eid = ?"
                        accessCmd.Parameters.Add("?td_eid", OleDbType.Integer).Value = emp
                        accessCmd.Prepare()
                        accessCmd.ExecuteNonQuery()

                        ' Unlike the branches above, zero-hour rows are not skipped here, so every
                        ' cached row is inserted.
                        For Each dr As Data.time_defaultRow In Data.time_default
                            accessCmd = New OleDbCommand
                            accessCmd.Connection = connI5
                            accessCmd.CommandText =
                            "INSERT INTO time_default (td_eid, td_wcid, td_hours) VALUES(?, ?, ?)"
                            accessCmd.Parameters.Add("?td_eid", OleDbType.Integer).Value = emp
                            accessCmd.Parameters.Add("?td_wcid", OleDbType.Char, 12).Value = dr.td_wcid
                            accessCmd.Parameters.Add("?td_hours", OleDbType.Double).Value = _
                                FormatNumber(dr.td_hours, 2)
                            accessCmd.Prepare()
                            accessCmd.ExecuteNonQuery()
                        Next
                    End If

                Else    'not changing card number
                    ' Card not flagged as changed: the same insert-then-update fallback runs with
                    ' no card check at all.
                    Try
                        accessCmd = New OleDbCommand
                        accessCmd.Connection = connI5
                        If connI5.State <> ConnectionState.Open Then
                            connI5.Open()
                        End If
                        accessCmd.CommandText =
                        "INSERT INTO employee_master (em_eid, em_active, em_email, em_password, em_firstname, " &
                        "em_lastname, em_export, em_admin, em_superuser, " &
                        " em_doh, em_allowedit, em_empp, em_autotimeoff, " &
                        "em_autohours, em_omit, em_preventActivation, em_card, em_username) " &
                        "VALUES (?, ?," &
                        "?, ?, ?, ?," &
                        "?, ?, ?, ?," &
                        "?, ?, ?, ?," &
                        "?, ?, ?, ?, ?, ?)"

                        accessCmd.Parameters.Add("?em_active", OleDbType.Integer).Value = active
                        accessCmd.Parameters.Add("?em_email", OleDbType.Char, 47).Value = email
                        accessCmd.Parameters.Add("?em_password", OleDbType.Char, 22).Value = password
                        accessCmd.Parameters.Add("?em_firstname", OleDbType.Char, 17).Value = firstname
                        accessCmd.Parameters.Add("?em_lastname", OleDbType.Char, 27).Value = lastname
                        accessCmd.Parameters.Add("?em_export", OleDbType.Integer).Value = empid
                        accessCmd.Parameters.Add("?em_admin", OleDbType.Integer).Value = admin
                        accessCmd.Parameters.Add("?em_superuser", OleDbType.Integer).Value = superuser
                        accessCmd.Parameters.Add("?em_doh", OleDbType.DBTimeStamp).Value = doh.ToString("yyyy-MM-dd")
                        accessCmd.Parameters.Add("?EM_ALLOWEDIT", OleDbType.Integer).Value = edit
                        ' Same index-to-letter mapping for pt, so the value passed in never
                        ' reaches the database on this path.
                        Select Case ComboEmployeePR.SelectedIndex
                            Case 0
                                pt = "B"
                            Case 1
                                pt = "S"
                            Case 2
                                pt = "W"
                            Case Else
                                pt = "B"
                        End Select
                        accessCmd.Parameters.Add("?em_empp", OleDbType.Char, 1).Value = pt
                        accessCmd.Parameters.Add("?em_autotimeoff", OleDbType.Integer).Value = autotimeoff
                        accessCmd.Parameters.Add("?em_autohours", OleDbType.Integer).Value = autohours
                        If CheckNoPunchIO.Checked Then
                            accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 1
                        Else
                            accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 0
                        End If
                        accessCmd.Parameters.Add("?em_wcid", OleDbType.Char, 10).Value = ComboDefaultWorkcode.SelectedValue
                        accessCmd.Parameters.Add("?em_remoteaccess", OleDbType.Integer).Value = remote
                        If CheckPreventActivation.Checked Then
                            accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 1
                        Else
                            accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 0
                        End If
                        accessCmd.Parameters.Add("?em_card", OleDbType.Char, 25).Value = card
                        accessCmd.Parameters.Add("?em_username", OleDbType.Char, 10).Value = userID

                        accessCmd.Prepare()
                        accessCmd.ExecuteNonQuery()
                    Catch ex As Exception
                        ' Any failure of the insert leads here; exceptions from this update reach
                        ' the outer Catch.
                        accessCmd = New OleDbCommand
                        accessCmd.Connection = connI5
                        If connI5.State <> ConnectionState.Open Then
                            connI5.Open()
                        End If
                        ' In this update em_card sits right after EM_ALLOWEDIT, and the Add calls
                        ' below follow that position.
                        accessCmd.CommandText =
                        "update employee_master set " &
                        "em_active=?, em_email=?, em_password=?, em_firstname=?, " &
                        "em_lastname=?, em_export=?, " &
                        "em_admin=?, em_superuser=?, " &
                        "em_doh=?, EM_ALLOWEDIT=?, em_card=?, " &
                        " em_empp=? ,em_autotimeoff=?, " &
                        "em_autohours=?, em_omit =?, em_wcid =?, em_remoteaccess=?, " &
                        " em_preventActivation=?, em_username=? where em_eid =?"

                        accessCmd.Parameters.Add("?em_active", OleDbType.Integer).Value = active
                        accessCmd.Parameters.Add("?em_email", OleDbType.Char, 47).Value = email
                        accessCmd.Parameters.Add("?em_password", OleDbType.Char, 22).Value = password
                        accessCmd.Parameters.Add("?em_firstname", OleDbType.Char, 17).Value = firstname
                        accessCmd.Parameters.Add("?em_lastname", OleDbType.Char, 27).Value = lastname
                        accessCmd.Parameters.Add("?em_export", OleDbType.Integer).Value = empid
                        accessCmd.Parameters.Add("?em_admin", OleDbType.Integer).Value = admin
                        accessCmd.Parameters.Add("?em_superuser", OleDbType.Integer).Value = superuser
                        accessCmd.Parameters.Add("?em_doh", OleDbType.DBTimeStamp).Value = doh.ToString("yyyy-MM-dd")
                        accessCmd.Parameters.Add("?EM_ALLOWEDIT", OleDbType.Integer).Value = edit
                        accessCmd.Parameters.Add("?em_card", OleDbType.Char, 25).Value = card
                        ' pt is recomputed again because this Catch may run with whatever value
                        ' the insert block left.
                        Select Case ComboEmployeePR.SelectedIndex
                            Case 0
                                pt = "B"
                            Case 1
                                pt = "S"
                            Case 2
                                pt = "W"
                            Case Else
                                pt = "B"
                        End Select
                        accessCmd.Parameters.Add("?em_empp", OleDbType.Char, 1).Value = pt
                        accessCmd.Parameters.Add("?em_autotimeoff", OleDbType.Double).Value = autotimeoff
                        accessCmd.Parameters.Add("?em_autohours", OleDbType.Double).Value = autohours
                        If CheckNoPunchIO.Checked Then
                            accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 1
                        Else
                            accessCmd.Parameters.Add("?em_omit", OleDbType.Integer).Value = 0
                        End If
                        accessCmd.Parameters.Add("?em_wcid", OleDbType.Char, 10).Value = ComboDefaultWorkcode.SelectedValue
                        accessCmd.Parameters.Add("?em_remoteaccess", OleDbType.Integer).Value = remote
                        If CheckPreventActivation.Checked Then
                            accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 1
                        Else
                            accessCmd.Parameters.Add("?em_preventActivation", OleDbType.Integer).Value = 0
                        End If
                        accessCmd.Parameters.Add("?em_username", OleDbType.Char, 10).Value = userID
                        ' The id is bound last to fill the WHERE marker.
                        accessCmd.Parameters.Add("?em_eid", OleDbType.Integer).Value = emp
                        accessCmd.Prepare()
                        accessCmd.ExecuteNonQuery()
                    End Try

                    ' The default-time rebuild for this branch also inserts every cached row,
                    ' zero-hour rows included.
                    accessCmd = New OleDbCommand
                    accessCmd.Connection = connI5
                    If connI5.State <> ConnectionState.Open Then
                        connI5.Open()
                    End If
                    accessCmd.CommandText = "DELETE FROM time_default WHERE td_eid = ?"
                    accessCmd.Parameters.Add("?td_eid", OleDbType.Integer).Value = emp
                    accessCmd.Prepare()
                    accessCmd.ExecuteNonQuery()

                    For Each dr As Data.time_defaultRow In Data.time_default
                        accessCmd = New OleDbCommand
                        accessCmd.Connection = connI5
                        accessCmd.CommandText =
                        "INSERT INTO time_default (td_eid, td_wcid, td_hours) VALUES(?, ?, ?)"
                        accessCmd.Parameters.Add("?td_eid", OleDbType.Integer).Value = emp
                        accessCmd.Parameters.Add("?td_wcid", OleDbType.Char, 12).Value = dr.td_wcid
                        accessCmd.Parameters.Add("?td_hours", OleDbType.Double).Value = _
                            FormatNumber(dr.td_hours, 2)
                        accessCmd.Prepare()
                        accessCmd.ExecuteNonQuery()
                    Next

                End If
                ' Runs after every IBM i branch that finishes, so the trimmed TextiSeriesUser text
                ' is always the final em_username, whatever userID was.
                accessCmd = New OleDbCommand
                accessCmd.Connection = connI5
                If connI5.State <> ConnectionState.Open Then
                    connI5.Open()
                End If

                ' Two markers: the user name first, then the id for the WHERE clause.
                accessCmd.CommandText = "update employee_master set em_username=? where em_eid =?"
                accessCmd.Parameters.Add("?em_username", OleDbType.Char, 10).Value = TextiSeriesUser.Text.Trim
                accessCmd.Parameters.Add("?em_eid", OleDbType.Integer).Value = emp
                accessCmd.Prepare()
                accessCmd.ExecuteNonQuery()

                ' When _isAgVantage is set, three more columns are written after the main row
                ' exists.
                If _isAgVantage Then
                    accessCmd = New OleDbCommand
                    accessCmd.Connection = connI5
                    If connI5.State <> ConnectionState.Open Then connI5.Open()
                    accessCmd.CommandText = "update employee_master set em_export2=?, em_vacpol=?, em_sickpol=? where em_eid =?"

                    ' Non-numeric text, including an empty box, stores 0; "  123 " is trimmed to
                    ' "123" and stored as 123.
                    If IsNumeric(TextExportID.Text.Trim) Then
                        accessCmd.Parameters.Add("?em_export2", OleDbType.Integer).Value = TextExportID.Text.Trim
                    Else
                        accessCmd.Parameters.Add("?em_export2", OleDbType.Integer).Value = 0
                    End If

                    ' Both policy fields are stored as trimmed text from their boxes.
                    accessCmd.Parameters.Add("?em_vacpol", OleDbType.Char, 256).Value = TextVacationPolicy.Text.Trim
                    accessCmd.Parameters.Add("?em_sickpol", OleDbType.Char, 256).Value = TextSickPolicy.Text.Trim

                    accessCmd.Parameters.Add("?em_eid", OleDbType.Integer).Value = emp
                    accessCmd.Prepare()
                    accessCmd.ExecuteNonQuery()
                End If

            End If

            ' Reached only when every statement above succeeded; after an early exit or an
            ' exception the flags stay set and the form still counts as unsaved.
            haschanges = False
            isnew = False
            Text = "Getting employee data..."
            ' Set before the reload so GetEmployees can select the employee just saved, including
            ' a new one whose id was computed above.
            _selectedEid = emp

            'Reload and set the selected employee index
            GetEmployees()

            ' When ManagerApproval is on, the approval list is refreshed after the employee list.
            If econst.ManagerApproval Then TimeCardsNeedingApproval()

        Catch ex As Exception
            ' Errors from either database land here; statements run without a transaction, so
            ' writes completed before the failure stay in the database.
            Err.Trap(ex, Name, "SaveEmployee", False)
        Finally
            ' Runs on every exit, including the duplicate-card Exit Sub, so the add button is
            ' never left disabled by a save.
            ButtonAdd.Enabled = True
            ' Disposes whatever MySqlCommand command last referred to; the shared connection c is
            ' left open for the rest of the form.
            command.Dispose()
        End Try
    End Sub

End Class
