' Builds and prints or previews a timecard report for a date range, either for every employee that
' passes the filters or for the one chosen in ComboEmployee. SharedServices.SharedParms._ibmI
' picks the data path. One path has a TimeLoader fill the shared Data tables for each employee and
' reads names and codes through GenericDataRequests. The other fills the data1 dataset through
' MySQL table adapters and hands it to a TimeLoader. Every path writes the same layout into one
' Document: a header, per-day punch and time-off rows, a totals block, an optional time-off
' breakdown and approval lines, then a Print call that receives the view flag.
Imports System.Windows.Forms
Imports DataCache
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient

Partial Public Class nTimecardCreate

    ''' <summary>
    ''' view is passed unchanged to every doc.Print call. The date pickers, the CheckAllEmployees,
    ''' CheckWorkCode, ComboWorkCode, ComboEmployee and ComboPRType controls, and the values pt and
    ''' pname decide what is loaded and how it is printed.
    ''' </summary>
    Private Sub ViewTimeCards(ByVal view As Boolean)
        ' full timecard
        Dim sdate As Date = Me.DateTimePicker1.Value.Date
        ' The end date is moved to the last second of the chosen day, so a picked day D becomes D
        ' 23:59:59. The day loops below run while cont_date <= edate, so D itself is the last day
        ' listed.
        Dim edate As Date = Me.DateTimePicker2.Value.Date.AddDays(1).AddSeconds(-1)
        ' data1 and the table adapters declared here are used only on the non-_ibmI path. grd
        ' serves the name, workcode, change-reason and subordinate lookups on both paths.
        Dim data1 As New DataCache.MySQL
        Dim doc As New Document
        ' tc_apr and tc_date carry the approver value and timestamp found while listing one
        ' employee's rows. They are cleared after each employee so that one employee's approval
        ' does not print under the next.
        Dim tc_apr As String = Nothing
        Dim tc_date As String = Nothing

        Dim timecard As New MySQLTableAdapters.time_cardTableAdapter
        Dim timeoff As New MySQLTableAdapters.time_offTableAdapter
        Dim overtime As New MySQLTableAdapters.overtimeTableAdapter
        Dim consts As New MySQLTableAdapters.constantsTableAdapter
        Dim workcodes As New MySQLTableAdapters.workcode_masterTableAdapter
        Dim timeoff_types As New MySQLTableAdapters.timeoff_typesTableAdapter
        Dim emp As New MySQLTableAdapters.employee_masterTableAdapter
        Dim grd As New GenericDataRequests(Parameters.ConnString)

        Try
            Dim ptname As String
            ' A true _ibmI flag selects the TimeLoader-driven path. The Else branch at the bottom
            ' works on data1, filled by table adapters.
            If SharedServices.SharedParms._ibmI Then
                ' An empty table is built with the employee columns this path reads (em_eid,
                ' em_empp, em_wcid, em_export, em_lastname) plus the rest of the employee record.
                ' em_eid is made its primary key before getEmployeeList receives it.
                Dim empList As New DataTable
                empList.Columns.Add("em_eid", GetType(Integer))
                empList.Columns.Add("em_active", GetType(Integer))
                empList.Columns.Add("em_email", GetType(String))
                empList.Columns.Add("em_password", GetType(String))
                empList.Columns.Add("em_firstname", GetType(String))
                empList.Columns.Add("em_lastname", GetType(String))
                empList.Columns.Add("em_doh", GetType(Integer))
                empList.Columns.Add("em_admin", GetType(Integer))
                empList.Columns.Add("em_superuser", GetType(Integer))
                empList.Columns.Add("em_wcid", GetType(String))
                empList.Columns.Add("em_card", GetType(Integer))
                empList.Columns.Add("em_jabber", GetType(Integer))
                empList.Columns.Add("em_allowedit", GetType(Integer))
                empList.Columns.Add("em_hrmgr", GetType(Integer))
                empList.Columns.Add("em_remoteaccess", GetType(Integer))
                empList.Columns.Add("em_wcadp", GetType(Integer))
                empList.Columns.Add("em_empp", GetType(String))
                empList.Columns.Add("em_autotimeoff", GetType(Integer))
                empList.Columns.Add("em_autohours", GetType(Integer))
                empList.Columns.Add("em_export", GetType(Integer))
                Dim keys(0) As DataColumn
                keys(0) = empList.Columns("em_eid")
                empList.PrimaryKey = keys

                ' The chosen range is stored in PayrollSDate and PayrollEDate before any loading,
                ' the same as on the other path.
                PayrollSDate = sdate
                PayrollEDate = edate

                ' This instance serves the single-employee branch. The all-employees loop replaces
                ' it with a fresh loader for each employee.
                Dim ibmLoader As New TimeLoader(Parameters.ConnString, False, False)
                ibmLoader.ibmI = SharedServices.SharedParms._ibmI

                If Me.CheckAllEmployees.Checked = True Then
                    'grab the print order
                    Dim rptOrder As New TimeCardPrintOrder
                    ' EID is the fallback order when the TimeCardPrintOrder dialog closes without
                    ' OK. Otherwise its Order value picks the filter and sort below.
                    Dim ot As String = "EID"
                    With rptOrder
                        If (.ShowDialog = Windows.Forms.DialogResult.OK) Then
                            ot = .Order
                        End If
                    End With
                    ' subs is a comma-separated list of employee IDs: it is spliced into an
                    ' in(...) filter and later split on commas. In VB a string compared with
                    ' Nothing is also equal when it is empty, so an empty list counts as no list.
                    Dim subs As String = grd.GetSubordinateList(CInt(Parameters.EmployeeID))
                    ' The table returned by getEmployeeList is the one used from here on, in place
                    ' of the empty one built above.
                    empList = grd.getEmployeeList(empList)
                    With empList.DefaultView
                        ' Only employees whose em_empp equals pt are kept. When the workcode box
                        ' is checked and a workcode is selected, the filter also requires that
                        ' em_wcid. Conditions are joined with "and", so the full filter reads like
                        ' em_empp = '...' and em_wcid = '...' and em_eid in(...).
                        .RowFilter = String.Format("em_empp = '{0}'", pt)
                        If (Me.CheckWorkCode.Checked = True And Me.ComboWorkCode.SelectedIndex <> -1) Then
                            .RowFilter += String.Format(" and em_wcid = '{0}'", Me.ComboWorkCode.SelectedValue)
                        End If
                        ' Each known order adds the same subordinate filter and sets its own sort.
                        ' An Order value other than EID, ALPHA or WCID leaves the view unsorted
                        ' and without the in(...) filter, although the membership check further
                        ' down still applies.
                        Select Case ot
                            Case "EID"
                                .Sort = "em_export"
                                If (subs <> Nothing) Then
                                    .RowFilter += String.Format(" and em_eid in({0})", subs)
                                End If
                                ' The later Sort assignment replaces the earlier one, so EID order
                                ' ends up sorted by em_export ascending.
                                .Sort = "em_export asc" 'default sort order
                            Case "ALPHA"
                                If (subs <> Nothing) Then
                                    .RowFilter += String.Format(" and em_eid in({0})", subs)
                                End If
                                ' ALPHA sorts by last name, with em_eid breaking ties. WCID groups
                                ' by workcode first, then by last name and em_eid.
                                .Sort = "em_lastname,em_eid"
                            Case "WCID"
                                .Sort = "em_wcid,em_lastname,em_eid"
                                If (subs <> Nothing) Then
                                    .RowFilter += String.Format(" and em_eid in({0})", subs)
                                End If
                        End Select

                        ' cont_date walks the days of the range for the employee being printed. It
                        ' is declared once for the whole loop and set back to sdate after each
                        ' printed employee.
                        Dim cont_date As Date = sdate
                        ' The loop reads DefaultView, so it sees only rows that pass RowFilter, in
                        ' the Sort order chosen above.
                        For Each dtRowView As DataRowView In empList.DefaultView
                            Dim dtRow As DataRow = dtRowView.Row

                            Dim ok2prt As Boolean = False
                            Dim irec As Long = dtRow.Item("em_eid")

                            ' A new loader is pointed at the shared Data tables and asked for this
                            ' employee's timecard. The checks that follow read Data.time_card and
                            ' Data.time_off right after the call, so they rely on this call
                            ' refreshing those tables for the current employee.
                            ibmLoader = New TimeLoader(Parameters.ConnString, False, False)
                            ibmLoader.prtype = pt
                            ibmLoader.TimeCard = Data.time_card
                            ibmLoader.TimeMaster = Data.time_master
                            ibmLoader.TimeOff = Data.time_off
                            ibmLoader.TotalTime = Data.total_time
                            ibmLoader.ibmI = SharedServices.SharedParms._ibmI
                            ' This first load, with its sixth argument True, only decides whether
                            ' the employee is printed. The totals come from a second load further
                            ' down with that argument False.
                            ibmLoader.GetEmployeeTimecard(CInt(dtRow.Item("em_eid")), sdate, edate, False, False, True, 0, pt)

                            ' An employee is printable when the loaded time_card or time_off table
                            ' has any row at all, whatever the hours.
                            If Data.time_card.Rows.Count <> 0 Then
                                ok2prt = True
                            End If
                            If Not ok2prt Then
                                If Data.time_off.Rows.Count <> 0 Then
                                    ok2prt = True
                                End If
                            End If

                            ' When a subordinate list exists, membership replaces the row-count
                            ' result. The loop leaves ok2prt True only if some list item equals
                            ' em_eid. A listed subordinate with no rows is therefore still
                            ' printed, and an employee outside the list is not printed even when
                            ' they have rows.
                            If subs <> Nothing Then
                                Dim inStr() As String = subs.Split(",")
                                ' inStr(0) compares equal to Nothing when subs begins with a
                                ' comma; the membership check is then skipped and the row-count
                                ' result stands.
                                If inStr(0) <> Nothing Then
                                    For Each item As String In inStr
                                        If item <> dtRow.Item("em_eid") Then
                                            ok2prt = False
                                        Else
                                            ok2prt = True
                                            Exit For
                                        End If
                                    Next
                                End If
                            End If

                            If (ok2prt = True) Then
                                Dim tot_hours As Double = 0
                                Dim tot_reghours As Double = 0
                                Dim tot_overtime As Double = 0
                                Dim tot_timeoff As Double = 0
                                Dim totline As String = Nothing

                                ' The loader is rebuilt and reloaded with the sixth argument
                                ' False. Its RegularHours and OvertimeHours feed the totals, and
                                ' the Data tables it fills are what the day loop lists.
                                ibmLoader = New TimeLoader(Parameters.ConnString, False, False)
                                ibmLoader.prtype = pt
                                ibmLoader.TimeCard = Data.time_card
                                ibmLoader.TimeMaster = Data.time_master
                                ibmLoader.TimeOff = Data.time_off
                                ibmLoader.TotalTime = Data.total_time
                                ibmLoader.ibmI = SharedServices.SharedParms._ibmI
                                ibmLoader.GetEmployeeTimecard(CInt(dtRow.Item("em_eid")), sdate, edate, False, False, False, 0, pt)

                                ' FormatNumber returns text that is converted back to Double, so
                                ' overtime is rounded to two places. Traced with RegularHours 38.5
                                ' and OvertimeHours 2.333: tot_overtime is 2.33 and tot_hours is
                                ' 40.83. tot_timeoff is 40.83 - 38.5 - 2.33, which is zero or a
                                ' tiny floating-point residue. tot_reghours is 38.5 minus that
                                ' residue rounded to 0.00, so 38.5. Time-off hours are added to
                                ' tot_timeoff later, in the day loop.
                                tot_overtime = FormatNumber(ibmLoader.OvertimeHours, 2)
                                tot_hours = ibmLoader.RegularHours + tot_overtime
                                tot_timeoff = FormatNumber(tot_hours, 2) - ibmLoader.RegularHours - tot_overtime
                                tot_reghours = ibmLoader.RegularHours - FormatNumber(tot_timeoff, 2)
                                Dim empName As String = grd.EmployeeName(CInt(dtRow.Item("em_eid")), False)

                                ' The three StringFormat alignments are set before any text is
                                ' added: jL near, jC centre, jR far. Hours columns use jR so their
                                ' figures line up on the right.
                                doc.jL.Alignment = StringAlignment.Near
                                doc.jC.Alignment = StringAlignment.Center
                                doc.jR.Alignment = StringAlignment.Far

                                ' The header shows em_export in brackets before the name from
                                ' grd.EmployeeName. It ends with an Add whose last argument is
                                ' True, the same pattern that closes every row below.
                                doc.Add("Employee (" & dtRow.Item("em_export") & ") " & empName, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                doc.Add(15)
                                ptname = dtRow.Item("em_export")
                                ' There is one pass per calendar day: punch rows first, then
                                ' time-off rows. A day heading is written only before the first
                                ' entry of that day, so empty days get no heading. Both loops
                                ' share first_tcentry, so the Off Hours heading appears only on
                                ' days with no punch rows.
                                While (cont_date <= edate)
                                    Dim first_tcentry As Boolean = False

                                    'lines for reglar hours
                                    For Each time_card As DataCache.Data.time_cardRow In Data.time_card.Rows
                                        ' Rows match on the employee and on tm_date equal to
                                        ' cont_date, which has no time part, so only rows whose
                                        ' tm_date is midnight of that day are listed. The whole
                                        ' table is scanned once for each day of the range.
                                        If (time_card.tm_eid = dtRow.Item("em_eid") And cont_date = time_card.tm_date) Then
                                            If (Not first_tcentry) Then
                                                doc.Add("--Reg Hours--  " & cont_date, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                                first_tcentry = True
                                            End If

                                            ' Missing punch times print as ---. Present ones use a
                                            ' 12-hour clock with an AM or PM designator, such as
                                            ' 01:05 PM.
                                            Dim tm_in As String = "---"
                                            Dim tm_out As String = "---"

                                            If (Not time_card.Istm_inNull()) Then
                                                tm_in = time_card.tm_in.ToString("hh:mm tt")
                                            End If
                                            If (Not time_card.Istm_outNull) Then
                                                tm_out = time_card.tm_out.ToString("hh:mm tt")
                                            End If
                                            doc.Add(tm_in, doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL)
                                            doc.Add(tm_out, doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL)

                                            ' A tm_mgrchk other than "0" records its approver and
                                            ' timestamp. When several rows have one, the last row
                                            ' listed in the range wins.
                                            If Not time_card.Istm_mgrchkNull Then
                                                If (time_card.tm_mgrchk <> "0") Then
                                                    tc_apr = time_card.tm_mgrchk
                                                    tc_date = time_card.tm_mgrts
                                                End If
                                            End If

                                            'check note for mob punch
                                            Dim nt As String = time_card.tm_note

                                            ' Trim removes the 20-character padding again, so the
                                            ' printed text is the trimmed description at its full
                                            ' length.
                                            Dim wdesc As String = grd.WorkcodeDescription(time_card.tm_wcid).PadRight(20, " "c).Trim
                                            doc.Add(wdesc, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)

                                            ' Each punch row is four Add calls at 25, 100, 250 and
                                            ' 500, with the hours right-aligned to two decimals.
                                            ' Only the last call passes True.
                                            doc.Add(FormatNumber(time_card.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)

                                            'data change reason
                                            Dim tmp1 As Boolean = False
                                            ' When GetChangeReason returns a reason, it takes the
                                            ' place of the note and is written in 30-character
                                            ' slices. A 75-character reason prints as 30, 30 and
                                            ' 15 characters. A reason equal to the empty string
                                            ' counts as none.
                                            Dim dscr As String = grd.GetChangeReason(time_card.tm_tid)
                                            If (dscr <> Nothing) Then
                                                While dscr.Length > 30
                                                    Dim tmpstr As String = dscr.Substring(0, 30)
                                                    doc.Add(tmpstr, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                    dscr = dscr.Substring(30)
                                                End While
                                                ' with no length left do it one last time
                                                If dscr.Length > 0 Then doc.Add(dscr, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                tmp1 = True
                                            End If

                                            ' Without a change reason there are three cases. A
                                            ' one-space note on a row whose tm_appTag is above
                                            ' zero prints Mobile Punch. A one-space note on any
                                            ' other row prints nothing. Any other note is printed,
                                            ' cut to its first 20 characters and trimmed when it
                                            ' is longer.
                                            If (tmp1 = False) Then
                                                If (nt = " ") Then
                                                    If (time_card.tm_appTag > 0) Then
                                                        nt = "Mobile Punch"
                                                        doc.Add(nt, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                    End If
                                                Else
                                                    If (time_card.tm_note.Length > 20) Then
                                                        Dim tmp As String = time_card.tm_note
                                                        tmp = tmp.Substring(0, 20)
                                                        doc.Add(tmp.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                    Else
                                                        doc.Add(time_card.tm_note, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                    End If
                                                End If
                                            End If

                                        End If
                                    Next
                                    'Lines for off hours
                                    For Each time_off1 As DataCache.Data.time_offRow In Data.time_off.Rows
                                        ' Time-off rows for the same employee and day follow the
                                        ' punches. They have no clock times, so both time columns
                                        ' show ---.
                                        If (time_off1.to_eid = dtRow.Item("em_eid") And time_off1.to_date = cont_date) Then
                                            If (Not first_tcentry) Then
                                                doc.Add("--Off Hours--  " & cont_date, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                                first_tcentry = True
                                            End If

                                            doc.Add("---", doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL)
                                            doc.Add("---", doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL)

                                            doc.Add(time_off1.to_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)

                                            ' Each listed time-off row adds its to_hours to
                                            ' tot_timeoff. The printed time-off total is therefore
                                            ' the rounding residue from above plus the leave of
                                            ' every day in the range, so 8 and 4 hours of leave
                                            ' give 12.00.
                                            tot_timeoff += time_off1.to_hours
                                            doc.Add(FormatNumber(time_off1.to_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                        End If
                                    Next
                                    ' After each day cont_date moves on by one day and doc.Add(5)
                                    ' is called, whether or not the day had entries.
                                    cont_date = cont_date.AddDays(1)
                                    doc.Add(5)
                                End While
                                ' The totals block is one string of label and value pairs
                                ' separated by blank lines. It is written in a single call using
                                ' the longer Add overload with 560, 75, 260 and 250.
                                totline &= "Regular Hours" & vbCrLf & FormatNumber(tot_reghours, 2) & vbCrLf & vbCrLf
                                totline &= "Overtime Hours" & vbCrLf & FormatNumber(tot_overtime, 2) & vbCrLf & vbCrLf
                                totline &= "Total Hours" & vbCrLf & FormatNumber(tot_hours, 2) & vbCrLf & vbCrLf
                                totline &= "Time Off Hours" & vbCrLf & FormatNumber(tot_timeoff, 2)
                                doc.Add(totline, doc.fCN10, Brushes.Black, 560, 75, 260, 250, doc.jL)

                                ' A breakdown is added only when some time off was counted. Each
                                ' GetTimeOffTotals entry is split on commas: the first part is the
                                ' label and the second is formatted to two decimals, so an entry
                                ' such as Vacation,8 prints as Vacation and 8.00.
                                If tot_timeoff <> 0 Then
                                    Dim timeoff_string As String = Nothing
                                    Dim tloader2 As New TimeLoader(Parameters.ConnString, True, False)
                                    Dim timeoff_totals As New List(Of String)
                                    timeoff_totals = tloader2.GetTimeOffTotals(CInt(dtRow.Item("em_eid")), sdate, edate)
                                    If timeoff_totals.Count > 0 Then
                                        For i As Integer = 0 To timeoff_totals.Count - 1
                                            Dim toline() As String = timeoff_totals.Item(i).Split(",")
                                            timeoff_string &= toline(0) & vbCrLf & FormatNumber(toline(1), 2) & vbCrLf & vbCrLf
                                        Next
                                        doc.Add(timeoff_string, doc.fCN10, Brushes.Black, 560, 270, 260, 250, doc.jL)
                                    End If
                                End If

                                ' The approval section starts after doc.Add(150), below the totals
                                ' and breakdown calls.
                                doc.Add(150)
                                Dim ndb2 As New SharedServices.Constants(Parameters.ConnString)

                                ' With manager approval on, the recorded approver and timestamp
                                ' print first when one was found, and the blank Authorized by and
                                ' Date lines print either way. With approval off, this section
                                ' adds nothing.
                                If (ndb2.ManagerApproval = True) Then
                                    If (tc_apr <> Nothing) Then
                                        Dim ManagerName As String = grd.EmployeeName(CInt(tc_apr), True)
                                        doc.Add(String.Format("Authorized by: {0}", grd.EmployeeName(CInt(tc_apr), False)), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR)
                                        doc.Add("Date: " & tc_date, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                        doc.Add(15)
                                    End If
                                    doc.Add("Authorized by: ___________________________________  ", doc.fCN10b, Brushes.Black, 475, doc.fCN10b.GetHeight, doc.jR)
                                    doc.Add("Date: ______________", doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                End If

                                ' Per-employee state is set back so the next employee starts from
                                ' the first day with no approver. The hour totals are also
                                ' declared again on the next pass.
                                cont_date = sdate
                                tot_hours = 0
                                tot_timeoff = 0
                                tc_apr = Nothing
                                tc_date = Nothing
                            End If
                            ' doc.Add(True) runs once for every employee in the filtered view,
                            ' whether or not that employee was printed.
                            doc.Add(True)
                        Next
                        ' All employees go into one Document, which is printed or previewed once
                        ' after the loop, with view passed through.
                        doc.Print(1, False, pname, False, Parameters.EmployeeID, view, False)

                    End With

                Else
                    ' On the single-employee path, the loader created at the top is pointed at the
                    ' shared Data tables and loaded for ComboEmployee.SelectedValue with Reset
                    ' set. The row counts after this call decide whether anything prints.
                    ibmLoader.TimeCard = Data.time_card
                    ibmLoader.TimeMaster = Data.time_master
                    ibmLoader.TimeOff = Data.time_off
                    ibmLoader.TotalTime = Data.total_time
                    ibmLoader.ibmI = SharedServices.SharedParms._ibmI
                    ibmLoader.Reset = True
                    ibmLoader.GetEmployeeTimecard(CInt(ComboEmployee.SelectedValue), sdate, edate, False, False, False, 0, pt)

                    Dim cont_date As Date = sdate
                    Dim ok2prt As Boolean = False
                    If Data.time_card.Rows.Count <> 0 Then
                        ok2prt = True
                    End If
                    If Not ok2prt Then
                        If Data.time_off.Rows.Count <> 0 Then
                            ok2prt = True
                        End If
                    End If

                    ' The loader is loaded a second time with the same arguments before its hour
                    ' totals are read. The arithmetic that follows matches the all-employees
                    ' branch.
                    If (ok2prt = True) Then
                        Dim tot_hours As Double = 0
                        Dim tot_reghours As Double = 0
                        Dim tot_overtime As Double = 0
                        Dim tot_timeoff As Double = 0
                        Dim totline As String = Nothing

                        ibmLoader.prtype = pt
                        ibmLoader.TimeCard = Data.time_card
                        ibmLoader.TimeMaster = Data.time_master
                        ibmLoader.TimeOff = Data.time_off
                        ibmLoader.TotalTime = Data.total_time
                        ibmLoader.ibmI = SharedServices.SharedParms._ibmI
                        ibmLoader.GetEmployeeTimecard(CInt(ComboEmployee.SelectedValue), sdate, edate, False, False, False, 0, pt)

                        tot_overtime = FormatNumber(ibmLoader.OvertimeHours, 2)
                        tot_hours = ibmLoader.RegularHours + tot_overtime
                        tot_timeoff = FormatNumber(tot_hours, 2) - ibmLoader.RegularHours - tot_overtime
                        tot_reghours = ibmLoader.RegularHours - FormatNumber(tot_timeoff, 2)
                        Dim empName As String = grd.EmployeeName(CInt(ComboEmployee.SelectedValue), False)

                        doc.jL.Alignment = StringAlignment.Near
                        doc.jC.Alignment = StringAlignment.Center
                        doc.jR.Alignment = StringAlignment.Far
                        ' The header gets the export code from grd.EmployeeExport, because this
                        ' branch has no employee-list row to read it from.
                        doc.Add("Employee (" & grd.EmployeeExport(CInt(ComboEmployee.SelectedValue), False) & ") " & empName.Trim, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                        doc.Add(15)

                        ptname = grd.EmployeeExport(CInt(ComboEmployee.SelectedValue), False)

                        While (cont_date <= edate)
                            Dim first_tcentry As Boolean = False

                            'lines for reglar hours
                            For Each time_card As DataCache.Data.time_cardRow In Data.time_card.Rows
                                ' tm_eid is compared with the SelectedValue object at run time,
                                ' and the row must also fall exactly on cont_date.
                                If (time_card.tm_eid = ComboEmployee.SelectedValue And cont_date = time_card.tm_date) Then
                                    If (Not first_tcentry) Then
                                        doc.Add("--Reg Hours--  " & cont_date, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                        first_tcentry = True
                                    End If
                                    Dim tm_in As String = "---"
                                    Dim tm_out As String = "---"

                                    If (Not time_card.Istm_inNull()) Then
                                        tm_in = time_card.tm_in.ToString("hh:mm tt")
                                    End If
                                    If (Not time_card.Istm_outNull) Then
                                        tm_out = time_card.tm_out.ToString("hh:mm tt")
                                    End If
                                    doc.Add(tm_in, doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL)
                                    doc.Add(tm_out, doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL)
                                    ' As in the other listings, the last row with a tm_mgrchk
                                    ' other than "0" sets the approver shown at the bottom.
                                    If Not time_card.Istm_mgrchkNull Then
                                        If (time_card.tm_mgrchk <> "0") Then
                                            tc_apr = time_card.tm_mgrchk
                                            tc_date = time_card.tm_mgrts
                                        End If
                                    End If

                                    'check note to see if it is a memo or a mmobile punch
                                    Dim nt As String = time_card.tm_note

                                    Dim wdesc As String = grd.WorkcodeDescription(time_card.tm_wcid).PadRight(20, " "c).Trim
                                    doc.Add(wdesc, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)
                                    doc.Add(FormatNumber(time_card.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)

                                    'data change reason
                                    Dim tmp1 As Boolean = False

                                    ' In this branch the change reason is cut to its first 20
                                    ' characters instead of being wrapped, so a 45-character
                                    ' reason prints only characters 1 to 20.
                                    Dim dscr As String = grd.GetChangeReason(time_card.tm_tid)
                                    If (dscr <> Nothing) Then
                                        If dscr.Length > 20 Then
                                            doc.Add(dscr.Substring(0, 20), doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            tmp1 = True
                                        Else
                                            doc.Add(dscr, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            tmp1 = True
                                        End If
                                    End If

                                    ' The note rules match the all-employees listing: a one-space
                                    ' note becomes Mobile Punch only when tm_appTag is above zero,
                                    ' and longer notes are cut to 20 characters.
                                    If (tmp1 = False) Then
                                        If (nt = " ") Then
                                            If (time_card.tm_appTag > 0) Then
                                                nt = "Mobile Punch"
                                                doc.Add(nt, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            End If
                                        Else
                                            If (time_card.tm_note.Length > 20) Then
                                                Dim tmp As String = time_card.tm_note
                                                tmp = tmp.Substring(0, 20)
                                                doc.Add(tmp.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            Else
                                                doc.Add(time_card.tm_note, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            End If
                                        End If
                                    End If

                                End If
                            Next
                            'Lines for off hours
                            For Each time_off1 As DataCache.Data.time_offRow In Data.time_off.Rows
                                ' Time-off rows are matched on the employee and the day, the same
                                ' as punch rows, and they feed tot_timeoff.
                                If (time_off1.to_eid = ComboEmployee.SelectedValue And time_off1.to_date = cont_date) Then
                                    If (Not first_tcentry) Then
                                        doc.Add("--Off Hours--  " & cont_date, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                        first_tcentry = True
                                    End If

                                    doc.Add("---", doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL)
                                    doc.Add("---", doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL)

                                    doc.Add(time_off1.to_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)
                                    tot_timeoff += time_off1.to_hours
                                    doc.Add(FormatNumber(time_off1.to_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                End If
                            Next
                            cont_date = cont_date.AddDays(1)
                            doc.Add(5)
                        End While

                        totline &= "Regular Hours" & vbCrLf & FormatNumber(tot_reghours, 2) & vbCrLf & vbCrLf
                        totline &= "Overtime Hours" & vbCrLf & FormatNumber(tot_overtime, 2) & vbCrLf & vbCrLf
                        totline &= "Total Hours" & vbCrLf & FormatNumber(tot_hours, 2) & vbCrLf & vbCrLf
                        totline &= "Time Off Hours" & vbCrLf & FormatNumber(tot_timeoff, 2)
                        doc.Add(totline, doc.fCN10, Brushes.Black, 560, 75, 260, 250, doc.jL)

                        If tot_timeoff <> 0 Then
                            Dim timeoff_string As String = Nothing
                            ' This loader is built with False as its second argument, where the
                            ' breakdowns in the other branches pass True.
                            Dim tloader2 As New TimeLoader(Parameters.ConnString, False, False)
                            Dim timeoff_totals As New List(Of String)
                            timeoff_totals = tloader2.GetTimeOffTotals(CInt(ComboEmployee.SelectedValue), sdate, edate)
                            If timeoff_totals.Count > 0 Then
                                For i As Integer = 0 To timeoff_totals.Count - 1
                                    Dim toline() As String = timeoff_totals.Item(i).Split(",")
                                    timeoff_string &= toline(0) & vbCrLf & FormatNumber(toline(1), 2) & vbCrLf & vbCrLf
                                Next
                                doc.Add(timeoff_string, doc.fCN10, Brushes.Black, 560, 270, 260, 250, doc.jL)
                            End If
                        End If

                        doc.Add(150)
                        Dim ndb2 As New SharedServices.Constants(Parameters.ConnString)
                        ' Here the blank signature lines appear only when manager approval is off.
                        ' With approval on, only an approver that was found is printed.
                        If (ndb2.ManagerApproval = True) Then
                            If (tc_apr <> Nothing) Then
                                Dim ManagerName As String = grd.EmployeeName(CInt(tc_apr), True)
                                doc.Add(String.Format("Authorized by: {0}", grd.EmployeeName(CInt(tc_apr), False)), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR)
                                doc.Add("Date: " & tc_date, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                doc.Add(15)
                            End If
                        Else
                            doc.Add("Authorized by: ___________________________________  ", doc.fCN10b, Brushes.Black, 475, doc.fCN10b.GetHeight, doc.jR)
                            doc.Add("Date: ______________", doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                        End If

                        ' Printing happens only inside the ok2prt block, so on this path an
                        ' employee with no rows in the range produces no output.
                        doc.Print(1, False, pname, False, Parameters.EmployeeID, view, False)
                        tc_apr = Nothing
                        tc_date = Nothing
                    End If
                End If
            Else

                ' On the non-_ibmI path, data1 gets one pay_period row holding the chosen range.
                ' Each lookup table is cleared before its Fill, so it holds only the rows this
                ' call loads.
                data1.pay_period.Rows.Clear()
                Dim pay_period1 As DataCache.MySQL.pay_periodRow = data1.pay_period.Newpay_periodRow
                pay_period1.b_date = sdate
                pay_period1.e_date = edate
                data1.pay_period.Rows.Add(pay_period1)


                data1.constants.Rows.Clear()
                data1.workcode_master.Rows.Clear()
                data1.timeoff_types.Rows.Clear()
                data1.employee_master.Rows.Clear()


                ' Constants, workcodes, time-off types and employees are loaded in full before
                ' either employee branch runs. The single-employee branch later reads employee
                ' names from data1.employee_master.
                consts.Fill(data1.constants)
                workcodes.Fill(data1.workcode_master)
                timeoff_types.Fill(data1.timeoff_types)
                emp.Fill(data1.employee_master)

                PayrollSDate = sdate
                PayrollEDate = edate

                If Me.CheckAllEmployees.Checked = True Then
                    ' Time cards, time off and overtime are first loaded for the whole range. The
                    ' chosen print order below loads time cards and time off again with a matching
                    ' query.
                    timecard.Fill_Date(data1.time_card, sdate, edate)
                    timeoff.Fill_Date(data1.time_off, sdate, edate)
                    overtime.Fill_Date(data1.overtime, sdate, edate)
                    'grab the print order
                    Dim rptOrder As New TimeCardPrintOrder
                    Dim ot As String = "EID"
                    With rptOrder
                        If (.ShowDialog = Windows.Forms.DialogResult.OK) Then
                            ot = .Order
                        End If
                    End With
                    Dim subs As String = grd.GetSubordinateList(CInt(Parameters.EmployeeID))
                    ' employee_master is filled again with Fill_EID before the filter and sort are
                    ' applied. Rows are later looked up by em_eid through Rows.Find, which needs
                    ' the table's primary key.
                    emp.Fill_EID(data1.employee_master)
                    With data1.employee_master.DefaultView
                        .RowFilter = String.Format("em_empp = '{0}'", pt)
                        If (Me.CheckWorkCode.Checked = True And Me.ComboWorkCode.SelectedIndex <> -1) Then
                            .RowFilter += String.Format(" and em_wcid = '{0}'", Me.ComboWorkCode.SelectedValue)
                        End If
                        'added 07/05/2011
                        Select Case ot
                            ' EID reuses Fill_Date, while ALPHA and WCID use the adapter queries
                            ' named for their order. In this branch the ALPHA sort also includes
                            ' em_firstname.
                            Case "EID"
                                .Sort = "em_export"
                                If (subs <> Nothing) Then
                                    .RowFilter += String.Format(" and em_eid in({0})", subs)
                                End If
                                .Sort = "em_export asc" 'default sort order
                                timecard.Fill_Date(data1.time_card, sdate, edate)
                                timeoff.Fill_Date(data1.time_off, sdate, edate)
                            Case "ALPHA"
                                If (subs <> Nothing) Then
                                    .RowFilter += String.Format(" and em_eid in({0})", subs)
                                End If
                                .Sort = "em_lastname,em_firstname,em_eid"
                                timecard.Fill_date_lastname(data1.time_card, sdate, edate)
                                timeoff.Fill_Date_lastname(data1.time_off, sdate, edate)
                            Case "WCID"
                                If (subs <> Nothing) Then
                                    .RowFilter += String.Format(" and em_eid in({0})", subs)
                                End If
                                .Sort = "em_wcid,em_lastname,em_eid"
                                timecard.Fill_Date_WCID(data1.time_card, sdate, edate)
                                timeoff.Fill_Date_WCID(data1.time_off, sdate, edate)
                        End Select
                        ' How overtime is loaded depends on the first letter of ComboPRType's
                        ' text. For S, the start moves back to the Sunday of sdate's week, because
                        ' DayOfWeek counts Sunday as 0: a Wednesday start (3) loads from three
                        ' days earlier. Other letters use the chosen range. Empty text makes
                        ' Substring throw, and control goes to the Catch.
                        Select Case ComboPRType.Text.Substring(0, 1)
                            Case "S"
                                overtime.Fill_Date(data1.overtime, sdate.AddDays(sdate.DayOfWeek * -1), edate)
                            Case Else
                                overtime.Fill_Date(data1.overtime, sdate, edate)
                        End Select


                        Dim cont_date As Date = sdate
                        ' first_page keeps doc.Add(True) from running before the first printed
                        ' employee. Every later printed employee gets one call before its header.
                        Dim first_page As Boolean = True
                        For Each dtRowView As DataRowView In data1.employee_master.DefaultView
                            Dim dtRow As DataRow = dtRowView.Row

                            Dim ok2prt As Boolean = False
                            Dim irec As Long = dtRow.Item("em_eid")

                            ' Here an employee is printable only when some time_card or time_off
                            ' row of theirs has nonzero hours. In this dataset the time-off table
                            ' stores the employee and hours in tm_eid and tm_hours.
                            For Each time_card As DataCache.MySQL.time_cardRow In data1.time_card.Rows
                                If (time_card.tm_eid = dtRow.Item("em_eid")) Then
                                    If (time_card.tm_hours <> 0) Then
                                        ok2prt = True
                                        Exit For
                                    End If
                                End If
                            Next

                            If Not ok2prt Then
                                For Each time_off As DataCache.MySQL.time_offRow In data1.time_off.Rows
                                    If (time_off.tm_eid = dtRow.Item("em_eid")) Then
                                        If (time_off.tm_hours <> 0) Then
                                            ok2prt = True
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                            ' As on the other path, a subordinate list overrides the hours check,
                            ' so membership alone decides.
                            If subs <> Nothing Then
                                Dim inStr() As String = subs.Split(",")
                                If inStr(0) <> Nothing Then
                                    For Each item As String In inStr
                                        If item <> dtRow.Item("em_eid") Then
                                            ok2prt = False
                                        Else
                                            ok2prt = True
                                            Exit For
                                        End If

                                    Next
                                End If
                            End If

                            If (ok2prt = True) Then
                                Dim tot_hours As Double = 0
                                Dim tot_reghours As Double = 0
                                Dim tot_overtime As Double = 0
                                Dim tot_timeoff As Double = 0
                                ' The loader is built over data1 and given the shared Data tables.
                                ' GetEmployeeTimecard reads this employee from data1 and supplies
                                ' RegularHours and OvertimeHours.
                                Dim tloader As New TimeLoader(data1)
                                Dim totline As String = Nothing


                                tloader.prtype = pt

                                tloader.TimeCard = Data.time_card
                                tloader.TimeMaster = Data.time_master
                                tloader.TimeOff = Data.time_off
                                tloader.TotalTime = Data.total_time
                                tloader.GetEmployeeTimecard(CInt(dtRow.Item("em_eid")), data1)

                                tot_overtime = FormatNumber(tloader.OvertimeHours, 2)
                                tot_hours = tloader.RegularHours + tot_overtime
                                tot_timeoff = FormatNumber(tot_hours, 2) - tloader.RegularHours - tot_overtime
                                tot_reghours = tloader.RegularHours - FormatNumber(tot_timeoff, 2)
                                ' Rows.Find looks the employee up by key. If no row is found, emp1
                                ' is Nothing, the header line throws, and control goes to the
                                ' Catch.
                                Dim emp1 As DataCache.MySQL.employee_masterRow = data1.employee_master.Rows.Find(dtRow.Item("em_eid"))

                                ' Employees whose regular plus overtime total is zero are skipped
                                ' before anything is written, even when they have time-off rows.
                                ' For example, 0 regular and 0 overtime with 8 hours off prints
                                ' nothing for that employee.
                                If tot_hours = 0 Then
                                    Continue For
                                End If

                                If (Not first_page) Then
                                    doc.Add(True)
                                Else
                                    first_page = False
                                End If

                                doc.jL.Alignment = StringAlignment.Near
                                doc.jC.Alignment = StringAlignment.Center
                                doc.jR.Alignment = StringAlignment.Far

                                ' The name is built from em_lastname and em_firstname, each
                                ' trimmed and joined with a comma, after em_export in brackets.
                                doc.Add("Employee (" & dtRow.Item("em_export") & ") " & emp1.em_lastname.Trim & ", " & emp1.em_firstname.Trim, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                doc.Add(15)
                                ptname = dtRow.Item("em_export")
                                While (cont_date <= edate)
                                    Dim first_tcentry As Boolean = False

                                    'lines for reglar hours
                                    For Each time_card As DataCache.MySQL.time_cardRow In data1.time_card.Rows
                                        ' The day matching is the same as on the TimeLoader path:
                                        ' the employee must match and tm_date must equal
                                        ' cont_date.
                                        If (time_card.tm_eid = dtRow.Item("em_eid") And cont_date = time_card.tm_date) Then
                                            If (Not first_tcentry) Then
                                                doc.Add("--Reg Hours--  " & cont_date, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                                first_tcentry = True
                                            End If

                                            Dim tm_in As String = "---"
                                            Dim tm_out As String = "---"

                                            If (Not time_card.Istm_inNull()) Then
                                                tm_in = time_card.tm_in.ToString("hh:mm tt")
                                            End If
                                            If (Not time_card.Istm_outNull) Then
                                                tm_out = time_card.tm_out.ToString("hh:mm tt")
                                            End If
                                            doc.Add(tm_in, doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL)
                                            doc.Add(tm_out, doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL)

                                            If Not time_card.Istm_mgrchkNull Then
                                                If (time_card.tm_mgrchk <> "0") Then
                                                    tc_apr = time_card.tm_mgrchk
                                                    tc_date = time_card.tm_mgrts

                                                End If
                                            End If


                                            'check note for mob punch
                                            Dim nt As String = time_card.tm_note

                                            ' The workcode description comes from the row's
                                            ' wm_desc column. Longer ones are cut to 20 characters
                                            ' and trimmed; shorter ones are only trimmed.
                                            If (time_card.wm_desc.Length > 20) Then
                                                Dim tmp As String = time_card.wm_desc
                                                tmp = tmp.Substring(0, 20)
                                                doc.Add(tmp.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)
                                            Else
                                                doc.Add(time_card.wm_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)
                                            End If

                                            doc.Add(FormatNumber(time_card.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)

                                            'data change reason
                                            Dim tmp1 As Boolean = False
                                            Dim dscr As String = grd.GetChangeReason(time_card.tm_tid)
                                            If (dscr <> Nothing) Then
                                                ' A change reason is wrapped into 30-character
                                                ' lines, and any remaining characters are written on
                                                ' a final line.
                                                While dscr.Length > 30
                                                    Dim tmpstr As String = dscr.Substring(0, 30)
                                                    doc.Add(tmpstr, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                    dscr = dscr.Substring(30)
                                                End While
                                                ' with no length left do it one last time
                                                If dscr.Length > 0 Then doc.Add(dscr, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                tmp1 = True
                                            End If


                                            If (tmp1 = False) Then
                                                If (nt = " ") Then
                                                    If (time_card.tm_apptag > 0) Then
                                                        nt = "Mobile Punch"
                                                        doc.Add(nt, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                    End If
                                                Else
                                                    If (time_card.tm_note.Length > 20) Then
                                                        Dim tmp As String = time_card.tm_note
                                                        tmp = tmp.Substring(0, 20)
                                                        doc.Add(tmp.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                    Else
                                                        doc.Add(time_card.tm_note, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                    End If
                                                End If
                                            End If

                                        End If
                                    Next
                                    'Lines for off hours
                                    For Each time_off1 As DataCache.MySQL.time_offRow In data1.time_off.Rows
                                        If (time_off1.tm_eid = dtRow.Item("em_eid") And time_off1.tm_date = cont_date) Then
                                            If (Not first_tcentry) Then
                                                doc.Add("--Off Hours--  " & cont_date, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                                first_tcentry = True
                                            End If

                                            doc.Add("---", doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL)
                                            doc.Add("---", doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL)

                                            ' In this dataset, time-off descriptions come from
                                            ' tt_desc and hours from tm_hours.
                                            doc.Add(time_off1.tt_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)

                                            tot_timeoff += time_off1.tm_hours
                                            doc.Add(FormatNumber(time_off1.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                        End If
                                    Next
                                    cont_date = cont_date.AddDays(1)
                                    doc.Add(5)
                                End While
                                totline &= "Regular Hours" & vbCrLf & FormatNumber(tot_reghours, 2) & vbCrLf & vbCrLf
                                totline &= "Overtime Hours" & vbCrLf & FormatNumber(tot_overtime, 2) & vbCrLf & vbCrLf
                                totline &= "Total Hours" & vbCrLf & FormatNumber(tot_hours, 2) & vbCrLf & vbCrLf
                                totline &= "Time Off Hours" & vbCrLf & FormatNumber(tot_timeoff, 2)
                                doc.Add(totline, doc.fCN10, Brushes.Black, 560, 75, 260, 250, doc.jL)


                                If tot_timeoff <> 0 Then
                                    Dim timeoff_string As String = Nothing
                                    Dim tloader2 As New TimeLoader(Parameters.ConnString, True, False)
                                    Dim timeoff_totals As New List(Of String)
                                    timeoff_totals = tloader2.GetTimeOffTotals(dtRow.Item("em_eid"), sdate, edate)
                                    If timeoff_totals.Count > 0 Then
                                        For i As Integer = 0 To timeoff_totals.Count - 1
                                            Dim toline() As String = timeoff_totals.Item(i).Split(",")
                                            timeoff_string &= toline(0) & vbCrLf & FormatNumber(toline(1), 2) & vbCrLf & vbCrLf
                                        Next
                                        doc.Add(timeoff_string, doc.fCN10, Brushes.Black, 560, 270, 260, 250, doc.jL)
                                    End If
                                End If


                                doc.Add(150)
                                Dim ndb2 As New SharedServices.Constants(Parameters.ConnString)

                                ' The approver is first looked up with
                                ' daTemp.EmployeeName(CInt(tc_apr)); a non-numeric tc_apr makes
                                ' CInt throw into the Catch. When that lookup returns nothing,
                                ' employee_master is scanned for a row whose em_export equals
                                ' tc_apr. Authorized by is printed even when no row matched, with
                                ' an empty name.
                                If (ndb2.ManagerApproval = True) Then
                                    If (tc_apr <> Nothing) Then
                                        Dim daTemp As New MySQLTableAdapters.employee_masterTableAdapter
                                        Dim ManagerName As String = daTemp.EmployeeName(CInt(tc_apr))
                                        If ManagerName <> Nothing Then
                                            doc.Add(String.Format("Authorized by: {0}", daTemp.EmployeeName(CInt(tc_apr))), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR)
                                            doc.Add("Date: " & tc_date, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                            doc.Add(15)

                                        Else

                                            For Each empRow As DataRow In data1.employee_master.Rows
                                                If empRow.Item("em_export") = tc_apr Then
                                                    ManagerName = String.Format("{0} {1}", empRow.Item("em_firstname"), empRow.Item("em_lastname"))
                                                    Exit For
                                                End If
                                            Next
                                            doc.Add(String.Format("Authorized by: {0}", ManagerName), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR)
                                            doc.Add("Date: " & tc_date, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                            doc.Add(15)
                                        End If
                                    End If
                                    doc.Add("Authorized by: ___________________________________  ", doc.fCN10b, Brushes.Black, 475, doc.fCN10b.GetHeight, doc.jR)
                                    doc.Add("Date: ______________", doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                End If

                                cont_date = sdate
                                tot_hours = 0
                                tot_timeoff = 0
                            End If
                            ' On this path the approver is cleared after every employee in the
                            ' view, printed or not.
                            tc_apr = Nothing
                            tc_date = Nothing

                        Next
                        ' A single print or preview after the loop covers every printed employee.
                        doc.Print(1, False, pname, False, Parameters.EmployeeID, view, False)

                    End With

                Else
                    ' For a single employee, the three tables are loaded only for
                    ' ComboEmployee.SelectedValue within the range.
                    timecard.Fill_Employee_Date(data1.time_card, ComboEmployee.SelectedValue, sdate, edate)
                    timeoff.Fill_Employee_Date(data1.time_off, ComboEmployee.SelectedValue, sdate, edate)
                    overtime.Fill_Employee_Date(data1.overtime, ComboEmployee.SelectedValue, sdate, edate)
                    ' The employee row is copied from Data.employee_master into a new table so the
                    ' code below can use Rows(0) as the current employee. The Find call needs
                    ' Data.employee_master to have a primary key.
                    Dim emp1 As New DataCache.Data.employee_masterDataTable
                    emp1.ImportRow(Data.employee_master.Rows.Find(ComboEmployee.SelectedValue))

                    Dim cont_date As Date = sdate
                    Dim dtRow As DataRow = emp1.Rows(0)
                    Dim ok2prt As Boolean = False
                    Dim irec As Long = dtRow.Item("em_eid")

                    ' Here any row for the employee makes the card printable, whatever its hours,
                    ' unlike the all-employees check.
                    For Each time_card As DataCache.MySQL.time_cardRow In data1.time_card.Rows
                        If (time_card.tm_eid = dtRow.Item("em_eid")) Then
                            ok2prt = True
                            Exit For
                        End If
                    Next

                    If Not ok2prt Then
                        For Each time_off As DataCache.MySQL.time_offRow In data1.time_off.Rows
                            If (time_off.tm_eid = dtRow.Item("em_eid")) Then
                                ok2prt = True
                                Exit For
                            End If
                        Next
                    End If

                    If (ok2prt = True) Then
                        Dim tot_hours As Double = 0
                        Dim tot_reghours As Double = 0
                        Dim tot_overtime As Double = 0
                        Dim tot_timeoff As Double = 0
                        Dim tloader As New TimeLoader(data1)
                        Dim totline As String = Nothing


                        tloader.prtype = pt

                        tloader.TimeCard = Data.time_card
                        tloader.TimeMaster = Data.time_master
                        tloader.TimeOff = Data.time_off
                        tloader.TotalTime = Data.total_time
                        tloader.GetEmployeeTimecard(CInt(dtRow.Item("em_eid")), data1)

                        tot_overtime = FormatNumber(tloader.OvertimeHours, 2)
                        tot_hours = tloader.RegularHours + tot_overtime
                        ' This branch applies no FormatNumber rounding to tot_hours. With
                        ' RegularHours 38.5 and OvertimeHours 2.333: tot_overtime is 2.33,
                        ' tot_hours is 40.83, and tot_timeoff starts at 0 or a tiny residue before
                        ' time-off rows are added.
                        tot_timeoff = (tot_hours - tloader.RegularHours - tot_overtime)
                        tot_reghours = tloader.RegularHours - tot_timeoff
                        Dim emp2 As DataCache.MySQL.employee_masterRow = data1.employee_master.Rows.Find(dtRow.Item("em_eid"))

                        doc.jL.Alignment = StringAlignment.Near
                        doc.jC.Alignment = StringAlignment.Center
                        doc.jR.Alignment = StringAlignment.Far
                        doc.Add("Employee (" & dtRow.Item("em_export") & ") " & emp2.em_lastname.Trim & ", " & emp2.em_firstname.Trim, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                        doc.Add(15)

                        ptname = dtRow.Item("em_export")

                        While (cont_date <= edate)
                            Dim first_tcentry As Boolean = False
                            Dim first_toentry As Boolean = False

                            'lines for reglar hours
                            For Each time_card As DataCache.MySQL.time_cardRow In data1.time_card.Rows
                                If (time_card.tm_eid = dtRow.Item("em_eid") And cont_date = time_card.tm_date) Then
                                    If (Not first_tcentry) Then
                                        doc.Add("--Reg Hours--  " & cont_date, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                        first_tcentry = True
                                    End If
                                    Dim tm_in As String = "---"
                                    Dim tm_out As String = "---"

                                    If (Not time_card.Istm_inNull()) Then
                                        tm_in = time_card.tm_in.ToString("hh:mm tt")
                                    End If
                                    If (Not time_card.Istm_outNull) Then
                                        tm_out = time_card.tm_out.ToString("hh:mm tt")
                                    End If
                                    doc.Add(tm_in, doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL)
                                    doc.Add(tm_out, doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL)
                                    If Not time_card.Istm_mgrchkNull Then
                                        If (time_card.tm_mgrchk <> "0") Then
                                            tc_apr = time_card.tm_mgrchk
                                            tc_date = time_card.tm_mgrts
                                        End If
                                    End If

                                    'check note to see if it is a memo or a mmobile punch
                                    Dim nt As String = time_card.tm_note

                                    If (time_card.wm_desc.Length > 20) Then
                                        Dim tmp As String = time_card.wm_desc
                                        tmp = tmp.Substring(0, 20)
                                        doc.Add(tmp.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)
                                    Else
                                        doc.Add(time_card.wm_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)
                                    End If
                                    doc.Add(FormatNumber(time_card.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)

                                    'data change reason
                                    Dim tmp1 As Boolean = False

                                    Dim dscr As String = grd.GetChangeReason(time_card.tm_tid)
                                    If (dscr <> Nothing) Then
                                        While dscr.Length > 30
                                            Dim tmpstr As String = dscr.Substring(0, 30)
                                            doc.Add(tmpstr, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            dscr = dscr.Substring(30)
                                        End While
                                        ' with no length left do it one last time
                                        If dscr.Length > 0 Then doc.Add(dscr, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                        tmp1 = True
                                    End If

                                    If (tmp1 = False) Then
                                        If (nt = " ") Then
                                            If (time_card.tm_apptag > 0) Then
                                                nt = "Mobile Punch"
                                                doc.Add(nt, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            End If
                                        Else
                                            If (time_card.tm_note.Length > 20) Then
                                                Dim tmp As String = time_card.tm_note
                                                tmp = tmp.Substring(0, 20)
                                                doc.Add(tmp.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            Else
                                                doc.Add(time_card.tm_note, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            End If
                                        End If
                                    End If

                                End If
                            Next
                            'Lines for off hours
                            For Each time_off1 As DataCache.MySQL.time_offRow In data1.time_off.Rows
                                ' Time-off rows for this employee and day are listed with --- in
                                ' both time columns, and their hours are added to tot_timeoff.
                                If (time_off1.tm_eid = dtRow.Item("em_eid") And time_off1.tm_date = cont_date) Then
                                    If (Not first_tcentry) Then
                                        doc.Add("--Off Hours--  " & cont_date, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                        first_tcentry = True
                                    End If

                                    doc.Add("---", doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL)
                                    doc.Add("---", doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL)

                                    doc.Add(time_off1.tt_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL)
                                    tot_timeoff += time_off1.tm_hours
                                    doc.Add(FormatNumber(time_off1.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)

                                    ' For each listed time-off row, ManagerApproved is asked for
                                    ' approvals on that employee and day. Each entry is split on
                                    ' commas into approver and date, and the last entry wins,
                                    ' replacing any approver taken from punch rows.
                                    Dim tloader3 As New TimeLoader(Parameters.ConnString, False, False)
                                    Dim approvals As New List(Of String)
                                    approvals = tloader3.ManagerApproved(CInt(dtRow.Item("em_eid")), cont_date)
                                    If approvals.Count > 0 Then
                                        For i As Integer = 0 To approvals.Count - 1
                                            Dim apline() As String = approvals.Item(i).Split(",")
                                            tc_apr = apline(0)
                                            tc_date = apline(1)
                                        Next
                                    End If
                                End If
                            Next
                            cont_date = cont_date.AddDays(1)
                            doc.Add(5)
                        End While

                        totline &= "Regular Hours" & vbCrLf & FormatNumber(tot_reghours, 2) & vbCrLf & vbCrLf
                        totline &= "Overtime Hours" & vbCrLf & FormatNumber(tot_overtime, 2) & vbCrLf & vbCrLf
                        totline &= "Total Hours" & vbCrLf & FormatNumber(tot_hours, 2) & vbCrLf & vbCrLf
                        totline &= "Time Off Hours" & vbCrLf & FormatNumber(tot_timeoff, 2)
                        doc.Add(totline, doc.fCN10, Brushes.Black, 560, 75, 260, 250, doc.jL)


                        If tot_timeoff <> 0 Then
                            Dim timeoff_string As String = Nothing
                            Dim tloader2 As New TimeLoader(Parameters.ConnString, True, False)
                            Dim timeoff_totals As New List(Of String)
                            timeoff_totals = tloader2.GetTimeOffTotals(dtRow.Item("em_eid"), sdate, edate)
                            If timeoff_totals.Count > 0 Then
                                For i As Integer = 0 To timeoff_totals.Count - 1
                                    Dim toline() As String = timeoff_totals.Item(i).Split(",")
                                    timeoff_string &= toline(0) & vbCrLf & FormatNumber(toline(1), 2) & vbCrLf & vbCrLf
                                Next
                                doc.Add(timeoff_string, doc.fCN10, Brushes.Black, 560, 270, 260, 250, doc.jL)
                            End If
                        End If

                        doc.Add(150)
                        Dim ndb2 As New SharedServices.Constants(Parameters.ConnString)
                        ' With approval on, the approver prints only when a name was found through
                        ' EmployeeName or the em_export scan. The blank signature lines follow in
                        ' every approval-on case.
                        If (ndb2.ManagerApproval = True) Then
                            If (tc_apr <> Nothing) Then
                                Dim daTemp As New MySQLTableAdapters.employee_masterTableAdapter
                                Dim ManagerName As String = daTemp.EmployeeName(CInt(tc_apr))
                                If ManagerName <> Nothing Then
                                    doc.Add(String.Format("Authorized by: {0}", daTemp.EmployeeName(CInt(tc_apr))), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR)
                                    doc.Add("Date: " & tc_date, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                    doc.Add(15)
                                Else
                                    For Each empRow As DataRow In data1.employee_master.Rows
                                        If empRow.Item("em_export") = tc_apr Then
                                            ManagerName = String.Format("{0} {1}", empRow.Item("em_firstname"), empRow.Item("em_lastname"))
                                            Exit For
                                        End If
                                    Next
                                    If ManagerName <> Nothing Then

                                        doc.Add(String.Format("Authorized by: {0}", ManagerName), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR)
                                        doc.Add("Date: " & tc_date, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                        doc.Add(15)
                                    End If
                                End If
                            End If
                            doc.Add("Authorized by: ___________________________________  ", doc.fCN10b, Brushes.Black, 475, doc.fCN10b.GetHeight, doc.jR)
                            doc.Add("Date: ______________", doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                        End If

                        If (Me.CheckAllEmployees.Checked = True) Then
                            doc.Add(True)
                            doc.Add("  ", doc.fCN10b, Brushes.Black, 50, doc.fCN10b.GetHeight, doc.jR)
                        End If

                        cont_date = sdate
                        tot_hours = 0
                        tot_timeoff = 0

                    End If
                    ' The approver is cleared and the document printed whether or not the employee
                    ' had rows, so an empty range still reaches doc.Print on this path.
                    tc_apr = Nothing
                    tc_date = Nothing

                    doc.Print(1, False, pname, False, Parameters.EmployeeID, view, False)
                End If
            End If
        Catch ex As Exception
            ' Any exception from loading, lookups, conversions or printing lands here. It is
            ' passed to Err.Trap with the form name, a fixed label and False, and the rest of the
            ' method is skipped.
            Err.Trap(ex, Me.Name, "ButtonGnerate_Click", False)
        End Try

    End Sub

End Class
