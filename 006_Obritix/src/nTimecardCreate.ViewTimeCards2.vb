' Builds a timecard report for the date range in the two pickers, for every employee passing the
' filters or for the one chosen in ComboEmployee, and hands it to Document.Print.
' SharedParms._ibmI selects the data path. When False, table adapters fill a local typed dataset
' and a TimeLoader built on it yields hour totals. When True, a hand-built employee table and
' TimeLoader instances assigned the shared Data tables supply rows and totals. Each employee gets
' a header, per-day punch and time-off lines, a totals box, time-off totals and authorization
' lines, with _mgrCheck and _mgrDate carrying the last manager approval to that employee's
' signature block.
Imports LineControls
Imports parms = SharedServices.SharedParms

Partial Public Class nTimecardCreate
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' view is not used to build the report; it is passed unchanged as the sixth argument of the
    ''' Print call. Each branch ends in its own single Print call, so a run issues at most one
    ''' Print, and an exception raised before it skips printing entirely.
    ''' </summary>
    Private Sub viewTimeCards2(ByVal view As Boolean)
        ' sdate is midnight of the chosen start day and edate is the last second of the end day,
        ' so range fills and the day loop cover the whole end day. Both are built from the
        ' pickers' date parts.
        Dim sdate As Date = DateTimePicker1.Value.Date
        Dim edate As Date = DateTimePicker2.Value.Date.AddDays(1).AddSeconds(-1)
        ' A new typed dataset is created for each call, so no rows carry over from earlier runs;
        ' only the non-ibmI branches fill and read it.
        Dim ds As New DataCache.MySQL
        ' Manager approval id and timestamp from the most recent punch row whose tm_mgrchk is set
        ' and is not "0". The signature block reads them, and they are reset after each employee
        ' so an approval does not carry over to the next card.
        Dim _mgrCheck As String = Nothing
        Dim _mgrDate As String = Nothing
        ' One Document collects the whole run. The all-employees paths separate cards with
        ' Add(True) calls, and the single-employee path without ibmI replaces it with a new
        ' Document before writing anything.
        Dim pdf As New Document
        Dim TimeCardTableAdapter As New DataCache.MySQLTableAdapters.time_cardTableAdapter
        Dim TimeOffTableAdapter As New DataCache.MySQLTableAdapters.time_offTableAdapter
        Dim overtimeAdapter As New DataCache.MySQLTableAdapters.overtimeTableAdapter
        Dim constantsAdapter As New DataCache.MySQLTableAdapters.constantsTableAdapter
        Dim workcode_masterAdapter As New DataCache.MySQLTableAdapters.workcode_masterTableAdapter
        Dim timeoff_typesAdapter As New DataCache.MySQLTableAdapters.timeoff_typesTableAdapter
        Dim employeeAdapter As New DataCache.MySQLTableAdapters.employee_masterTableAdapter
        ' Gives direct lookups used throughout: the subordinate list, a change reason per punch
        ' and, in the ibmI path, employee names, export ids, workcode descriptions and the
        ' employee list.
        Dim dg As New DataCache.GenericDataRequests(Parameters.ConnString)
        ' Comma-separated employee ids returned for Parameters.EmployeeID. When set, it is pasted
        ' into the DataView filter as an in(...) list and is also split again for each row to
        ' decide whether that row prints.
        Dim _subOrdinateList As String
        Dim subList() As String
        Dim exportId As String

        Try
            ' The two halves mirror each other. The False side reads ds tables whose punch and
            ' time-off rows both use tm_ columns, and the True side reads Data tables whose
            ' time-off rows use to_ columns.
            If SharedServices.SharedParms._ibmI = False Then
                ' create the pay period
                Dim payRow As DataCache.MySQL.pay_periodRow

                ' pay_period is emptied and given exactly one row holding sdate and edate, so ds
                ' carries the chosen range when it is later handed to the TimeLoader constructor.
                ds.pay_period.Rows.Clear()
                payRow = ds.pay_period.Newpay_periodRow
                payRow.b_date = sdate
                payRow.e_date = edate
                ds.pay_period.Rows.Add(payRow)

                ' Clearing before filling leaves each lookup table holding one load's rows;
                ' employee_master is cleared here but filled later by whichever branch runs.
                ds.constants.Rows.Clear()
                ds.workcode_master.Rows.Clear()
                ds.timeoff_Types.Rows.Clear()
                ds.employee_master.Rows.Clear()

                constantsAdapter.Fill(ds.constants)
                workcode_masterAdapter.Fill(ds.workcode_master)
                timeoff_typesAdapter.Fill(ds.timeoff_types)

                ' The form-level PayrollSDate and PayrollEDate receive the same range before any
                ' loading, in every branch.
                PayrollSDate = sdate
                PayrollEDate = edate

                ' All-employees path: it loads punch, time-off and overtime rows for the range,
                ' then filters and orders the employee list and writes one card per qualifying
                ' employee.
                If CheckAllEmployees.Checked = True Then ' print everyone
                    ' These date fills run before the order is known. The Select Case on order
                    ' below fills time_card and time_off again with an order-specific query, and
                    ' overtime is filled again by pay type.
                    TimeCardTableAdapter.Fill_Date(ds.time_card, sdate, edate)
                    TimeOffTableAdapter.Fill_Date(ds.time_off, sdate, edate)
                    overtimeAdapter.Fill_Date(ds.overtime, sdate, edate)

                    ' The dialog's Order is used only when the dialog closes with OK; cancelling
                    ' keeps the default "EID". Only EID, ALPHA and WCID have a case below.
                    Dim orderPopup As New TimeCardPrintOrder

                    Dim order As String = "EID" ' set a default order
                    Dim popup As TimeCardPrintOrder = orderPopup
                    If popup.ShowDialog = DialogResult.OK Then
                        order = popup.Order
                    End If
                    popup = Nothing

                    ' A Nothing or empty result adds no restriction, because VB treats an empty
                    ' string as equal to Nothing in the <> tests below.
                    _subOrdinateList = dg.GetSubordinateList(Parameters.EmployeeID)

                    ' The view starts with only employees whose em_empp equals pt. The work-code
                    ' test narrows it further when the box is ticked and a work code is selected.
                    ' Both values are placed inside single quotes in the filter text.
                    employeeAdapter.Fill_EID(ds.employee_master)
                    Dim dv As DataView = ds.employee_master.DefaultView
                    dv.RowFilter = $"em_empp = '{pt}'"

                    If CheckWorkCode.Checked And ComboWorkCode.SelectedIndex <> -1 Then
                        dv.RowFilter &= $" and em_wcid = '{ComboWorkCode.SelectedValue}'"
                    End If

                    ' Each case sets the sort and adds the subordinate in(...) clause. Any other
                    ' value leaves the view with no sort and no subordinate restriction, and keeps
                    ' the plain date fills made above.
                    Select Case order
                        Case "EID"
                            dv.Sort = "em_export"
                            If _subOrdinateList <> Nothing Then dv.RowFilter &= $" and em_eid in({_subOrdinateList})"
                            dv.Sort = "em_export asc"
                            ' EID order refills punches and time off with the plain date queries,
                            ' and the view sorts employees by em_export ascending.
                            TimeCardTableAdapter.Fill_Date(ds.time_card, sdate, edate)
                            TimeOffTableAdapter.Fill_Date(ds.time_off, sdate, edate)
                        Case "ALPHA"
                            If _subOrdinateList <> Nothing Then dv.RowFilter &= $" and em_eid in({_subOrdinateList})"
                            dv.Sort = "em_lastname,em_firstname,em_eid"
                            ' ALPHA uses lastname-ordered fills and sorts employees by last name,
                            ' then first name, then id, so cards for identical names come out in
                            ' id order.
                            TimeCardTableAdapter.Fill_date_lastname(ds.time_card, sdate, edate)
                            TimeOffTableAdapter.Fill_Date_lastname(ds.time_off, sdate, edate)
                        Case "WCID"
                            dv.Sort = "em_wcid,em_lastname,em_eid"
                            If _subOrdinateList <> Nothing Then dv.RowFilter &= $" and em_eid in({_subOrdinateList})"
                            ' WCID uses work-code-ordered fills and groups employees by em_wcid,
                            ' then last name, then id.
                            TimeCardTableAdapter.Fill_Date_WCID(ds.time_card, sdate, edate)
                            TimeOffTableAdapter.Fill_Date_WCID(ds.time_off, sdate, edate)
                    End Select

                    ' Only the first character of the pay-type combo text matters; empty text
                    ' makes Substring throw and the Catch ends the run. For "S" the overtime fill
                    ' starts on the Sunday on or before sdate. DayOfWeek counts Sunday as 0, so a
                    ' Wednesday start (3) moves back three days and a Sunday start stays put.
                    ' Other types fill overtime from sdate.
                    Select Case ComboPRType.Text.Substring(0, 1)
                        Case "S"
                            overtimeAdapter.Fill_Date(ds.overtime, sdate.AddDays(CInt(sdate.DayOfWeek) * -1), edate)
                        Case Else
                            overtimeAdapter.Fill_Date(ds.overtime, sdate, edate)
                    End Select

                    ' Day cursor for the per-day loop. It is set back to sdate after each printed
                    ' card because the loop leaves it one day past edate.
                    Dim work_date As Date = sdate
                    ' g stays True until the first card is written. This suppresses the Add(True)
                    ' call before the first card and adds one before every later card.
                    Dim g As Boolean = True

                    For Each row As DataRowView In dv
                        Dim drv As DataRow = row.Row
                        Dim timecardFound As Boolean = False
                        Dim eid As Long = drv("em_eid")
                        ' Linear scan of all loaded punch rows for any row of this employee. When
                        ' none is found, the time-off rows get the same scan, and a hit in either
                        ' marks the employee as having time.
                        For Each record As DataCache.MySQL.time_cardRow In ds.time_card.Rows
                            If record.tm_eid = drv("em_eid") Then
                                timecardFound = True
                                Exit For
                            End If
                        Next
                        If timecardFound = False Then
                            For Each record As DataCache.MySQL.time_offRow In ds.time_off.Rows
                                If record.tm_eid = drv("em_eid") Then
                                    timecardFound = True
                                    Exit For
                                End If
                            Next
                        End If

                        ' With a subordinate list, this step replaces the scan result, and
                        ' timecardFound ends True only if the id equals one list entry. For the
                        ' list "3,7,9" and id 7, the first entry sets False and the second sets
                        ' True and stops. For the three known orders the view already holds only
                        ' listed ids. Listed employees with no rows therefore pass here and are
                        ' dropped only by the zero-hours check below. A list whose first entry is
                        ' empty skips this test.
                        If _subOrdinateList <> Nothing Then
                            subList = _subOrdinateList.Split(",")
                            If subList(0) <> Nothing Then
                                For Each s As String In subList
                                    If s <> drv("em_eid") Then
                                        timecardFound = False
                                    Else
                                        timecardFound = True
                                        Exit For
                                    End If
                                Next
                            End If
                        End If

                        ' Print Time Card
                        If timecardFound = True Then
                            Dim HoursRegular As Double = 0.0
                            Dim HoursOver As Double = 0.0
                            Dim HoursOff As Double = 0.0
                            Dim TotalHours As Double = 0.0
                            ' A TimeLoader built on ds and given pt and the shared Data tables
                            ' computes this employee's totals. RegularHours and OvertimeHours are
                            ' read only after GetEmployeeTimecard has run for this id.
                            Dim tl As New DataCache.TimeLoader(ds)
                            Dim hrs As String = Nothing

                            tl.prtype = pt
                            tl.TimeCard = Data.time_card
                            tl.TimeMaster = Data.time_master
                            tl.TimeOff = Data.time_off
                            tl.TotalTime = Data.total_time

                            tl.GetEmployeeTimecard(drv("em_eid"), ds)

                            ' Overtime is rounded to two decimals through FormatNumber, and the
                            ' total is the unrounded regular hours plus that figure. HoursOff
                            ' starts as only the rounding gap and grows later with each printed
                            ' time-off row. Example: regular 38.333 and overtime 2.5 give a
                            ' TotalHours of 40.833. Then 40.83 minus 38.333 minus 2.5 leaves
                            ' HoursOff at -0.003, which rounds to 0.00, so HoursRegular stays
                            ' 38.333.
                            HoursOver = FormatNumber(tl.OvertimeHours, 2)
                            TotalHours = tl.RegularHours + HoursOver
                            HoursOff = FormatNumber(TotalHours, 2) - tl.RegularHours - HoursOver
                            HoursRegular = tl.RegularHours - FormatNumber(HoursOff, 2)

                            Dim emp As DataCache.MySQL.employee_masterRow

                            ' Find looks the row up by the table's primary key. If no row comes
                            ' back, reading emp.em_lastname in the header throws and the Catch
                            ' ends the whole run.
                            emp = CType(ds.employee_master.Rows.Find(drv("em_eid")), DataCache.MySQL.employee_masterRow)


                            ' Employees whose computed total is zero are skipped before any
                            ' output, so no Add(True), header or manager reset happens for them.
                            ' Their approval fields are still Nothing, because only the day loop
                            ' sets them.
                            If TotalHours = 0 Then
                                Continue For
                            End If

                            If g = False Then
                                pdf.Add(True)
                            Else
                                g = False
                            End If

                            pdf.jL.Alignment = StringAlignment.Near
                            pdf.jC.Alignment = StringAlignment.Center
                            pdf.jR.Alignment = StringAlignment.Far


                            ' Header line: the export id in parentheses, then the trimmed last and
                            ' first name. Each punch line below is four Add calls with 25, 100,
                            ' 250 and 500 as the fourth argument, and only the last of the four
                            ' passes True as the final Boolean.
                            pdf.Add("Employee (" & drv("em_export") & ") " & emp.em_lastname.Trim & ", " & emp.em_firstname.Trim, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                            pdf.Add(15)
                            exportId = drv("em_export")
                            ' One pass per calendar day. work_date is midnight and edate is the
                            ' end day's last second, so a seven-day range gives seven passes.
                            ' Matching uses exact equality with tm_date, so a row appears only if
                            ' its date carries no time part.
                            Do Until work_date > edate

                                ' prHeader allows one day heading per day. A day with punches gets
                                ' "--Reg Hours--" and its time-off rows print under that heading.
                                ' Only a day with time off alone gets "--Off Hours--". Days with
                                ' neither get no heading but still get the spacing call at the end
                                ' of the pass.
                                Dim prHeader As Boolean = False
                                ' Every loaded punch row is checked on every day, so the work
                                ' grows with rows times days for each card.
                                For Each row2 As DataCache.MySQL.time_cardRow In ds.time_card.Rows

                                    If row2.tm_eid = drv("em_eid") And work_date = row2.tm_date Then

                                        If prHeader = False Then
                                            pdf.Add("--Reg Hours--  " & work_date, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                                            prHeader = True
                                        End If

                                        ' A missing in or out punch prints "---". Present punches
                                        ' use hh:mm tt, which is a two-digit 12-hour time with the
                                        ' AM/PM designator.
                                        Dim starttime As String = "---"
                                        Dim endtime As String = "---"
                                        If row2.Istm_inNull = False Then
                                            starttime = row2.tm_in.ToString("hh:mm tt")
                                        End If

                                        If row2.Istm_outNull = False Then
                                            endtime = row2.tm_out.ToString("hh:mm tt")
                                        End If

                                        pdf.Add(starttime, pdf.fCN10, Brushes.Black, 25, pdf.fCN10.GetHeight, pdf.jL, False)
                                        pdf.Add(endtime, pdf.fCN10, Brushes.Black, 100, pdf.fCN10.GetHeight, pdf.jL, False)

                                        ' Any approval value other than "0" overwrites the
                                        ' previous one. After the day loop, _mgrCheck therefore
                                        ' holds the approval from the last approved row visited.
                                        If row2.Istm_mgrchkNull = False Then
                                            If row2.tm_mgrchk <> "0" Then
                                                _mgrCheck = row2.tm_mgrchk
                                                _mgrDate = row2.tm_mgrts
                                            End If
                                        End If
                                        Dim Note As String = row2.tm_note
                                        Dim hasChgNote As Boolean
                                        Dim chgNote As String

                                        ' Take first 20 characters only
                                        If row2.wm_desc.Length > 20 Then
                                            Dim temp As String = row2.wm_desc
                                            temp = temp.Substring(0, 20)
                                            pdf.Add(temp.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                        Else
                                            pdf.Add(row2.wm_desc.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                        End If
                                        ' The row's hours print right-aligned with two decimals
                                        ' and end the punch line. Notes follow on their own lines
                                        ' at 250.
                                        pdf.Add(FormatNumber(row2.tm_hours, 2), pdf.fCN10, Brushes.Black, 500, pdf.fCN10.GetHeight, pdf.jR, True)

                                        hasChgNote = False
                                        ' One GetChangeReason call per punch row. A Nothing or
                                        ' empty reason counts as none, because the <> Nothing test
                                        ' treats an empty string as Nothing. A reason, when
                                        ' present, replaces the punch's own note.
                                        chgNote = dg.GetChangeReason(row2.tm_tid)

                                        If chgNote <> Nothing Then
                                            Dim temp As String

                                            ' Each pass prints the first 30 characters and removes
                                            ' them from the front of the note, and whatever
                                            ' is left prints on its own line. A 70-character note
                                            ' prints as lines
                                            ' of 30, 30 and 10 characters.
                                            Do While chgNote.Length > 30
                                                temp = chgNote.Substring(0, 30)
                                                pdf.Add(temp, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                                chgNote = chgNote.Substring(30)
                                            Loop

                                            If chgNote.Length > 0 Then
                                                pdf.Add(chgNote, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                            End If
                                            hasChgNote = True
                                        End If

                                        ' Without a change reason, a note of exactly one space
                                        ' prints "Mobile Punch" when tm_apptag is above zero, and
                                        ' nothing otherwise. Any other note prints cut to 20
                                        ' characters and trimmed when longer, or as is when 20 or
                                        ' shorter. An empty note is not " ", so it reaches the
                                        ' else branch and goes to Add as an empty string.
                                        If hasChgNote = False Then
                                            If Note = " " Then
                                                If row2.tm_apptag > 0 Then
                                                    Note = "Mobile Punch"
                                                    pdf.Add(Note, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                                End If
                                            Else
                                                If row2.tm_note.Length > 20 Then
                                                    Dim temp As String = row2.tm_note
                                                    temp = temp.Substring(0, 20)
                                                    pdf.Add(temp.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                                Else
                                                    pdf.Add(row2.tm_note, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                                End If
                                            End If
                                        End If
                                    End If
                                Next

                                ' Time-off rows for the day print dashes in the two time
                                ' positions, then the type description and the hours. Each row
                                ' adds its hours to HoursOff, so HoursOff ends as the rounding gap
                                ' plus all time off in the range.
                                For Each row2 As DataCache.MySQL.time_offRow In ds.time_off.Rows
                                    If row2.tm_eid = drv("em_eid") And row2.tm_date = work_date Then

                                        If prHeader = False Then
                                            pdf.Add("--Off Hours--  " & work_date, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                                            prHeader = True
                                        End If
                                        pdf.Add("---", pdf.fCN10, Brushes.Black, 25, pdf.fCN10.GetHeight, pdf.jL, False)
                                        pdf.Add("---", pdf.fCN10, Brushes.Black, 100, pdf.fCN10.GetHeight, pdf.jL, False)

                                        pdf.Add(row2.tt_desc.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                        HoursOff += row2.tm_hours
                                        pdf.Add(FormatNumber(row2.tm_hours, 2), pdf.fCN10, Brushes.Black, 500, pdf.fCN10.GetHeight, pdf.jR, True)
                                    End If
                                Next

                                ' The day advances after both scans. The spacing call runs after
                                ' every day, including days with nothing printed.
                                work_date = work_date.AddDays(1)
                                pdf.Add(5)
                            Loop

                            ' hrs starts as Nothing, which &= treats as an empty string. The four
                            ' labels and values are drawn as one block by the seven-argument Add
                            ' with 560, 75, 260 and 250. The time-off totals below use the same
                            ' call with 270 in place of 75.
                            hrs &= "Regular Hours" & vbCrLf & FormatNumber(HoursRegular, 2) & vbCrLf & vbCrLf &
                                    "Overtime Hours" & vbCrLf & FormatNumber(HoursOver, 2) & vbCrLf & vbCrLf &
                                    "Total Hours" & vbCrLf & FormatNumber(TotalHours, 2) & vbCrLf & vbCrLf &
                                    "Time Off Hours" & vbCrLf & FormatNumber(HoursOff, 2)
                            pdf.Add(hrs, pdf.fCN10, Brushes.Black, 560, 75, 260, 250, pdf.jL)

                            ' Print Time Off Totals
                            If HoursOff <> 0 Then
                                Dim stot As String = Nothing
                                Dim tol As New DataCache.TimeLoader(Parameters.ConnString, True, False)
                                Dim totot As New List(Of String)

                                ' A separate TimeLoader queries the totals for the range. Each
                                ' entry is split at commas: the part before the first comma prints
                                ' as the label and the next part as hours with two decimals. An
                                ' entry without a comma makes ss(1) throw.
                                totot = tol.GetTimeOffTotals(drv("em_eid"), sdate, edate)
                                If totot.Count > 0 Then
                                    For tcount As Integer = 0 To totot.Count - 1
                                        Dim ss() As String = CType(totot(tcount), String).Split(",")
                                        stot &= ss(0) & vbCrLf & FormatNumber(ss(1), 2) & vbCrLf & vbCrLf
                                    Next
                                    pdf.Add(stot, pdf.fCN10, Brushes.Black, 560, 270, 260, 250, pdf.jL)
                                End If
                            End If
                            pdf.Add(150)

                            ' The manager-approval constant is read once per card. When it is on,
                            ' a recorded approval prints the manager's name and date, and blank
                            ' signature and date lines follow in either case. When it is off, this
                            ' path prints no authorization lines at all.
                            Dim cst As New SharedServices.Constants(Parameters.ConnString)
                            Dim printAuth As Boolean = cst.ManagerApproval

                            If printAuth = True Then
                                If _mgrCheck <> Nothing Then

                                    Dim empAdapt As New DataCache.MySQLTableAdapters.employee_masterTableAdapter
                                    ' The adapter's EmployeeName lookup is tried first with the
                                    ' stored value. When that gives Nothing or empty, the loaded
                                    ' employee_master rows are searched for an em_export equal to
                                    ' the value and the first and last names are used. With no
                                    ' match, the line prints with an empty name.
                                    Dim mgrName As String = empAdapt.EmployeeName(_mgrCheck)

                                    If mgrName <> Nothing Then
                                        pdf.Add($"Authorized by: {empAdapt.EmployeeName(_mgrCheck)}", pdf.fCN10b, Brushes.Black, 300, pdf.fCN10b.GetHeight, pdf.jR, False)
                                        pdf.Add("Date: " & _mgrDate, pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)
                                        pdf.Add(15)
                                    Else
                                        For Each Rec As DataRow In ds.employee_master.Rows
                                            If Rec("em_export") = _mgrCheck Then
                                                mgrName = $"{Rec("em_firstname")} {Rec("em_lastname")}"
                                                Exit For
                                            End If
                                        Next
                                        pdf.Add($"Authorized by: {mgrName}", pdf.fCN10b, Brushes.Black, 300, pdf.fCN10b.GetHeight, pdf.jR, False)
                                        pdf.Add("Date: " & _mgrDate, pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)
                                        pdf.Add(15)
                                    End If
                                End If
                                pdf.Add("Authorized by: ___________________________________  ", pdf.fCN10b, Brushes.Black, 475, pdf.fCN10b.GetHeight, pdf.jR, False)
                                pdf.Add("Date: ______________", pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)
                            End If
                            ' Reset for the next employee. work_date must return to sdate, or the
                            ' next day loop would start past edate and print no days.
                            work_date = sdate
                            TotalHours = 0.0
                            HoursOff = 0.0
                        End If
                        ' Cleared for every employee in the view, printed or not.
                        _mgrCheck = Nothing
                        _mgrDate = Nothing
                    Next


                    ' Print runs once after all employees, even when none qualified. In that case
                    ' the Document holds nothing this method added.
                    pdf.Print(1, False, pname, False, Parameters.EmployeeID, view, False)
                Else  ' Print one employee

                    ' Single employee, non-ibmI: every employee row is loaded into ds so the
                    ' header can Find the name, while punches and time off are limited to the
                    ' selected id.
                    employeeAdapter.Fill(ds.Employee_master)

                    TimeCardTableAdapter.Fill_Employee_Date(ds.time_card, ComboEmployee.SelectedValue, sdate, edate)
                    TimeOffTableAdapter.Fill_Employee_Date(ds.time_off, ComboEmployee.SelectedValue, sdate, edate)

                    ' Same pay-type choice as the all-employees path: for "S", overtime loads from
                    ' the Sunday on or before sdate.
                    Select Case ComboPRType.Text.Substring(0, 1)
                        Case "S"
                            overtimeAdapter.Fill_Date(ds.overtime, sdate.AddDays(CInt(sdate.DayOfWeek) * -1), edate)
                        Case Else
                            overtimeAdapter.Fill_Date(ds.overtime, sdate, edate)
                    End Select

                    Dim da As New DataCache.Data.employee_masterDataTable
                    ' The selected row comes from the shared Data.employee_master, not from ds. If
                    ' that table lacks the id, drv is Nothing, the next line throws and the Catch
                    ' ends the run without printing.
                    Dim drv As DataRow = Data.employee_master.Rows.Find(ComboEmployee.SelectedValue)


                    Dim work_date As Date = sdate
                    Dim timecardFound As Boolean = False
                    Dim eid As Long = drv("em_eid")
                    ' Same presence scan as the all-employees path, but without the subordinate
                    ' check and without the zero-hours skip.
                    For Each record As DataCache.MySQL.time_cardRow In ds.time_card.Rows
                        If record.tm_eid = drv("em_eid") Then
                            timecardFound = True
                            Exit For
                        End If
                    Next
                    If timecardFound = False Then
                        For Each record As DataCache.MySQL.time_offRow In ds.time_off.Rows
                            If record.tm_eid = drv("em_eid") Then
                                timecardFound = True
                                Exit For
                            End If
                        Next
                    End If

                    ' Print Time Card
                    If timecardFound = True Then

                        Dim HoursRegular As Double = 0.0
                        Dim HoursOver As Double = 0.0
                        Dim HoursOff As Double = 0.0
                        Dim TotalHours As Double = 0.0
                        Dim hrs As String = Nothing
                        Dim tl As New DataCache.TimeLoader(ds)

                        tl.prtype = pt
                        tl.TimeCard = Data.time_card
                        tl.TimeMaster = Data.time_master
                        tl.TimeOff = Data.time_off
                        tl.TotalTime = Data.total_time

                        tl.GetEmployeeTimecard(drv("em_eid"), ds)

                        HoursOver = FormatNumber(tl.OvertimeHours, 2)
                        TotalHours = tl.RegularHours + HoursOver
                        HoursOff = FormatNumber(TotalHours, 2) - tl.RegularHours - HoursOver
                        HoursRegular = tl.RegularHours - FormatNumber(HoursOff, 2)

                        Dim emp As DataCache.MySQL.employee_masterRow

                        emp = CType(ds.employee_master.Rows.Find(drv("em_eid")), DataCache.MySQL.employee_masterRow)

                        ' A new Document replaces the one created at the start before anything is
                        ' written to it.
                        pdf = New Document

                        pdf.jL.Alignment = StringAlignment.Near
                        pdf.jC.Alignment = StringAlignment.Center
                        pdf.jR.Alignment = StringAlignment.Far


                        pdf.Add("Employee (" & drv("em_export") & ") " & emp.em_lastname.Trim & ", " & emp.em_firstname.Trim, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                        pdf.Add(15)
                        exportId = drv("em_export")
                        Do Until work_date > edate

                            Dim prHeader As Boolean = False
                            For Each row2 As DataCache.MySQL.time_cardRow In ds.time_card.Rows

                                If row2.tm_eid = drv("em_eid") And work_date = row2.tm_date Then

                                    If prHeader = False Then
                                        pdf.Add("--Reg Hours--  " & work_date, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                                        prHeader = True
                                    End If
                                    Dim starttime As String = "---"
                                    Dim endtime As String = "---"
                                    If row2.Istm_inNull = False Then
                                        starttime = row2.tm_in.ToString("hh:mm tt")
                                    End If

                                    If row2.Istm_outNull = False Then
                                        endtime = row2.tm_out.ToString("hh:mm tt")
                                    End If

                                    pdf.Add(starttime, pdf.fCN10, Brushes.Black, 25, pdf.fCN10.GetHeight, pdf.jL, False)
                                    pdf.Add(endtime, pdf.fCN10, Brushes.Black, 100, pdf.fCN10.GetHeight, pdf.jL, False)

                                    If row2.Istm_mgrchkNull = False Then
                                        If row2.tm_mgrchk <> "0" Then
                                            _mgrCheck = row2.tm_mgrchk
                                            _mgrDate = row2.tm_mgrts
                                        End If
                                    End If
                                    Dim Note As String = row2.tm_note
                                    Dim hasChgNote As Boolean
                                    Dim chgNote As String
                                    ' Take first 20 characters only
                                    If row2.wm_desc.Length > 20 Then
                                        Dim temp As String = row2.wm_desc
                                        temp = temp.Substring(0, 20)
                                        pdf.Add(temp.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                    Else
                                        pdf.Add(row2.wm_desc.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                    End If

                                    pdf.Add(FormatNumber(row2.tm_hours, 2), pdf.fCN10, Brushes.Black, 500, pdf.fCN10.GetHeight, pdf.jR, True)

                                    hasChgNote = False
                                    chgNote = dg.GetChangeReason(row2.tm_tid)

                                    If chgNote <> Nothing Then
                                        Dim temp As String
                                        ' Here the change reason prints once, cut to its first 20
                                        ' characters, instead of being wrapped in 30-character
                                        ' pieces as in the all-employees path.
                                        If chgNote.Length > 20 Then
                                            temp = chgNote.Substring(0, 20)
                                            pdf.Add(temp, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                        Else
                                            pdf.Add(chgNote, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                        End If
                                        hasChgNote = True
                                    End If

                                    If hasChgNote = False Then
                                        If Note = " " Then
                                            If row2.tm_apptag > 0 Then
                                                Note = "Mobile Punch"

                                                pdf.Add(Note, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)

                                            End If
                                        Else
                                            If row2.tm_note.Length > 20 Then
                                                Dim temp As String = row2.tm_note
                                                temp = temp.Substring(0, 20)
                                                pdf.Add(temp.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                            Else
                                                pdf.Add(row2.tm_note, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                            End If
                                        End If

                                    End If
                                End If
                            Next

                            For Each row2 As DataCache.MySQL.time_offRow In ds.time_off.Rows
                                If row2.tm_eid = drv("em_eid") And row2.tm_date = work_date Then

                                    If prHeader = False Then
                                        pdf.Add("--Off Hours--  " & work_date, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                                        prHeader = True
                                    End If
                                    pdf.Add("---", pdf.fCN10, Brushes.Black, 25, pdf.fCN10.GetHeight, pdf.jL, False)
                                    pdf.Add("---", pdf.fCN10, Brushes.Black, 100, pdf.fCN10.GetHeight, pdf.jL, False)


                                    pdf.Add(row2.tt_desc.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                    HoursOff += row2.tm_hours
                                    pdf.Add(FormatNumber(row2.tm_hours, 2), pdf.fCN10, Brushes.Black, 500, pdf.fCN10.GetHeight, pdf.jR, True)

                                End If
                            Next

                            work_date = work_date.AddDays(1)
                            pdf.Add(5)
                        Loop

                        hrs &= "Regular Hours" & vbCrLf & FormatNumber(HoursRegular, 2) & vbCrLf & vbCrLf &
                                "Overtime Hours" & vbCrLf & FormatNumber(HoursOver, 2) & vbCrLf & vbCrLf &
                                "Total Hours" & vbCrLf & FormatNumber(TotalHours, 2) & vbCrLf & vbCrLf &
                                "Time Off Hours" & vbCrLf & FormatNumber(HoursOff, 2)
                        pdf.Add(hrs, pdf.fCN10, Brushes.Black, 560, 75, 260, 250, pdf.jL)

                        ' Print Time Off Totals
                        If HoursOff <> 0 Then
                            Dim stot As String = Nothing
                            Dim tol As New DataCache.TimeLoader(Parameters.ConnString, True, False)
                            Dim totot As New List(Of String)

                            totot = tol.GetTimeOffTotals(drv("em_eid"), sdate, edate)

                            If totot.Count > 0 Then
                                For tcount As Integer = 0 To totot.Count - 1
                                    Dim ss() As String = CType(totot(tcount), String).Split(",")
                                    stot &= ss(0) & vbCrLf & FormatNumber(ss(1), 2) & vbCrLf & vbCrLf

                                Next
                                pdf.Add(stot, pdf.fCN10, Brushes.Black, 560, 270, 260, 250, pdf.jL)
                            End If
                        End If

                        pdf.Add(150)

                        ' This block does not consult the manager-approval constant. A recorded
                        ' approval always prints, and the blank signature and date lines follow in
                        ' every case.
                        If _mgrCheck <> Nothing Then

                            Dim empAdapt As New DataCache.MySQLTableAdapters.employee_masterTableAdapter
                            Dim mgrName As String = empAdapt.EmployeeName(_mgrCheck)

                            If mgrName <> Nothing Then
                                pdf.Add($"Authorized by: {empAdapt.EmployeeName(_mgrCheck)}", pdf.fCN10b, Brushes.Black, 300, pdf.fCN10b.GetHeight, pdf.jR, False)
                                pdf.Add("Date: " & _mgrDate, pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)
                                pdf.Add(15)
                            Else
                                For Each Rec As DataRow In ds.employee_master.Rows
                                    If Rec("em_export") = _mgrCheck Then
                                        mgrName = $"{Rec("em_firstname")} {Rec("em_lastname")}"
                                        Exit For
                                    End If
                                Next
                                pdf.Add($"Authorized by: {mgrName}", pdf.fCN10b, Brushes.Black, 300, pdf.fCN10b.GetHeight, pdf.jR, False)
                                pdf.Add("Date: " & _mgrDate, pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)
                                pdf.Add(15)
                            End If
                        End If

                        pdf.Add("Authorized by: ___________________________________  ", pdf.fCN10b, Brushes.Black, 475, pdf.fCN10b.GetHeight, pdf.jR, False)

                        pdf.Add("Date: ______________", pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)

                        If CheckAllEmployees.Checked = True Then
                            pdf.Add(True)
                            pdf.Add("  ", pdf.fCN10b, Brushes.Black, 50, pdf.fCN10b.GetHeight, pdf.jR, False)
                        End If

                        work_date = sdate
                        TotalHours = 0.0
                        HoursOff = 0.0
                    End If
                    _mgrCheck = Nothing
                    _mgrDate = Nothing

                    ' Print runs whether or not any time was found. With none, it receives the
                    ' Document from the start with nothing added here.
                    pdf.Print(1, False, pname, False, Parameters.EmployeeID, view, False)
                End If
            Else  ' for ibmI pds
                ' ibmI path: the employee table is defined here with the columns that the filters
                ' and sorts use, then filled by getEmployeeList. Rows and totals come from
                ' TimeLoader instances rather than table adapters.
                Dim tblEmp As New DataTable

                tblEmp.Columns.Add("em_eid", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_active", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_email", Type.GetType("System.String"))
                tblEmp.Columns.Add("em_password", Type.GetType("System.String"))
                tblEmp.Columns.Add("em_firstname", Type.GetType("System.String"))
                tblEmp.Columns.Add("em_lastname", Type.GetType("System.String"))
                tblEmp.Columns.Add("em_doh", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_admin", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_superuser", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_wcid", Type.GetType("System.String"))
                tblEmp.Columns.Add("em_card", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_jabber", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_allowedit", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_hrmgr", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_remoteaccess", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_wcadp", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_empp", Type.GetType("System.String"))
                tblEmp.Columns.Add("em_autotimeoff", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_autohours", Type.GetType("System.Int32"))
                tblEmp.Columns.Add("em_export", Type.GetType("System.Int32"))

                Dim pk(1) As DataColumn
                pk(1) = tblEmp.Columns("em_eid")
                tblEmp.PrimaryKey = pk

                PayrollSDate = sdate
                PayrollEDate = edate
                ' Only the single-employee branch reuses this loader; the all-employees branch
                ' replaces tld for each employee.
                Dim tld As New DataCache.TimeLoader(Parameters.ConnString, False, False)
                tld.ibmI = parms._ibmI

                If CheckAllEmployees.Checked = True Then

                    Dim orderPopup As New TimeCardPrintOrder

                    Dim order As String = "EID" ' set a default order
                    Dim popup As TimeCardPrintOrder = orderPopup
                    If popup.ShowDialog = DialogResult.OK Then
                        order = popup.Order
                    End If
                    popup = Nothing

                    _subOrdinateList = dg.GetSubordinateList(Parameters.EmployeeID)

                    ' getEmployeeList receives the empty table and its return value becomes
                    ' tblEmp. Its DefaultView is then filtered and sorted as in the non-ibmI path.
                    tblEmp = dg.getEmployeeList(tblEmp)
                    Dim dv As DataView = tblEmp.DefaultView
                    dv.RowFilter = $"em_empp = '{pt}'"

                    If CheckWorkCode.Checked And ComboWorkCode.SelectedIndex <> -1 Then
                        dv.RowFilter &= $" and em_wcid = '{ComboWorkCode.SelectedValue}'"
                    End If

                    ' Only the sort and the subordinate filter depend on the order here. Nothing
                    ' is reloaded, since each employee's rows are fetched per employee below.
                    ' ALPHA sorts by last name then id, without first name.
                    Select Case order
                        Case "EID"
                            dv.Sort = "em_export"
                            If _subOrdinateList <> Nothing Then dv.RowFilter &= $" and em_eid in({_subOrdinateList})"
                            dv.Sort = "em_export asc"
                        Case "ALPHA"
                            If _subOrdinateList <> Nothing Then dv.RowFilter &= $" and em_eid in({_subOrdinateList})"
                            dv.Sort = "em_lastname,em_eid"
                        Case "WCID"
                            dv.Sort = "em_wcid,em_lastname,em_eid"
                            If _subOrdinateList <> Nothing Then dv.RowFilter &= $" and em_eid in({_subOrdinateList})"
                    End Select

                    ' Day cursor shared by all employees and reset after each printed card.
                    Dim work_date As Date = sdate

                    For Each row As DataRowView In dv
                        Dim drv As DataRow = row.Row
                        Dim timecardFound As Boolean = False
                        Dim eid As Long = drv("em_eid")
                        ' A new loader with Reset set is built for each employee, only to answer
                        ' HasTimeRecords for this id over the range. The same subordinate override
                        ' as in the non-ibmI path then applies.
                        tld = New DataCache.TimeLoader(Parameters.ConnString, True, True)
                        tld.prtype = pt
                        tld.Reset = True
                        tld.TimeCard = Data.time_card
                        tld.TimeMaster = Data.time_master
                        tld.TimeOff = Data.time_off
                        tld.TotalTime = Data.total_time
                        tld.ibmI = parms._ibmI
                        tld.GetEmployeesWithTime(sdate, edate, drv("em_eid"))
                        timecardFound = tld.HasTimeRecords

                        If _subOrdinateList <> Nothing Then
                            subList = _subOrdinateList.Split(",")
                            If subList(0) <> Nothing Then
                                For Each s As String In subList
                                    If s <> drv("em_eid") Then
                                        timecardFound = False
                                    Else
                                        timecardFound = True
                                        Exit For
                                    End If
                                Next
                            End If
                        End If

                        ' Print Time Card
                        If timecardFound = True Then

                            Dim HoursRegular As Double = 0.0
                            Dim HoursOver As Double = 0.0
                            Dim HoursOff As Double = 0.0
                            Dim TotalHours As Double = 0.0
                            Dim hrs As String = Nothing
                            ' A second new loader with Reset loads the card itself. The day loop
                            ' then walks Data.time_card and Data.time_off, the same tables
                            ' assigned to the loader. There is no zero-hours skip here, so every
                            ' flagged employee gets a card.
                            tld = New DataCache.TimeLoader(Parameters.ConnString, True, True)
                            tld.Reset = True
                            tld.prtype = pt
                            tld.TimeCard = Data.time_card
                            tld.TimeMaster = Data.time_master
                            tld.TimeOff = Data.time_off
                            tld.TotalTime = Data.total_time
                            tld.ibmI = parms._ibmI

                            tld.GetEmployeeTimecard(drv("em_eid"), sdate, edate, False, False, False, 0, pt)

                            HoursOver = FormatNumber(tld.OvertimeHours, 2)
                            TotalHours = tld.RegularHours + HoursOver
                            HoursOff = FormatNumber(TotalHours, 2) - tld.RegularHours - HoursOver
                            HoursRegular = tld.RegularHours - FormatNumber(HoursOff, 2)
                            Dim empName As String = dg.EmployeeName(drv("em_eid"), False)

                            pdf.jL.Alignment = StringAlignment.Near
                            pdf.jC.Alignment = StringAlignment.Center
                            pdf.jR.Alignment = StringAlignment.Far


                            pdf.Add("Employee (" & drv("em_export") & ") " & empName, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                            pdf.Add(15)
                            exportId = drv("em_export")
                            ' Same per-day layout as the non-ibmI path. ibmI punch rows carry
                            ' tm_wcid rather than a description, so the description is looked up
                            ' for each row.
                            Do Until work_date > edate

                                Dim prHeader As Boolean = False
                                For Each row2 As DataCache.Data.time_cardRow In Data.time_card.Rows

                                    If row2.tm_eid = drv("em_eid") And work_date = row2.tm_date Then

                                        If prHeader = False Then
                                            pdf.Add("--Reg Hours--  " & work_date, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                                            prHeader = True
                                        End If
                                        Dim starttime As String = "---"
                                        Dim endtime As String = "---"
                                        If row2.Istm_inNull = False Then
                                            starttime = row2.tm_in.ToString("hh:mm tt")
                                        End If

                                        If row2.Istm_outNull = False Then
                                            endtime = row2.tm_out.ToString("hh:mm tt")
                                        End If

                                        pdf.Add(starttime, pdf.fCN10, Brushes.Black, 25, pdf.fCN10.GetHeight, pdf.jL, False)
                                        pdf.Add(endtime, pdf.fCN10, Brushes.Black, 100, pdf.fCN10.GetHeight, pdf.jL, False)

                                        If row2.Istm_mgrchkNull = False Then
                                            If row2.tm_mgrchk <> "0" Then
                                                _mgrCheck = row2.tm_mgrchk
                                                _mgrDate = row2.tm_mgrts
                                            End If
                                        End If
                                        Dim Note As String = row2.tm_note

                                        ' PadRight to 20 followed by Substring(0, 20) keeps the
                                        ' cut from failing on short text. "Shop" pads to 20 and
                                        ' trims back to "Shop", while a 25-character description
                                        ' keeps its first 20. The text uses fCN8 with fCN10's line
                                        ' height.
                                        pdf.Add(dg.WorkcodeDescription(row2.tm_wcid).PadRight(20, " ").Substring(0, 20).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                        pdf.Add(FormatNumber(row2.tm_hours, 2), pdf.fCN10, Brushes.Black, 500, pdf.fCN10.GetHeight, pdf.jR, True)

                                        Dim hasChgNote As Boolean = False
                                        Dim chgNote As String = dg.GetChangeReason(row2.tm_tid)
                                        If chgNote <> Nothing Then

                                            Dim temp As String
                                            ' Change reasons wrap in 30-character pieces and each
                                            ' piece is trimmed, so spaces at a cut point are
                                            ' dropped. The pieces use fCN8.
                                            Do While chgNote.Length > 30
                                                temp = chgNote.Substring(0, 30)

                                                pdf.Add(temp.PadRight(30, " ").Substring(0, 30).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN8.GetHeight, pdf.jL, True)
                                                chgNote = chgNote.Substring(30)
                                            Loop
                                            If chgNote.Length > 0 Then
                                                pdf.Add(chgNote.PadRight(30, " ").Substring(0, 30).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                            End If
                                            hasChgNote = True
                                        End If

                                        If hasChgNote = False Then
                                            ' Notes follow the same rules as in the non-ibmI path
                                            ' but are cut at 30 characters, not 20. Both the
                                            ' over-20 branch and the shorter branch pad and cut to
                                            ' 30, so a 25-character note prints whole.
                                            If Note = " " Then
                                                If row2.tm_appTag > 0 Then
                                                    Note = "Mobile Punch"
                                                    pdf.Add(Note.PadRight(30, " ").Substring(0, 30).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                                End If
                                            Else
                                                If row2.tm_note.Length > 20 Then
                                                    Dim temp As String = row2.tm_note
                                                    pdf.Add(temp.PadRight(30, " ").Substring(0, 30).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                                Else
                                                    pdf.Add(row2.tm_note.PadRight(30, " ").Substring(0, 30).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, True)
                                                End If
                                            End If
                                        End If
                                    End If
                                Next

                                ' ibmI time-off rows use to_ columns. Otherwise the handling
                                ' matches the non-ibmI time-off scan, including the addition to
                                ' HoursOff.
                                For Each row2 As DataCache.Data.time_offRow In Data.time_off.Rows
                                    If row2.to_eid = drv("em_eid") And row2.to_date = work_date Then

                                        If prHeader = False Then
                                            pdf.Add("--Off Hours--  " & work_date, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                                            prHeader = True
                                        End If
                                        pdf.Add("---", pdf.fCN10, Brushes.Black, 25, pdf.fCN10.GetHeight, pdf.jL, False)
                                        pdf.Add("---", pdf.fCN10, Brushes.Black, 100, pdf.fCN10.GetHeight, pdf.jL, False)


                                        pdf.Add(row2.to_desc.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                        HoursOff += row2.to_hours
                                        pdf.Add(FormatNumber(row2.to_hours, 2), pdf.fCN10, Brushes.Black, 500, pdf.fCN10.GetHeight, pdf.jR, True)

                                    End If
                                Next

                                work_date = work_date.AddDays(1)
                                pdf.Add(5)
                            Loop

                            hrs &= "Regular Hours" & vbCrLf & FormatNumber(HoursRegular, 2) & vbCrLf & vbCrLf &
                                    "Overtime Hours" & vbCrLf & FormatNumber(HoursOver, 2) & vbCrLf & vbCrLf &
                                    "Total Hours" & vbCrLf & FormatNumber(TotalHours, 2) & vbCrLf & vbCrLf &
                                    "Time Off Hours" & vbCrLf & FormatNumber(HoursOff, 2)
                            pdf.Add(hrs, pdf.fCN10, Brushes.Black, 560, 75, 260, 250, pdf.jL)

                            ' Print Time Off Totals
                            If HoursOff <> 0 Then
                                Dim stot As String = Nothing
                                Dim tol As New DataCache.TimeLoader(Parameters.ConnString, True, True)
                                Dim totot As New List(Of String)

                                totot = tol.GetTimeOffTotals(drv("em_eid"), sdate, edate)
                                If totot.Count > 0 Then
                                    For tcount As Integer = 0 To totot.Count - 1
                                        Dim ss() As String = CType(totot(tcount), String).Split(",")
                                        stot &= ss(0) & vbCrLf & FormatNumber(ss(1), 2) & vbCrLf & vbCrLf

                                    Next
                                    pdf.Add(stot, pdf.fCN10, Brushes.Black, 560, 270, 260, 250, pdf.jL)
                                End If
                            End If

                            pdf.Add(150)

                            Dim cst As New SharedServices.Constants(Parameters.ConnString)
                            Dim printAuth As Boolean = cst.ManagerApproval

                            ' Same approval rules as the non-ibmI all-employees path, except that
                            ' the printed manager name comes straight from dg.EmployeeName with no
                            ' fallback search.
                            If printAuth = True Then
                                If _mgrCheck <> Nothing Then

                                    Dim mgrName As String = dg.EmployeeName(_mgrCheck, True)

                                    pdf.Add($"Authorized by: {dg.EmployeeName(_mgrCheck, False)}", pdf.fCN10b, Brushes.Black, 300, pdf.fCN10b.GetHeight, pdf.jR, False)
                                    pdf.Add("Date: " & _mgrDate, pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)
                                    pdf.Add(15)
                                End If
                                pdf.Add("Authorized by: ___________________________________  ", pdf.fCN10b, Brushes.Black, 475, pdf.fCN10b.GetHeight, pdf.jR, False)
                                pdf.Add("Date: ______________", pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)
                            End If

                            ' Reset sits inside the printed branch; _mgrCheck is set only inside
                            ' it, so skipped employees leave nothing behind. The Add(True) call
                            ' follows every card here, so one also follows the last card.
                            work_date = sdate
                            TotalHours = 0.0
                            HoursOff = 0.0
                            _mgrCheck = Nothing
                            _mgrDate = Nothing
                            pdf.Add(True)
                        End If
                    Next

                    ' One Print after all employees, including when none qualified.
                    pdf.Print(1, False, pname, False, Parameters.EmployeeID, view, False)
                Else  ' Print one employee
                    ' Single employee, ibmI: reuses the loader created above, built with False,
                    ' False and no Reset, and asks it whether the selected id has time in the
                    ' range.
                    tld.TimeCard = Data.time_card
                    tld.TimeMaster = Data.time_master
                    tld.TimeOff = Data.time_off
                    tld.TotalTime = Data.total_time
                    tld.ibmI = parms._ibmI

                    tld.GetEmployeesWithTime(sdate, edate, ComboEmployee.SelectedValue)

                    Dim work_date As Date = sdate
                    Dim timecardFound As Boolean = False
                    timecardFound = tld.HasTimeRecords

                    ' Print Time Card
                    If timecardFound = True Then
                        Dim HoursRegular As Double = 0.0
                        Dim HoursOver As Double = 0.0
                        Dim HoursOff As Double = 0.0
                        Dim TotalHours As Double = 0.0
                        Dim hrs As String = Nothing

                        ' The settings are assigned again, now with prtype, before
                        ' GetEmployeeTimecard loads the card on the same loader.
                        tld.prtype = pt
                        tld.TimeCard = Data.time_card
                        tld.TimeMaster = Data.time_master
                        tld.TimeOff = Data.time_off
                        tld.TotalTime = Data.total_time
                        tld.ibmI = parms._ibmI
                        tld.GetEmployeeTimecard(ComboEmployee.SelectedValue, sdate, edate, False, False, False, 0, pt)

                        HoursOver = FormatNumber(tld.OvertimeHours, 2)
                        TotalHours = tld.RegularHours + HoursOver
                        HoursOff = FormatNumber(TotalHours, 2) - tld.RegularHours - HoursOver
                        HoursRegular = tld.RegularHours - FormatNumber(HoursOff, 2)

                        Dim empName As String = dg.EmployeeName(ComboEmployee.SelectedValue, False)

                        pdf.jL.Alignment = StringAlignment.Near
                        pdf.jC.Alignment = StringAlignment.Center
                        pdf.jR.Alignment = StringAlignment.Far


                        ' Name and export id come from dg lookups by the selected id, and
                        ' EmployeeExport is called again for exportId.
                        pdf.Add("Employee (" & dg.EmployeeExport(ComboEmployee.SelectedValue, False) & ") " & empName.Trim, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                        pdf.Add(15)
                        exportId = dg.EmployeeExport(ComboEmployee.SelectedValue, False)
                        Do Until work_date > edate

                            Dim prHeader As Boolean = False
                            For Each row2 As DataCache.Data.time_cardRow In Data.time_card.Rows

                                ' Rows are matched directly against ComboEmployee.SelectedValue,
                                ' since this branch has no employee row.
                                If row2.tm_eid = ComboEmployee.SelectedValue And work_date = row2.tm_date Then

                                    If prHeader = False Then
                                        pdf.Add("--Reg Hours--  " & work_date, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                                        prHeader = True
                                    End If
                                    Dim starttime As String = "---"
                                    Dim endtime As String = "---"
                                    If row2.Istm_inNull = False Then
                                        starttime = row2.tm_in.ToString("hh:mm tt")
                                    End If

                                    If row2.Istm_outNull = False Then
                                        endtime = row2.tm_out.ToString("hh:mm tt")
                                    End If

                                    pdf.Add(starttime, pdf.fCN10, Brushes.Black, 25, pdf.fCN10.GetHeight, pdf.jL, False)
                                    pdf.Add(endtime, pdf.fCN10, Brushes.Black, 100, pdf.fCN10.GetHeight, pdf.jL, False)

                                    If row2.Istm_mgrchkNull = False Then
                                        If row2.tm_mgrchk <> "0" Then
                                            _mgrCheck = row2.tm_mgrchk
                                            _mgrDate = row2.tm_mgrts
                                        End If
                                    End If
                                    Dim Note As String = row2.tm_note

                                    pdf.Add(dg.WorkcodeDescription(row2.tm_wcid).PadRight(20, " ").Substring(0, 20).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                    pdf.Add(FormatNumber(row2.tm_hours, 2), pdf.fCN10, Brushes.Black, 500, pdf.fCN10.GetHeight, pdf.jR, True)

                                    Dim hasChgNote As Boolean = False
                                    Dim chgNote As String = dg.GetChangeReason(row2.tm_tid)

                                    If chgNote <> Nothing Then
                                        ' Both branches print the same thing: the reason padded
                                        ' and cut to 30 characters, then trimmed, on one line.
                                        ' Anything past 30 characters is dropped.
                                        If chgNote.Length > 20 Then
                                            pdf.Add(chgNote.PadRight(30, " ").Substring(0, 30).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN8.GetHeight, pdf.jL, True)
                                            hasChgNote = True
                                        Else
                                            pdf.Add(chgNote.PadRight(30, " ").Substring(0, 30).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN8.GetHeight, pdf.jL, True)
                                            hasChgNote = True
                                        End If
                                    End If

                                    If hasChgNote = False Then
                                        If Note = " " Then
                                            If row2.tm_appTag > 0 Then
                                                Note = "Mobile Punch"

                                                ' Padding to 30 and cutting to 20 leaves "Mobile
                                                ' Punch" unchanged. This one line uses fCN10 with
                                                ' fCN8's height.
                                                pdf.Add(Note.PadRight(30, " ").Substring(0, 20).Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN8.GetHeight, pdf.jL, True)

                                            End If
                                        Else
                                            If row2.tm_note.Length > 20 Then
                                                Dim temp As String = row2.tm_note

                                                pdf.Add(temp.PadRight(30, " ").Substring(0, 30).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN8.GetHeight, pdf.jL, True)
                                            Else
                                                pdf.Add(row2.tm_note.PadRight(30, " ").Substring(0, 30).Trim, pdf.fCN8, Brushes.Black, 250, pdf.fCN8.GetHeight, pdf.jL, True)
                                            End If
                                        End If
                                    End If
                                End If
                            Next

                            For Each row2 As DataCache.Data.time_offRow In Data.time_off.Rows
                                If row2.to_eid = ComboEmployee.SelectedValue And row2.to_date = work_date Then

                                    If prHeader = False Then
                                        pdf.Add("--Off Hours--  " & work_date, pdf.fCN10b, Brushes.Black, 25, pdf.fCN10b.GetHeight, pdf.jL, True)
                                        prHeader = True
                                    End If
                                    pdf.Add("---", pdf.fCN10, Brushes.Black, 25, pdf.fCN10.GetHeight, pdf.jL, False)
                                    pdf.Add("---", pdf.fCN10, Brushes.Black, 100, pdf.fCN10.GetHeight, pdf.jL, False)


                                    pdf.Add(row2.to_desc.Trim, pdf.fCN10, Brushes.Black, 250, pdf.fCN10.GetHeight, pdf.jL, False)
                                    HoursOff += row2.to_hours
                                    pdf.Add(FormatNumber(row2.to_hours, 2), pdf.fCN10, Brushes.Black, 500, pdf.fCN10.GetHeight, pdf.jR, True)

                                End If
                            Next

                            work_date = work_date.AddDays(1)
                            pdf.Add(5)
                        Loop

                        hrs &= "Regular Hours" & vbCrLf & FormatNumber(HoursRegular, 2) & vbCrLf & vbCrLf &
                                "Overtime Hours" & vbCrLf & FormatNumber(HoursOver, 2) & vbCrLf & vbCrLf &
                                "Total Hours" & vbCrLf & FormatNumber(TotalHours, 2) & vbCrLf & vbCrLf &
                                "Time Off Hours" & vbCrLf & FormatNumber(HoursOff, 2)
                        pdf.Add(hrs, pdf.fCN10, Brushes.Black, 560, 75, 260, 250, pdf.jL)

                        ' Print Time Off Totals
                        If HoursOff <> 0 Then
                            Dim stot As String = Nothing
                            Dim tol As New DataCache.TimeLoader(Parameters.ConnString, True, True)
                            Dim totot As New List(Of String)

                            totot = tol.GetTimeOffTotals(ComboEmployee.SelectedValue, sdate, edate)
                            If totot.Count > 0 Then
                                For tcount As Integer = 0 To totot.Count - 1
                                    Dim ss() As String = CType(totot(tcount), String).Split(",")
                                    stot &= ss(0) & vbCrLf & FormatNumber(ss(1), 2) & vbCrLf & vbCrLf

                                Next
                                pdf.Add(stot, pdf.fCN10, Brushes.Black, 560, 270, 260, 250, pdf.jL)
                            End If

                        End If

                        pdf.Add(150)

                        Dim cst As New SharedServices.Constants(Parameters.ConnString)
                        Dim printAuth As Boolean = cst.ManagerApproval

                        ' Here the two outcomes exclude each other. With approval on, only a
                        ' recorded manager approval prints, or nothing when none was recorded.
                        ' With approval off, only the blank signature and date lines print.
                        If printAuth = True Then
                            If _mgrCheck <> Nothing Then

                                Dim mgrName As String = dg.EmployeeName(_mgrCheck, True)
                                pdf.Add($"Authorized by: {dg.EmployeeName(_mgrCheck, False)}", pdf.fCN10b, Brushes.Black, 300, pdf.fCN10b.GetHeight, pdf.jR, False)
                                pdf.Add("Date: " & _mgrDate, pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)
                                pdf.Add(15)

                            End If
                        Else
                            pdf.Add("Authorized by: ___________________________________  ", pdf.fCN10b, Brushes.Black, 475, pdf.fCN10b.GetHeight, pdf.jR, False)
                            pdf.Add("Date: ______________", pdf.fCN10b, Brushes.Black, 700, pdf.fCN10b.GetHeight, pdf.jR, True)
                        End If

                        ' Print is called only when the selected employee had time; otherwise this
                        ' branch ends without calling it.
                        pdf.Print(1, False, pname, False, Parameters.EmployeeID, view, False)
                        _mgrCheck = Nothing
                        _mgrDate = Nothing
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any exception from either path lands here. Every Print call comes after its loops,
            ' so a failure mid-report prints nothing. Err.Trap receives the exception, the form
            ' name and the label text given.
            Err.Trap(ex, Me.Name, "ButtonGnerate_Click", False)
        End Try

    End Sub

End Class
