Imports LineControls.LineControls

Partial Public Class nTimecardCreate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and prints a time card for each chosen employee over the period set by the two date
    ''' pickers. _ibmI picks the data source: the local branch fills IDB through table adapters, and
    ''' the IBM i branch works through TimeLoader and the Data tables. CheckAllEmployees then picks
    ''' either a batch over a filtered, sorted employee view or a single card for ComboEmployee.
    ''' Every card is built in the same order: header, one block per day, summary figures, time-off
    ''' balances, approval lines, then printing.
    ''' </summary>
    Private Sub ButtonGenerate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonGenerate.Click
        ' The picker date is taken without its time part, so PeriodStart is midnight of the
        ' chosen day.
        Dim PeriodStart As Date = DateTimePicker1.Value.Date
        ' PeriodEnd is the last second of the chosen day, so rows dated on that day fall inside
        ' the period and the day loop includes it.
        Dim PeriodEnd As Date = DateTimePicker2.Value.Date.AddDays(1).AddSeconds(-1)

        ' data
        Dim IDB As New DataCache.MySQL
        ' Approval values live outside the employee loop, so they must be cleared for each
        ' employee below.
        Dim mgrAppID As String = Nothing
        ' The timestamp is printed as stored, after "Date: ", beside the approver's name. It is
        ' never parsed as a date, so any text in tm_mgrts appears as is.
        Dim mgrAppTS As String = Nothing

        ' table adapters
        Dim TCTA As New DataCache.MySQLTableAdapters.time_cardTableAdapter
        ' Each adapter fills one table of IDB. CTA, WMTA and TTA fill lookup tables once per
        ' click. The time_card, time_off and overtime adapters use a different query in each path,
        ' chosen by the print order or by the selected employee.
        Dim TOTA As New DataCache.MySQLTableAdapters.time_offTableAdapter
        Dim OTTA As New DataCache.MySQLTableAdapters.overtimeTableAdapter
        Dim CTA As New DataCache.MySQLTableAdapters.constantsTableAdapter
        Dim WMTA As New DataCache.MySQLTableAdapters.workcode_masterTableAdapter
        Dim TTA As New DataCache.MySQLTableAdapters.timeoff_typesTableAdapter
        ' EMTA loads employee_master in two ways: Fill_EID for the all-employees batch and Fill
        ' for a single card. In both cases the rows must carry em_eid, em_export and the name
        ' columns that are read below.
        Dim EMTA As New DataCache.MySQLTableAdapters.employee_masterTableAdapter

        ' GDR is built from the connection string alone and is used by every path. It supplies the
        ' subordinate list, change reasons and, on IBM i, the employee list, names, export numbers
        ' and work code descriptions.
        Dim GDR As New DataCache.GenericDataRequests(Parameters.ConnString)

        ' Everything runs inside one Try. An exception in any card ends the whole run at the
        ' Catch, and no later employee is processed.
        Try
            ' The local branch reads typed MySQL tables from IDB. The IBM i branch builds its
            ' employee table in memory and reads time rows from Data.time_card and Data.time_off.
            If SharedServices.SharedParms._ibmI = False Then
                ' get time card info
                IDB.pay_period.Rows.Clear()
                ' The pay_period table is cleared first, so it holds only this run's period row.
                Dim npp As DataCache.MySQL.pay_periodRow = IDB.pay_period.Newpay_periodRow
                ' b_date and e_date take the same midnight and last-second bounds that every
                ' Fill_Date call below uses. The stored period and the loaded rows therefore cover
                ' the same range.
                npp.b_date = PeriodStart
                npp.e_date = PeriodEnd
                ' The row is not read again in this method. IDB, which holds it, is handed to each
                ' local TimeLoader below.
                IDB.pay_period.Rows.Add(npp)

                ' get constants
                IDB.constants.Rows.Clear()
                ' The lookup tables are cleared before Fill so rows from an earlier click do not
                ' remain.
                IDB.workcode_master.Rows.Clear()
                IDB.timeoff_types.Rows.Clear()
                ' employee_master is cleared here but filled later, in each sub-path, because the
                ' batch and single-card paths use different queries.
                IDB.employee_master.Rows.Clear()
                ' The Fill calls run only after the Clear calls. Without the clearing, rows from
                ' an earlier click would stay and a second run would see duplicated lookup rows.
                CTA.Fill(IDB.constants)
                WMTA.Fill(IDB.workcode_master)
                TTA.Fill(IDB.timeoff_types)

                ' save period dates
                PayrollSDate = PeriodStart
                ' These are the only values in the local branch that outlive the click, apart from
                ' pname. They are set before any card is built, so they are in place even if a
                ' later card fails.
                PayrollEDate = PeriodEnd

                ' Checked means a batch run over the filtered employee view. Unchecked means one
                ' card for the employee in ComboEmployee.
                If CheckAllEmployees.Checked Then
                    ' The order dialog is shown modally. Its Order value must be one of "EID",
                    ' "ALPHA" or "WCID". Any other value matches no Case below, so neither the
                    ' sort, the subordinate filter nor the time tables are set for the run.
                    Dim fsort As New TimeCardPrintOrder
                    ' Cancelling the order dialog keeps the "EID" order.
                    Dim fsortstring As String = "EID"
                    With fsort
                        If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                            fsortstring = .Order
                        End If
                    End With

                    ' The list is comma separated and is placed inside an "in(...)" filter. In VB
                    ' both Nothing and an empty string compare equal to Nothing, so either one
                    ' leaves the view unfiltered by subordinate.
                    Dim emplst As String = GDR.GetSubordinateList(Parameters.EmployeeID)

                    ' All employees are loaded, and the narrowing to pay type, work code and
                    ' subordinates happens only in the view's RowFilter, not in the query.
                    EMTA.Fill_EID(IDB.employee_master)
                    ' The filter and sort are set on the table's DefaultView. The For Each below
                    ' walks that same view, so it sees only filtered rows in sorted order.
                    Dim ieeview As DataView = IDB.employee_master.DefaultView
                    ' pt is quoted straight into the filter expression. Only employees whose
                    ' em_empp equals it are listed.
                    ieeview.RowFilter = String.Format("em_empp = '{0}'", pt)
                    ' The work code condition is added only when the box is checked and an item is
                    ' selected. SelectedValue is quoted into the filter the same way as pt.
                    If CheckWorkCode.Checked And ComboWorkCode.SelectedIndex <> -1 Then
                        ' The condition is appended with " and ". Example: pt "W" and work code
                        ' "10" give em_empp = 'W' and em_wcid = '10'.
                        ieeview.RowFilter += String.Format(" and em_wcid = '{0}'", ComboWorkCode.SelectedValue)
                    End If
                    ' Each order fills the time tables with its own query, but the card order
                    ' comes from ieeview.Sort, because rows are matched by id below.
                    Select Case fsortstring
                        Case "EID"
                            ' Sort is assigned twice in this case. Only the later "em_export asc"
                            ' is in effect, and since ascending is the DataView default, both give
                            ' the same order.
                            ieeview.Sort = "em_export"
                            ' The list is placed as is inside in(...). Example: a list "12,15,20"
                            ' adds " and em_eid in(12,15,20)", so only those ids stay in the view.
                            If emplst <> Nothing Then ieeview.RowFilter += String.Format(" and em_eid in({0})", emplst)
                            ieeview.Sort = "em_export asc"
                            ' Fill_Date loads every employee's time rows in the period, not just
                            ' those in the view. Example: the 1st to the 15th loads rows from the
                            ' 1st at 00:00:00 through the 15th at 23:59:59.
                            TCTA.Fill_Date(IDB.time_card, PeriodStart, PeriodEnd)
                            TOTA.Fill_Date(IDB.time_off, PeriodStart, PeriodEnd)
                        Case "ALPHA"
                            If emplst <> Nothing Then ieeview.RowFilter += String.Format(" and em_eid in({0})", emplst)
                            ' Employees with the same last name are kept in id order by the second
                            ' sort key.
                            ieeview.Sort = "em_lastname,em_eid"
                            TCTA.Fill_date_lastname(IDB.time_card, PeriodStart, PeriodEnd)
                            TOTA.Fill_Date_lastname(IDB.time_off, PeriodStart, PeriodEnd)
                        Case "WCID"
                            ' Cards are grouped by work code, then by last name and id within each
                            ' group.
                            ieeview.Sort = "em_wcid,em_lastname,em_eid"
                            If emplst <> Nothing Then ieeview.RowFilter += String.Format(" and em_eid in({0})", emplst)
                            TCTA.Fill_Date_WCID(IDB.time_card, PeriodStart, PeriodEnd)
                            TOTA.Fill_Date_WCID(IDB.time_off, PeriodStart, PeriodEnd)
                    End Select

                    ' Only the first character of the pay type text is tested. Empty text makes
                    ' Substring throw, and the Catch below handles it.
                    Select Case ComboPRType.Text.Substring(0, 1)
                        ' The test uses the combo's displayed text, not its value, so the list
                        ' text must begin with the letter that is tested.
                        Case "S"
                            ' For pay types whose text starts with "S", overtime rows are loaded
                            ' from the Sunday on or before the period start, because DayOfWeek
                            ' counts Sunday as 0. Example: a Wednesday start (DayOfWeek 3) moves
                            ' back 3 days to Sunday, and a Sunday start is unchanged.
                            OTTA.Fill_Date(IDB.overtime, PeriodStart.AddDays(PeriodStart.DayOfWeek * -1), PeriodEnd)
                        Case Else
                            ' For other pay types, overtime rows are loaded for the period itself,
                            ' with no extension back to the week's start.
                            OTTA.Fill_Date(IDB.overtime, PeriodStart, PeriodEnd)
                    End Select

                    ' tdate is declared once for the whole employee loop and reset to PeriodStart
                    ' after each printed card. Without that reset every later card would start
                    ' past PeriodEnd and print no days.
                    Dim tdate As Date = PeriodStart
                    ' Each DataRowView is taken from the filtered, sorted view, so cards print in
                    ' the order chosen in the dialog.
                    For Each irv As DataRowView In ieeview
                        ' irv.Row gives the underlying DataRow. All column reads below go through
                        ' it by name.
                        Dim irow As DataRow = irv.Row
                        ' OKToPrt becomes True only when some loaded time_card or time_off row has
                        ' this employee's id. Each check scans every loaded row.
                        Dim OKToPrt As Boolean = False
                        Dim empid As Long = irow("em_eid")
                        ' look for entry in time card
                        For Each crow As DataCache.MySQL.time_cardRow In IDB.time_card.Rows
                            ' The scan stops at the first matching row, so a long time_card table
                            ' is walked at most once per employee for this check.
                            If crow.tm_eid = irow("em_eid") Then
                                OKToPrt = True
                                Exit For
                            End If
                        Next
                        ' time_off is scanned only when no punch row matched. An employee with
                        ' time off alone still qualifies.
                        If Not OKToPrt Then
                            For Each trow As DataCache.MySQL.time_offRow In IDB.time_off.Rows
                                If trow.tm_eid = irow("em_eid") Then
                                    OKToPrt = True
                                    Exit For
                                End If
                            Next
                        End If
                        ' empid is a lined list?
                        If emplst <> Nothing Then
                            ' When a subordinate list exists, membership in it alone decides
                            ' OKToPrt. It replaces the result of the time-row checks above.
                            Dim ss As String() = emplst.Split(",")
                            ' If the list begins with a comma, ss(0) is empty and equals Nothing.
                            ' The membership loop is then skipped and the time-row result stands.
                            If ss(0) <> Nothing Then
                                For Each emp As String In ss
                                    ' The loop ends True only when an entry equals this id.
                                    ' Example: with the list "12,15,20", id 15 sets False at 12,
                                    ' then True at 15 and stops, while id 7 ends False. A listed
                                    ' employee passes even with no time rows, so a card can print
                                    ' with empty days.
                                    If emp <> irow("em_eid") Then
                                        OKToPrt = False
                                    Else
                                        OKToPrt = True
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                        ' Everything from here to the printer call builds and prints one card. The
                        ' totals and the document are declared inside this block, so each card
                        ' starts from zero.
                        If OKToPrt Then
                            ' These four figures feed only the summary box. The per-row hours
                            ' printed in the day lines are formatted separately and are not summed
                            ' into dregtime or dottime.
                            Dim dregtime As Double = 0.0
                            Dim dottime As Double = 0.0
                            Dim dofftime As Double = 0.0
                            Dim dtimecardtotals As Double = 0.0
                            Dim doc As Document
                            ' The summary figures come from the loader, while the day lines below
                            ' come from the time tables in IDB.
                            Dim tloader As New DataCache.TimeLoader(IDB)
                            ' fmessage starts as Nothing, and the &= below turns it into the
                            ' summary text. Nothing concatenates as an empty string in VB.
                            Dim fmessage As String = Nothing
                            ' The loader receives the pay type and the four Data tables before
                            ' GetEmployeeTimecard runs. RegularHours and OvertimeHours are read
                            ' only after that call.
                            tloader.prtype = pt
                            tloader.TimeCard = Data.time_card
                            tloader.TimeMaster = Data.time_master
                            tloader.TimeOff = Data.time_off
                            tloader.TotalTime = Data.total_time
                            ' irow("em_eid") is passed as the id, with IDB as the data source, so
                            ' the loader works from the same period and lookup rows filled above.
                            tloader.GetEmployeeTimecard(irow("em_eid"), IDB)
                            ' Overtime is rounded to two places through FormatNumber and converted
                            ' back to Double, so the summary uses the same figure that is printed.
                            dottime = FormatNumber(tloader.OvertimeHours, 2)
                            ' The total adds unrounded regular hours to the already rounded
                            ' overtime. Example: 37.456 + 2.5 gives 39.956.
                            dtimecardtotals = tloader.RegularHours + dottime
                            ' dofftime starts as the rounding residue of the total, not as time
                            ' off; the time-off rows add to it later in the day loop. Example:
                            ' RegularHours 37.456 and OvertimeHours 2.5 give a total of 39.956,
                            ' which rounds to 39.96, so dofftime starts at 0.004.
                            dofftime = FormatNumber(dtimecardtotals, 2) - tloader.RegularHours - dottime
                            ' Regular hours lose only the rounded residue. In the example
                            ' FormatNumber(0.004, 2) is 0.00, so dregtime stays 37.456 and prints
                            ' as 37.46.
                            dregtime = tloader.RegularHours - FormatNumber(dofftime, 2)

                            ' Rows.Find needs a primary key on employee_master. If the id is not
                            ' found, emprow is Nothing, the name access throws, and the Catch
                            ' below handles it.
                            Dim emprow As DataCache.MySQL.employee_masterRow = IDB.employee_master.Rows.Find(irow("em_eid"))
                            ' A new Document is made for each employee, so each card is printed as
                            ' a separate job.
                            doc = New Document
                            ' The three alignment settings are the formats passed as the last
                            ' argument of Add: jL for left-aligned text and jR for right-aligned
                            ' figures.
                            doc.jL.Alignment = StringAlignment.Near
                            doc.jC.Alignment = StringAlignment.Center
                            doc.jR.Alignment = StringAlignment.Far
                            ' The header shows the export number, then the trimmed last and first
                            ' names.
                            doc.Add("Employee (" & irow("em_export") & ") " & emprow.em_lastname.Trim & ", " & emprow.em_firstname.Trim, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                            ' The single-number Add calls sit between sections: 15 after the
                            ' header and after an approver line, 5 after each day and 150 before
                            ' the approval lines.
                            doc.Add(15)
                            Dim exporteeid As String = irow("em_export")
                            ' Walks one day at a time from PeriodStart to PeriodEnd. tdate is
                            ' always midnight, so a row matches its day only when tm_date carries
                            ' no time part.
                            While tdate <= PeriodEnd
                                ' add day to print}
                                Dim first As Boolean = False
                                ' The whole time_card table is scanned for every day. A period of
                                ' d days therefore walks the table d times per card.
                                For Each crow As DataCache.MySQL.time_cardRow In IDB.time_card.Rows
                                    ' Both the employee id and the exact date must match. Rows of
                                    ' other employees loaded by Fill_Date are passed over here.
                                    If crow.tm_eid = irow("em_eid") And tdate = crow.tm_date Then
                                        ' first is shared by the punch loop and the time-off loop,
                                        ' so each day gets only one header. A day with punches
                                        ' lists its time off under "--Reg Hours--". "--Off
                                        ' Hours--" appears only for days that have time off alone.
                                        If Not first Then
                                            ' Joining a Date to a string uses VB's conversion,
                                            ' which leaves out the time part when it is midnight.
                                            ' Only the date appears after the label.
                                            doc.Add("--Reg Hours--  " & tdate, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                            first = True
                                        End If
                                        ' The "---" defaults stay when the punch is null, so a
                                        ' missing in or out time still fills its column.
                                        Dim t1 As String = "---"
                                        Dim t2 As String = "---"
                                        ' A null punch prints "---". Times use a 12-hour clock
                                        ' with AM/PM.
                                        If Not crow.Istm_inNull Then t1 = crow.tm_in.ToString("hh:mm tt")
                                        If Not crow.Istm_outNull Then t2 = crow.tm_out.ToString("hh:mm tt")
                                        doc.Add(t1, doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL, False)
                                        ' The four columns of a row use the horizontal values 25,
                                        ' 100, 250 and 500 for in, out, description and hours. The
                                        ' time-off rows below use the same values.
                                        doc.Add(t2, doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL, False)
                                        ' The approver kept is the last row with a non-"0"
                                        ' tm_mgrchk among this employee's rows in the period. A
                                        ' null or "0" leaves any earlier value in place.
                                        If Not crow.Istm_mgrchkNull Then
                                            ' Only rows with a value other than "0" change the
                                            ' approver. On a card with several approved rows, the
                                            ' last one met in table order wins.
                                            If crow.tm_mgrchk <> "0" Then
                                                mgrAppID = crow.tm_mgrchk
                                                mgrAppTS = crow.tm_mgrts
                                            End If
                                        End If
                                        ' The note is copied before any change-reason check, so
                                        ' the "Mobile Punch" text only replaces the copy, never
                                        ' the row.
                                        Dim note As String = crow.tm_note
                                        ' Descriptions longer than 20 characters are cut to 20 and
                                        ' then trimmed. Example: "Maintenance Department" prints
                                        ' as "Maintenance Departme".
                                        If crow.wm_desc.Length > 20 Then
                                            Dim wd As String = crow.wm_desc
                                            wd = wd.Substring(0, 20)
                                            doc.Add(wd.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                        Else
                                            doc.Add(crow.wm_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                        End If
                                        ' Each row passes False on every column except the last,
                                        ' which passes True.
                                        doc.Add(FormatNumber(crow.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                        ' A printed change reason takes the place of the note. The
                                        ' note prints only when no reason was found.
                                        Dim printedfmessage As Boolean = False
                                        ' GetChangeReason is called once per punch row, keyed by
                                        ' tm_tid. An empty result equals Nothing in VB, so it
                                        ' counts as no reason.
                                        Dim fm As String = GDR.GetChangeReason(crow.tm_tid)
                                        If fm <> Nothing Then
                                            ' The change reason is printed in lines of up to 30
                                            ' characters, each ending its own row. Whatever is
                                            ' left after the loop goes on a final line.
                                            While fm.Length > 30
                                                ' Example: a 65-character reason prints as lines of
                                                ' 30, 30 and 5. A 60-character reason prints as two
                                                ' lines of 30, because the loop stops once exactly
                                                ' 30 remain.
                                                Dim s = fm.Substring(0, 30)
                                                doc.Add(s, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                fm = fm.Substring(30)
                                            End While
                                            If fm.Length > 0 Then
                                                doc.Add(fm, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                            End If
                                            ' The flag is set even when the reason printed on
                                            ' several lines, so the note is skipped for that row.
                                            printedfmessage = True
                                        End If
                                        If Not printedfmessage Then
                                            ' A note of exactly one space counts as blank, and
                                            ' only then is a tm_apptag above zero labelled "Mobile
                                            ' Punch". An empty note is not treated as blank and
                                            ' goes to the branch below.
                                            If note = " " Then
                                                ' A zero or negative tm_apptag leaves a one-space
                                                ' note unprinted, and the row then ends at its hours
                                                ' column.
                                                If crow.tm_apptag > 0 Then
                                                    note = "Mobile Punch"
                                                    doc.Add(note, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                End If
                                            Else
                                                ' Notes longer than 20 characters are cut to 20 and
                                                ' trimmed. Shorter notes, including empty ones, are
                                                ' printed untrimmed as they stand.
                                                If crow.tm_note.Length > 20 Then
                                                    Dim newnote As String = crow.tm_note
                                                    newnote = newnote.Substring(0, 20)
                                                    doc.Add(newnote.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                Else
                                                    doc.Add(crow.tm_note, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                End If
                                            End If
                                        End If
                                    End If
                                Next
                                ' Time-off rows for the same day follow the punch rows, so on a
                                ' mixed day they appear under the same header, after the punches.
                                For Each orow As DataCache.MySQL.time_offRow In IDB.time_off.Rows
                                    If orow.tm_eid = irow("em_eid") And orow.tm_date = tdate Then
                                        If Not first Then
                                            doc.Add("--Off Hours--  " & tdate, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                            first = True
                                        End If
                                        ' add record to print
                                        doc.Add("---", doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL, False)
                                        ' Time-off rows have no punch times, so both time columns
                                        ' get "---" to keep the description and hours in their
                                        ' columns.
                                        doc.Add("---", doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL, False)
                                        doc.Add(orow.tt_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                        ' The sum adds each row's unrounded hours to the rounding
                                        ' residue. Example: a residue of 0.004 plus rows of 8 and
                                        ' 4 gives 12.004, which prints as 12.00.
                                        dofftime += orow.tm_hours
                                        ' Each row's hours print to two decimals, but dofftime
                                        ' keeps the full value, so the printed total can differ
                                        ' from the sum of printed rows.
                                        doc.Add(FormatNumber(orow.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                    End If
                                Next
                                ' The day step comes after both scans. Moving it earlier would
                                ' match the rows of the following day to this header.
                                tdate = tdate.AddDays(1)
                                ' The spacing is added after every day in the period, including
                                ' days with no rows, so empty days still take up space on the
                                ' card.
                                doc.Add(5)
                            End While
                            ' save off book summaries
                            fmessage &= "Regular Hours" & vbCrLf & FormatNumber(dregtime, 2) & vbCrLf & vbCrLf & "Overtime Hours" & vbCrLf & FormatNumber(dottime, 2) & vbCrLf & vbCrLf & "Total Hours" & vbCrLf & FormatNumber(dtimecardtotals, 2) & vbCrLf & vbCrLf & "Time Off Hours" & vbCrLf & FormatNumber(dofftime, 2)
                            ' The summary is one multi-line string of four label and value pairs,
                            ' each value to two decimals. It is added through an Add overload with
                            ' extra placement numbers: 560 and 75 here, and 560 and 270 for the
                            ' balances.
                            doc.Add(fmessage, doc.fCN10, Brushes.Black, 560, 75, 260, 250, doc.jL)
                            ' get time off totals
                            If dofftime <> 0.0 Then
                                ' Balances are fetched only when the period's time-off figure is
                                ' not zero.
                                Dim toMessage As String = Nothing
                                ' dofftime includes the rounding residue, so a card with no time
                                ' off but a residue such as 0.004 still fetches balances. The
                                ' balance loader takes the connection string and the flags True
                                ' and False here.
                                Dim GTT As New DataCache.TimeLoader(Parameters.ConnString, True, False)
                                Dim lis As New List(Of String)
                                ' Each entry is read as a name and an hours value separated by a
                                ' comma. An entry without a comma, or with non-numeric hours,
                                ' throws, and the Catch below handles it.
                                lis = GTT.GetTimeOffTotals(irow("em_eid"), PeriodStart, PeriodEnd)
                                ' An empty list adds nothing, so no balance block appears even
                                ' though the fetch ran.
                                If lis.Count > 0 Then
                                    For x = 0 To lis.Count - 1
                                        Dim n() As String = lis(x).Split(",")
                                        ' Each entry becomes its name, the value to two decimals,
                                        ' and a blank line. Example: "Vacation,12.5" adds
                                        ' "Vacation", then "12.50", then an empty line.
                                        toMessage &= n(0) & vbCrLf & FormatNumber(n(1), 2) & vbCrLf & vbCrLf
                                    Next
                                    ' The balances go in the same column as the summary box, lower
                                    ' on the page, as a single multi-line block.
                                    doc.Add(toMessage, doc.fCN10, Brushes.Black, 560, 270, 260, 250, doc.jL)
                                End If
                            End If
                            ' This larger gap is added whether or not any approval lines follow.
                            doc.Add(150)

                            ' Constants are read again for each printed card.
                            Dim C As New SharedServices.Constants(Parameters.ConnString)
                            ' When ManagerApproval is off, the batch local path prints neither a
                            ' recorded approver nor the blank signature lines.
                            If C.ManagerApproval Then
                                ' The id is first resolved through EmployeeName. When that returns
                                ' Nothing, it is matched against em_export in the loaded
                                ' employees. If neither finds a name, the line prints "Authorized
                                ' by: " with no name.
                                If mgrAppID <> Nothing Then
                                    ' A separate adapter is used for the name lookup, so
                                    ' employee_master in IDB is not refilled by it.
                                    Dim EMTAL As New DataCache.MySQLTableAdapters.employee_masterTableAdapter
                                    Dim en As String = EMTAL.EmployeeName(mgrAppID)
                                    If en <> Nothing Then
                                        ' EmployeeName is called a second time here to build the
                                        ' printed line, with the same id as the check above.
                                        doc.Add(String.Format("Authorized by: {0}", EMTAL.EmployeeName(mgrAppID)), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR, False)
                                        doc.Add("Date: " & mgrAppTS, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                        doc.Add(15)
                                    Else
                                        ' The fallback walks the employee_master rows in IDB,
                                        ' which hold all employees from Fill_EID, not only those
                                        ' in the filtered view.
                                        For Each er As DataRow In IDB.employee_master.Rows
                                            If er("em_export") = mgrAppID Then
                                                en = String.Format("{0} {1}", er("em_firstname"), er("em_lastname"))
                                                Exit For
                                            End If
                                        Next
                                        doc.Add(String.Format("Authorized by: {0}", en), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR, False)
                                        doc.Add("Date: " & mgrAppTS, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                        doc.Add(15)
                                    End If
                                End If

                                ' The blank signature lines print whenever ManagerApproval is on,
                                ' below any recorded approver.
                                doc.Add("Authorized by: ___________________________________  ", doc.fCN10b, Brushes.Black, 475, doc.fCN10b.GetHeight, doc.jR, False)
                                ' The date blank closes the row begun by the signature blank,
                                ' which passes False.
                                doc.Add("Date: ______________", doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                            End If
                            ' A PrinterSelection is created for every card, even when a printer is
                            ' already known. It is disposed after printing or on cancel.
                            Dim ps1 As New PrinterSelection
                            ' pname is kept by the form, so the printer is asked for once and
                            ' reused for every later card, including on later clicks.
                            If pname = Nothing Then
                                With ps1
                                    ' The dialog result is read from the form after ShowDialog
                                    ' returns, not from the call's return value.
                                    ps1.ShowDialog()
                                    If ps1.DialogResult = Windows.Forms.DialogResult.OK Then
                                        pname = ps1.Printer
                                        ' The first card is printed right after the printer is
                                        ' chosen, with the same arguments as every later card.
                                        doc.Print(1, False, pname, False, Parameters.EmployeeID, False, False)
                                    Else
                                        ps1.Dispose()
                                        pname = Nothing
                                        ' Cancelling the printer dialog leaves the employee loop.
                                        ' Cards already printed stay printed and the rest are
                                        ' skipped.
                                        Exit For
                                    End If
                                End With
                            Else
                                ' Later cards reuse the saved printer name without showing the
                                ' dialog again.
                                doc.Print(1, False, pname, False, Parameters.EmployeeID, False, False)
                            End If
                            ' tdate must return to PeriodStart here, because it is declared
                            ' outside the employee loop and would otherwise stay one day past
                            ' PeriodEnd.
                            tdate = PeriodStart
                            dtimecardtotals = 0.0
                            dofftime = 0.0
                            ' The dialog is disposed only after printing. In the cancel branch it
                            ' is disposed before leaving the loop.
                            ps1.Dispose()
                        End If
                        ' Cleared after every employee, printed or not, so one card's approver
                        ' never appears on the next.
                        mgrAppID = Nothing
                        mgrAppTS = Nothing
                    Next
                Else
                    ' get employee timecard
                    EMTA.Fill(IDB.employee_master)
                    ' Time rows are filled for the selected employee only.
                    TCTA.Fill_Employee_Date(IDB.time_card, ComboEmployee.SelectedValue, PeriodStart, PeriodEnd)
                    ' ComboEmployee.SelectedValue serves as the employee id for both time queries,
                    ' so the combo's value member must hold em_eid.
                    TOTA.Fill_Employee_Date(IDB.time_off, ComboEmployee.SelectedValue, PeriodStart, PeriodEnd)

                    ' The overtime rule matches the batch path: a pay type whose text starts with
                    ' "S" loads from the Sunday on or before PeriodStart.
                    Select Case ComboPRType.Text.Substring(0, 1)
                        Case "S"
                            OTTA.Fill_Date(IDB.overtime, PeriodStart.AddDays(PeriodStart.DayOfWeek * -1), PeriodEnd)
                        Case Else
                            OTTA.Fill_Date(IDB.overtime, PeriodStart, PeriodEnd)
                    End Select

                    Dim emp As New DataCache.Data.employee_masterDataTable
                    ' Rows.Find on Data.employee_master needs a primary key on that table. The
                    ' combo's selected value is used as the key.
                    emp.ImportRow(Data.employee_master.Rows.Find(ComboEmployee.SelectedValue))
                    ' One tdate serves every employee in this loop and is reset after each printed
                    ' card, as in the batch path.
                    Dim tdate As Date = PeriodStart
                    ' Walks Data.employee_master. An employee prints only if the time tables
                    ' filled above hold rows with that id.
                    For Each irow As DataRow In Data.employee_master.Rows
                        ' No pay-type, work-code or subordinate filter applies here. Only the
                        ' time-row scan decides whether an employee prints.
                        Dim OKToPrt As Boolean = False
                        Dim empid As Long = irow("em_eid")
                        ' look for entry in time card
                        For Each crow As DataCache.MySQL.time_cardRow In IDB.time_card.Rows
                            If crow.tm_eid = irow("em_eid") Then
                                OKToPrt = True
                                Exit For
                            End If
                        Next
                        If Not OKToPrt Then
                            For Each trow As DataCache.MySQL.time_offRow In IDB.time_off.Rows
                                If trow.tm_eid = irow("em_eid") Then
                                    OKToPrt = True
                                    Exit For
                                End If
                            Next
                        End If
                        If OKToPrt Then
                            Dim dregtime As Double = 0.0
                            Dim dottime As Double = 0.0
                            Dim dofftime As Double = 0.0
                            Dim dtimecardtotals As Double = 0.0
                            Dim doc As Document
                            ' The loader is set up exactly as in the batch path, with IDB as its
                            ' data source, so both local paths give the same summary figures.
                            Dim tloader As New DataCache.TimeLoader(IDB)
                            Dim fmessage As String = Nothing
                            tloader.prtype = pt
                            tloader.TimeCard = Data.time_card
                            tloader.TimeMaster = Data.time_master
                            tloader.TimeOff = Data.time_off
                            tloader.TotalTime = Data.total_time
                            tloader.GetEmployeeTimecard(irow("em_eid"), IDB)
                            dottime = FormatNumber(tloader.OvertimeHours, 2)
                            dtimecardtotals = tloader.RegularHours + dottime
                            ' Same derivation as in the all-employees path: the residue of the
                            ' rounded total first, then time-off rows added per day.
                            dofftime = FormatNumber(dtimecardtotals, 2) - tloader.RegularHours - dottime
                            dregtime = tloader.RegularHours - FormatNumber(dofftime, 2)

                            ' The id from Data.employee_master is looked up in
                            ' IDB.employee_master, filled by Fill above. If it is missing there,
                            ' emprow is Nothing and the header throws into the Catch.
                            Dim emprow As DataCache.MySQL.employee_masterRow = IDB.employee_master.Rows.Find(irow("em_eid"))
                            doc = New Document
                            doc.jL.Alignment = StringAlignment.Near
                            doc.jC.Alignment = StringAlignment.Center
                            doc.jR.Alignment = StringAlignment.Far
                            doc.Add("Employee (" & irow("em_export") & ") " & emprow.em_lastname.Trim & ", " & emprow.em_firstname.Trim, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                            doc.Add(15)
                            Dim exporteeid As String = irow("em_export")
                            ' Each day is matched against the IDB time tables filled for the
                            ' selected employee and period.
                            While tdate <= PeriodEnd
                                ' add day to print}
                                Dim first As Boolean = False
                                For Each crow As DataCache.MySQL.time_cardRow In IDB.time_card.Rows
                                    If crow.tm_eid = irow("em_eid") And tdate = crow.tm_date Then
                                        If Not first Then
                                            doc.Add("--Reg Hours--  " & tdate, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                            first = True
                                        End If
                                        Dim t1 As String = "---"
                                        Dim t2 As String = "---"
                                        If Not crow.Istm_inNull Then t1 = crow.tm_in.ToString("hh:mm tt")
                                        If Not crow.Istm_outNull Then t2 = crow.tm_out.ToString("hh:mm tt")
                                        doc.Add(t1, doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL, False)
                                        doc.Add(t2, doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL, False)
                                        If Not crow.Istm_mgrchkNull Then
                                            If crow.tm_mgrchk <> "0" Then
                                                mgrAppID = crow.tm_mgrchk
                                                mgrAppTS = crow.tm_mgrts
                                            End If
                                        End If
                                        Dim note As String = crow.tm_note
                                        If crow.wm_desc.Length > 20 Then
                                            Dim wd As String = crow.wm_desc
                                            wd = wd.Substring(0, 20)
                                            doc.Add(wd.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                        Else
                                            doc.Add(crow.wm_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                        End If
                                        doc.Add(FormatNumber(crow.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                        Dim printedfmessage As Boolean = False
                                        Dim fm As String = GDR.GetChangeReason(crow.tm_tid)
                                        If fm <> Nothing Then
                                            ' Unlike the all-employees path, a single card prints
                                            ' only the first 20 characters of the change reason.
                                            If fm.Length > 20 Then
                                                doc.Add(fm.Substring(0, 20), doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                printedfmessage = True
                                            Else
                                                ' Reasons of 20 characters or fewer print whole on
                                                ' one line, and in both branches the note is then
                                                ' skipped.
                                                doc.Add(fm, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                printedfmessage = True
                                            End If
                                        End If
                                        If Not printedfmessage Then
                                            If note = " " Then
                                                If crow.tm_apptag > 0 Then
                                                    note = "Mobile Punch"
                                                    doc.Add(note, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                End If
                                            Else
                                                If crow.tm_note.Length > 20 Then
                                                    Dim newnote As String = crow.tm_note
                                                    newnote = newnote.Substring(0, 20)
                                                    doc.Add(newnote.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                Else
                                                    doc.Add(crow.tm_note, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, True)
                                                End If
                                            End If
                                        End If
                                    End If
                                Next
                                For Each orow As DataCache.MySQL.time_offRow In IDB.time_off.Rows
                                    If orow.tm_eid = irow("em_eid") And orow.tm_date = tdate Then
                                        If Not first Then
                                            doc.Add("--Off Hours--  " & tdate, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                            first = True
                                        End If
                                        ' add record to print
                                        doc.Add("---", doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL, False)
                                        doc.Add("---", doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL, False)
                                        doc.Add(orow.tt_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                        dofftime += orow.tm_hours
                                        doc.Add(FormatNumber(orow.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                    End If
                                Next
                                tdate = tdate.AddDays(1)
                                doc.Add(5)
                            End While
                            ' save off book summaries
                            fmessage &= "Regular Hours" & vbCrLf & FormatNumber(dregtime, 2) & vbCrLf & vbCrLf & "Overtime Hours" & vbCrLf & FormatNumber(dottime, 2) & vbCrLf & vbCrLf & "Total Hours" & vbCrLf & FormatNumber(dtimecardtotals, 2) & vbCrLf & vbCrLf & "Time Off Hours" & vbCrLf & FormatNumber(dofftime, 2)
                            ' The summary and balance blocks use the same text and placement as
                            ' the batch path.
                            doc.Add(fmessage, doc.fCN10, Brushes.Black, 560, 75, 260, 250, doc.jL)
                            ' get time off totals
                            If dofftime <> 0.0 Then
                                Dim toMessage As String = Nothing
                                ' The balance loader is built with the same flags as in the batch
                                ' local path.
                                Dim GTT As New DataCache.TimeLoader(Parameters.ConnString, True, False)
                                Dim lis As New List(Of String)
                                lis = GTT.GetTimeOffTotals(irow("em_eid"), PeriodStart, PeriodEnd)
                                If lis.Count > 0 Then
                                    For x = 0 To lis.Count - 1
                                        Dim n() As String = lis(x).Split(",")
                                        toMessage &= n(0) & vbCrLf & FormatNumber(n(1), 2) & vbCrLf & vbCrLf
                                    Next
                                    doc.Add(toMessage, doc.fCN10, Brushes.Black, 560, 270, 260, 250, doc.jL)
                                End If
                            End If
                            ' The same gap precedes the approval lines, which here always follow.
                            doc.Add(150)

                            ' In this path the recorded approver and the blank signature lines
                            ' print without checking ManagerApproval.
                            If mgrAppID <> Nothing Then
                                ' Name lookup and fallback work as in the batch path, including
                                ' the em_export match when EmployeeName returns Nothing.
                                Dim EMTAL As New DataCache.MySQLTableAdapters.employee_masterTableAdapter
                                Dim en As String = EMTAL.EmployeeName(mgrAppID)
                                If en <> Nothing Then
                                    doc.Add(String.Format("Authorized by: {0}", EMTAL.EmployeeName(mgrAppID)), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR, False)
                                    doc.Add("Date: " & mgrAppTS, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                    doc.Add(15)
                                Else
                                    For Each er As DataRow In IDB.employee_master.Rows
                                        If er("em_export") = mgrAppID Then
                                            en = String.Format("{0} {1}", er("em_firstname"), er("em_lastname"))
                                            Exit For
                                        End If
                                    Next
                                    doc.Add(String.Format("Authorized by: {0}", en), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR, False)
                                    doc.Add("Date: " & mgrAppTS, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                    doc.Add(15)
                                End If
                            End If

                            ' These blank lines print on every card in this path, below any
                            ' recorded approver.
                            doc.Add("Authorized by: ___________________________________  ", doc.fCN10b, Brushes.Black, 475, doc.fCN10b.GetHeight, doc.jR, False)
                            doc.Add("Date: ______________", doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                            Dim ps1 As New PrinterSelection
                            ' pname is shared with the batch path, so a printer chosen during a
                            ' batch run is reused here without asking.
                            If pname = Nothing Then
                                With ps1
                                    ps1.ShowDialog()
                                    If ps1.DialogResult = Windows.Forms.DialogResult.OK Then
                                        pname = ps1.Printer
                                        doc.Print(1, False, pname, False, Parameters.EmployeeID, False, False)
                                    Else
                                        ps1.Dispose()
                                        pname = Nothing
                                        ' Cancelling leaves the loop over Data.employee_master,
                                        ' and any remaining employees print no card.
                                        Exit For
                                    End If
                                End With
                            Else
                                doc.Print(1, False, pname, False, Parameters.EmployeeID, False, False)
                            End If

                            tdate = PeriodStart
                            dtimecardtotals = 0.0
                            dofftime = 0.0
                            ps1.Dispose()
                        End If
                        ' Clearing here keeps an approver from one employee out of the next card
                        ' in this loop.
                        mgrAppID = Nothing
                        mgrAppTS = Nothing
                        '' next employee
                    Next
                End If
            Else
                ' On IBM i the employee table is built in memory with the columns that
                ' getEmployeeList is handed and that the filter, sort and reads below use.
                Dim EMtable As New DataTable
                ' em_eid and em_export are typed Integer. The subordinate in(...) filter and the
                ' sort by em_export therefore compare numbers, not text.
                EMtable.Columns.Add("em_eid", GetType(Integer))
                EMtable.Columns.Add("em_active", GetType(Integer))
                EMtable.Columns.Add("em_email", GetType(String))
                EMtable.Columns.Add("em_password", GetType(String))
                EMtable.Columns.Add("em_firstname", GetType(String))
                EMtable.Columns.Add("em_lastname", GetType(String))
                EMtable.Columns.Add("em_doh", GetType(Integer))
                EMtable.Columns.Add("em_admin", GetType(Integer))
                EMtable.Columns.Add("em_superuser", GetType(Integer))
                EMtable.Columns.Add("em_wcid", GetType(String))
                EMtable.Columns.Add("em_card", GetType(Integer))
                EMtable.Columns.Add("em_jabber", GetType(Integer))
                EMtable.Columns.Add("em_allowedit", GetType(Integer))
                EMtable.Columns.Add("em_hrmgr", GetType(Integer))
                EMtable.Columns.Add("em_remoteaccess", GetType(Integer))
                EMtable.Columns.Add("em_wcadp", GetType(Integer))
                EMtable.Columns.Add("em_empp", GetType(String))
                EMtable.Columns.Add("em_autotimeoff", GetType(Integer))
                EMtable.Columns.Add("em_autohours", GetType(Integer))
                ' em_export is read both for the header text and for exporteeid. The Integer value
                ' is turned into text by VB's concatenation and conversion.
                EMtable.Columns.Add("em_export", GetType(Integer))
                Dim pk(1) As DataColumn
                pk(1) = EMtable.Columns("em_eid")
                EMtable.PrimaryKey = pk

                ' save period dates
                PayrollSDate = PeriodStart
                ' The IBM i branch saves the same period dates as the local branch, before any
                ' employee is processed.
                PayrollEDate = PeriodEnd
                ' This first loader, with flags False and False, is used only in the single-card
                ' branch. The batch branch replaces it for every employee.
                Dim timeloader As New DataCache.TimeLoader(Parameters.ConnString, False, False)
                timeloader.ibmI = SharedServices.SharedParms._ibmI

                ' As in the local branch, a batch run asks for a print order and a single run
                ' prints ComboEmployee.
                If CheckAllEmployees.Checked Then
                    Dim fsort As New TimeCardPrintOrder
                    Dim fsortstring As String = "EID"
                    With fsort
                        If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                            fsortstring = .Order
                        End If
                    End With

                    ' The subordinate list is fetched before the employee table, in the same way
                    ' as in the local path.
                    Dim emplst As String = GDR.GetSubordinateList(Parameters.EmployeeID)

                    ' EMtable is replaced by whatever getEmployeeList returns. The view below
                    ' works on that returned table.
                    EMtable = GDR.getEmployeeList(EMtable)
                    ' The view is taken from the table that getEmployeeList returned, so the
                    ' filter and sort apply to that table.
                    Dim ieeview As DataView = EMtable.DefaultView
                    ' The pay-type and work-code filters are built exactly as in the local path,
                    ' with the same quoting.
                    ieeview.RowFilter = String.Format("em_empp = '{0}'", pt)
                    If CheckWorkCode.Checked And ComboWorkCode.SelectedIndex <> -1 Then
                        ieeview.RowFilter += String.Format(" and em_wcid = '{0}'", ComboWorkCode.SelectedValue)
                    End If
                    ' The print order changes only the view's sort and filter here. No time tables
                    ' are filled per order, because time rows come through the loaders for each
                    ' employee.
                    Select Case fsortstring
                        Case "EID"
                            ieeview.Sort = "em_export"
                            If emplst <> Nothing Then ieeview.RowFilter += String.Format(" and em_eid in({0})", emplst)
                            ieeview.Sort = "em_export asc"
                        Case "ALPHA"
                            If emplst <> Nothing Then ieeview.RowFilter += String.Format(" and em_eid in({0})", emplst)
                            ieeview.Sort = "em_lastname,em_eid"
                        Case "WCID"
                            ieeview.Sort = "em_wcid,em_lastname,em_eid"
                            If emplst <> Nothing Then ieeview.RowFilter += String.Format(" and em_eid in({0})", emplst)
                    End Select

                    ' tdate follows the same reset rule as the local path: it is set back to
                    ' PeriodStart after each printed card.
                    Dim tdate As Date = PeriodStart
                    ' Each row of the sorted view gets an existence check through its own loader,
                    ' so the number of data requests grows with the number of employees in the
                    ' view.
                    For Each irv As DataRowView In ieeview
                        Dim irow As DataRow = irv.Row
                        Dim OKToPrt As Boolean = False
                        Dim empid As Long = irow("em_eid")

                        ' A fresh loader is created for each employee only to ask whether that
                        ' employee has time records in the period.
                        timeloader = New DataCache.TimeLoader(Parameters.ConnString, True, True)
                        ' The loader is handed the pay type, the Data tables and the _ibmI flag
                        ' before GetEmployeesWithTime runs.
                        timeloader.prtype = pt
                        timeloader.TimeCard = Data.time_card
                        timeloader.TimeMaster = Data.time_master
                        timeloader.TimeOff = Data.time_off
                        timeloader.TotalTime = Data.total_time
                        timeloader.ibmI = SharedServices.SharedParms._ibmI
                        ' GetEmployeesWithTime is called with the period and this employee's id.
                        ' HasTimeRecords is read only after it returns.
                        timeloader.GetEmployeesWithTime(PeriodStart, PeriodEnd, irow("em_eid"))
                        ' HasTimeRecords takes the place of the local scans over time_card and
                        ' time_off.
                        OKToPrt = timeloader.HasTimeRecords

                        ' empid is a lined list?
                        If emplst <> Nothing Then
                            ' The subordinate list overrides HasTimeRecords just as it overrides
                            ' the local scan result.
                            Dim ss As String() = emplst.Split(",")
                            If ss(0) <> Nothing Then
                                For Each emp As String In ss
                                    If emp <> irow("em_eid") Then
                                        OKToPrt = False
                                    Else
                                        OKToPrt = True
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                        If OKToPrt Then
                            Dim dregtime As Double = 0.0
                            Dim dottime As Double = 0.0
                            Dim dofftime As Double = 0.0
                            Dim dtimecardtotals As Double = 0.0
                            Dim doc As Document
                            Dim fmessage As String = Nothing
                            ' A second loader, with Reset set, computes the totals. The day loop
                            ' below reads Data.time_card and Data.time_off, the same tables handed
                            ' to this loader.
                            timeloader = New DataCache.TimeLoader(Parameters.ConnString, False, False)
                            ' Reset is set before the other properties and before
                            ' GetEmployeeTimecard, on a fresh loader with flags False and False.
                            timeloader.Reset = True
                            timeloader.prtype = pt
                            timeloader.TimeCard = Data.time_card
                            timeloader.TimeMaster = Data.time_master
                            timeloader.TimeOff = Data.time_off
                            timeloader.TotalTime = Data.total_time
                            timeloader.ibmI = SharedServices.SharedParms._ibmI
                            ' The call receives the period bounds and pt directly, unlike the
                            ' local overload, which receives IDB.
                            timeloader.GetEmployeeTimecard(irow("em_eid"), PeriodStart, PeriodEnd, False, False, False, 0, pt)
                            ' Overtime is rounded before the total is formed, the same as in the
                            ' local paths.
                            dottime = FormatNumber(timeloader.OvertimeHours, 2)
                            dtimecardtotals = timeloader.RegularHours + dottime
                            ' Same derivation as in the local path. Here the loader's figures come
                            ' from the IBM i source.
                            dofftime = FormatNumber(dtimecardtotals, 2) - timeloader.RegularHours - dottime
                            dregtime = timeloader.RegularHours - FormatNumber(dofftime, 2)

                            ' The header name comes from GDR.EmployeeName with the False flag, not
                            ' from the view's name columns.
                            Dim employeename As String = GDR.EmployeeName(irow("em_eid"), False)
                            doc = New Document
                            doc.jL.Alignment = StringAlignment.Near
                            doc.jC.Alignment = StringAlignment.Center
                            doc.jR.Alignment = StringAlignment.Far
                            ' The name is printed untrimmed here, while the single IBM i card
                            ' trims it.
                            doc.Add("Employee (" & irow("em_export") & ") " & employeename, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                            doc.Add(15)
                            Dim exporteeid As String = irow("em_export")
                            While tdate <= PeriodEnd
                                ' add day to print}
                                Dim first As Boolean = False
                                ' Rows here come from Data.time_card rather than IDB, so this path
                                ' does not depend on the local adapters.
                                For Each crow As DataCache.Data.time_cardRow In Data.time_card.Rows
                                    ' Rows are matched by employee id and exact midnight date, the
                                    ' same test as in the local paths.
                                    If crow.tm_eid = irow("em_eid") And tdate = crow.tm_date Then
                                        If Not first Then
                                            doc.Add("--Reg Hours--  " & tdate, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                            first = True
                                        End If
                                        Dim t1 As String = "---"
                                        Dim t2 As String = "---"
                                        ' Punch times are formatted the same way as in the local
                                        ' paths, and a null prints as "---".
                                        If Not crow.Istm_inNull Then t1 = crow.tm_in.ToString("hh:mm tt")
                                        If Not crow.Istm_outNull Then t2 = crow.tm_out.ToString("hh:mm tt")
                                        doc.Add(t1, doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL, False)
                                        doc.Add(t2, doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL, False)
                                        If Not crow.Istm_mgrchkNull Then
                                            If crow.tm_mgrchk <> "0" Then
                                                mgrAppID = crow.tm_mgrchk
                                                mgrAppTS = crow.tm_mgrts
                                            End If
                                        End If
                                        ' The note copy is kept unchanged for the one-space check
                                        ' below. Only the "Mobile Punch" branch overwrites it.
                                        Dim note As String = crow.tm_note
                                        ' Descriptions are looked up by tm_wcid through GDR here,
                                        ' not read from a joined column.
                                        Dim wd As String = GDR.WorkcodeDescription(crow.tm_wcid).PadRight(20, " ").Trim
                                        ' PadRight followed by Trim leaves the description at its
                                        ' full trimmed length. Unlike the local path, it is not
                                        ' cut to 20 characters.
                                        doc.Add(wd, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                        doc.Add(FormatNumber(crow.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                        Dim printedfmessage As Boolean = False
                                        ' Change reasons are fetched per punch row by tm_tid, the
                                        ' same way as in the local paths.
                                        Dim fm As String = GDR.GetChangeReason(crow.tm_tid)
                                        If fm <> Nothing Then
                                            ' Long reasons wrap in pieces of 30 characters, as in
                                            ' the local batch path, but in the 8-point font.
                                            While fm.Length > 30
                                                Dim s As String = fm.Substring(0, 30)
                                                ' On IBM i, change reasons and notes use the 8-point
                                                ' font instead of the 10-point font of the row.
                                                doc.Add(s, doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                                fm = fm.Substring(30)
                                            End While
                                            ' A remainder of 1 to 30 characters ends the reason on
                                            ' its own line.
                                            If fm.Length > 0 Then doc.Add(fm, doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                            printedfmessage = True
                                        End If
                                        If Not printedfmessage Then
                                            ' The one-space test and the "Mobile Punch" rule match
                                            ' the local paths. Only the font differs.
                                            If note = " " Then
                                                If crow.tm_appTag > 0 Then
                                                    note = "Mobile Punch"
                                                    doc.Add(note, doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                                End If
                                            Else
                                                If crow.tm_note.Length > 20 Then
                                                    Dim newnote As String = crow.tm_note
                                                    newnote = newnote.Substring(0, 20)
                                                    doc.Add(newnote.Trim, doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                                Else
                                                    doc.Add(crow.tm_note, doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                                End If
                                            End If
                                        End If
                                    End If
                                Next
                                ' Each day also scans Data.time_off for this employee, after the
                                ' punches.
                                For Each orow As DataCache.Data.time_offRow In Data.time_off.Rows
                                    ' The Data time-off rows use to_ column names, not the tm_
                                    ' names of the local tables.
                                    If orow.to_eid = irow("em_eid") And orow.to_date = tdate Then
                                        If Not first Then
                                            doc.Add("--Off Hours--  " & tdate, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                            first = True
                                        End If
                                        ' add record to print
                                        doc.Add("---", doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL, False)
                                        doc.Add("---", doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL, False)
                                        doc.Add(orow.to_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                        ' to_hours is added unrounded to dofftime, the same as
                                        ' tm_hours in the local paths.
                                        dofftime += orow.to_hours
                                        doc.Add(FormatNumber(orow.to_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                    End If
                                Next
                                tdate = tdate.AddDays(1)
                                doc.Add(5)
                            End While
                            ' save off book summaries
                            fmessage &= "Regular Hours" & vbCrLf & FormatNumber(dregtime, 2) & vbCrLf & vbCrLf & "Overtime Hours" & vbCrLf & FormatNumber(dottime, 2) & vbCrLf & vbCrLf & "Total Hours" & vbCrLf & FormatNumber(dtimecardtotals, 2) & vbCrLf & vbCrLf & "Time Off Hours" & vbCrLf & FormatNumber(dofftime, 2)
                            doc.Add(fmessage, doc.fCN10, Brushes.Black, 560, 75, 260, 250, doc.jL)
                            ' get time off totals
                            If dofftime <> 0.0 Then
                                Dim toMessage As String = Nothing
                                ' On IBM i the balance loader is built with flags True and True,
                                ' unlike True and False in the local paths.
                                Dim GTT As New DataCache.TimeLoader(Parameters.ConnString, True, True)
                                Dim lis As New List(Of String)
                                lis = GTT.GetTimeOffTotals(irow("em_eid"), PeriodStart, PeriodEnd)
                                If lis.Count > 0 Then
                                    For x = 0 To lis.Count - 1
                                        Dim n() As String = lis(x).Split(",")
                                        toMessage &= n(0) & vbCrLf & FormatNumber(n(1), 2) & vbCrLf & vbCrLf
                                    Next
                                    doc.Add(toMessage, doc.fCN10, Brushes.Black, 560, 270, 260, 250, doc.jL)
                                End If
                            End If
                            doc.Add(150)

                            ' ManagerApproval is read again for each printed card, as in the local
                            ' batch path.
                            Dim C As New SharedServices.Constants(Parameters.ConnString)
                            If C.ManagerApproval Then
                                ' There is no fallback search by em_export here. The printed name
                                ' depends only on GDR.EmployeeName.
                                If mgrAppID <> Nothing Then
                                    Dim en As String = GDR.EmployeeName(mgrAppID, True)
                                    doc.Add(String.Format("Authorized by: {0}", GDR.EmployeeName(mgrAppID, False)), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR, False)
                                    doc.Add("Date: " & mgrAppTS, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                    doc.Add(15)
                                End If
                                doc.Add("Authorized by: ___________________________________  ", doc.fCN10b, Brushes.Black, 475, doc.fCN10b.GetHeight, doc.jR, False)
                                doc.Add("Date: ______________", doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                            End If
                            ' Printer selection, reuse of pname and cancel handling match the
                            ' local paths.
                            Dim ps1 As New PrinterSelection
                            If pname = Nothing Then
                                With ps1
                                    ps1.ShowDialog()
                                    If ps1.DialogResult = Windows.Forms.DialogResult.OK Then
                                        pname = ps1.Printer
                                        doc.Print(1, False, pname, False, Parameters.EmployeeID, False, False)
                                    Else
                                        ps1.Dispose()
                                        pname = Nothing
                                        ' Cancelling here ends the IBM i batch in the same way:
                                        ' earlier cards stay printed.
                                        Exit For
                                    End If
                                End With
                            Else
                                doc.Print(1, False, pname, False, Parameters.EmployeeID, False, False)
                            End If
                            ' The period start and the totals are reset after each printed card.
                            tdate = PeriodStart
                            dtimecardtotals = 0.0
                            dofftime = 0.0
                            ps1.Dispose()
                            ' The approver is cleared only after a printed card. A skipped
                            ' employee never runs the day loop, so it never sets one.
                            mgrAppID = Nothing
                            mgrAppTS = Nothing
                        End If
                    Next

                Else
                    ' get employee timecard
                    timeloader.TimeCard = Data.time_card
                    timeloader.TimeMaster = Data.time_master
                    timeloader.TimeOff = Data.time_off
                    timeloader.TotalTime = Data.total_time
                    timeloader.ibmI = SharedServices.SharedParms._ibmI
                    ' SelectedValue is passed as the employee id, so the combo's value member must
                    ' hold em_eid.
                    timeloader.GetEmployeesWithTime(PeriodStart, PeriodEnd, ComboEmployee.SelectedValue)
                    Dim tdate As Date = PeriodStart
                    Dim OKToPrt As Boolean = False
                    ' With no time records the handler prints nothing, and the approval values are
                    ' cleared after the If.
                    OKToPrt = timeloader.HasTimeRecords

                    If OKToPrt Then
                        Dim dregtime As Double = 0.0
                        Dim dottime As Double = 0.0
                        Dim dofftime As Double = 0.0
                        Dim dtimecardtotals As Double = 0.0
                        ' The totals loader here is built with flags True and True, while the IBM
                        ' i batch uses False and False.
                        timeloader = New DataCache.TimeLoader(Parameters.ConnString, True, True)
                        Dim doc As Document
                        Dim fmessage As String = Nothing
                        timeloader.Reset = True
                        timeloader.prtype = pt
                        timeloader.TimeCard = Data.time_card
                        timeloader.TimeMaster = Data.time_master
                        timeloader.TimeOff = Data.time_off
                        timeloader.TotalTime = Data.total_time
                        timeloader.ibmI = SharedServices.SharedParms._ibmI
                        ' The same GetEmployeeTimecard overload as in the IBM i batch is called
                        ' with the selected id.
                        timeloader.GetEmployeeTimecard(ComboEmployee.SelectedValue, PeriodStart, PeriodEnd, False, False, False, 0, pt)
                        dottime = FormatNumber(timeloader.OvertimeHours, 2)
                        dtimecardtotals = timeloader.RegularHours + dottime
                        ' Same derivation as the other paths. dofftime is a rounding residue until
                        ' the time-off rows are added below.
                        dofftime = FormatNumber(dtimecardtotals, 2) - timeloader.RegularHours - dottime
                        dregtime = timeloader.RegularHours - FormatNumber(dofftime, 2)

                        ' The name and export number are both fetched through GDR, because this
                        ' path loads no employee table.
                        Dim employeename As String = GDR.EmployeeName(ComboEmployee.SelectedValue, False)
                        doc = New Document
                        doc.jL.Alignment = StringAlignment.Near
                        doc.jC.Alignment = StringAlignment.Center
                        doc.jR.Alignment = StringAlignment.Far
                        ' EmployeeExport is called here for the header and again for exporteeid.
                        ' The name is trimmed before printing.
                        doc.Add("Employee (" & GDR.EmployeeExport(ComboEmployee.SelectedValue, False) & ") " & employeename.Trim, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                        doc.Add(15)
                        Dim exporteeid As String = GDR.EmployeeExport(ComboEmployee.SelectedValue, False)
                        ' The day loop matches the IBM i batch, except that rows are compared with
                        ' the selected id rather than a view row.
                        While tdate <= PeriodEnd
                            ' add day to print}
                            Dim first As Boolean = False
                            For Each crow As DataCache.Data.time_cardRow In Data.time_card.Rows
                                ' Rows are matched directly against the selected employee id,
                                ' because this path loads no employee view.
                                If crow.tm_eid = ComboEmployee.SelectedValue And tdate = crow.tm_date Then
                                    If Not first Then
                                        doc.Add("--Reg Hours--  " & tdate, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                        first = True
                                    End If
                                    Dim t1 As String = "---"
                                    Dim t2 As String = "---"
                                    If Not crow.Istm_inNull Then t1 = crow.tm_in.ToString("hh:mm tt")
                                    If Not crow.Istm_outNull Then t2 = crow.tm_out.ToString("hh:mm tt")
                                    doc.Add(t1, doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL, False)
                                    doc.Add(t2, doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL, False)
                                    If Not crow.Istm_mgrchkNull Then
                                        If crow.tm_mgrchk <> "0" Then
                                            mgrAppID = crow.tm_mgrchk
                                            mgrAppTS = crow.tm_mgrts
                                        End If
                                    End If
                                    Dim note As String = crow.tm_note
                                    Dim wd As String = GDR.WorkcodeDescription(crow.tm_wcid).PadRight(20, " ").Trim
                                    doc.Add(wd, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                    doc.Add(FormatNumber(crow.tm_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                    Dim printedfmessage As Boolean = False
                                    ' Change reasons are fetched per row by tm_tid, as in the
                                    ' other paths.
                                    Dim fm As String = GDR.GetChangeReason(crow.tm_tid)
                                    If fm <> Nothing Then
                                        ' A single card on IBM i also prints only the first 20
                                        ' characters of the change reason.
                                        If fm.Length > 20 Then
                                            doc.Add(fm.Substring(0, 20), doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                            printedfmessage = True
                                        Else
                                            doc.Add(fm, doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                            printedfmessage = True
                                        End If
                                    End If
                                    If Not printedfmessage Then
                                        If note = " " Then
                                            If crow.tm_appTag > 0 Then
                                                note = "Mobile Punch"
                                                doc.Add(note, doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                            End If
                                        Else
                                            If crow.tm_note.Length > 20 Then
                                                Dim newnote As String = crow.tm_note
                                                newnote = newnote.Substring(0, 20)
                                                doc.Add(newnote.Trim, doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                            Else
                                                doc.Add(crow.tm_note, doc.fCN8, Brushes.Black, 250, doc.fCN8.GetHeight, doc.jL, True)
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                            For Each orow As DataCache.Data.time_offRow In Data.time_off.Rows
                                ' Time-off rows use the to_ columns and the same selected id as
                                ' the punch rows.
                                If orow.to_eid = ComboEmployee.SelectedValue And orow.to_date = tdate Then
                                    If Not first Then
                                        doc.Add("--Off Hours--  " & tdate, doc.fCN10b, Brushes.Black, 25, doc.fCN10b.GetHeight, doc.jL, True)
                                        first = True
                                    End If
                                    ' add record to print
                                    doc.Add("---", doc.fCN10, Brushes.Black, 25, doc.fCN10.GetHeight, doc.jL, False)
                                    doc.Add("---", doc.fCN10, Brushes.Black, 100, doc.fCN10.GetHeight, doc.jL, False)
                                    doc.Add(orow.to_desc.Trim, doc.fCN10, Brushes.Black, 250, doc.fCN10.GetHeight, doc.jL, False)
                                    dofftime += orow.to_hours
                                    doc.Add(FormatNumber(orow.to_hours, 2), doc.fCN10, Brushes.Black, 500, doc.fCN10.GetHeight, doc.jR, True)
                                End If
                            Next
                            tdate = tdate.AddDays(1)
                            doc.Add(5)
                        End While
                        ' save off book summaries
                        fmessage &= "Regular Hours" & vbCrLf & FormatNumber(dregtime, 2) & vbCrLf & vbCrLf & "Overtime Hours" & vbCrLf & FormatNumber(dottime, 2) & vbCrLf & vbCrLf & "Total Hours" & vbCrLf & FormatNumber(dtimecardtotals, 2) & vbCrLf & vbCrLf & "Time Off Hours" & vbCrLf & FormatNumber(dofftime, 2)
                        doc.Add(fmessage, doc.fCN10, Brushes.Black, 560, 75, 260, 250, doc.jL)
                        ' get time off totals
                        If dofftime <> 0.0 Then
                            Dim toMessage As String = Nothing
                            Dim GTT As New DataCache.TimeLoader(Parameters.ConnString, True, True)
                            Dim lis As New List(Of String)
                            ' Balances are requested for the selected employee over the same
                            ' period bounds as the time rows.
                            lis = GTT.GetTimeOffTotals(ComboEmployee.SelectedValue, PeriodStart, PeriodEnd)
                            If lis.Count > 0 Then
                                For x = 0 To lis.Count - 1
                                    Dim n() As String = lis(x).Split(",")
                                    toMessage &= n(0) & vbCrLf & FormatNumber(n(1), 2) & vbCrLf & vbCrLf
                                Next
                                doc.Add(toMessage, doc.fCN10, Brushes.Black, 560, 270, 260, 250, doc.jL)
                            End If
                        End If
                        doc.Add(150)

                        ' ManagerApproval is read once, since this path prints a single card.
                        Dim C As New SharedServices.Constants(Parameters.ConnString)
                        ' Here the blank signature lines print only when ManagerApproval is off.
                        ' With it on, only a recorded approver is printed.
                        If C.ManagerApproval Then
                            If mgrAppID <> Nothing Then
                                Dim en As String = GDR.EmployeeName(mgrAppID, True)
                                doc.Add(String.Format("Authorized by: {0}", GDR.EmployeeName(mgrAppID, False)), doc.fCN10b, Brushes.Black, 300, doc.fCN10b.GetHeight, doc.jR, False)
                                doc.Add("Date: " & mgrAppTS, doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                                doc.Add(15)
                            End If
                        Else
                            ' The blank signature lines print only in this Else branch, so on this
                            ' path they never appear together with a recorded approver.
                            doc.Add("Authorized by: ___________________________________  ", doc.fCN10b, Brushes.Black, 475, doc.fCN10b.GetHeight, doc.jR, False)
                            doc.Add("Date: ______________", doc.fCN10b, Brushes.Black, 700, doc.fCN10b.GetHeight, doc.jR, True)
                        End If
                        ' The printer dialog rules match the other paths, except that cancelling
                        ' leaves the handler instead of a loop.
                        Dim ps1 As New PrinterSelection
                        If pname = Nothing Then
                            With ps1
                                ps1.ShowDialog()
                                If ps1.DialogResult = Windows.Forms.DialogResult.OK Then
                                    pname = ps1.Printer
                                    doc.Print(1, False, pname, False, Parameters.EmployeeID, False, False)
                                Else
                                    ps1.Dispose()
                                    pname = Nothing
                                    ' Cancelling here ends the handler without printing the single
                                    ' card.
                                    Exit Sub
                                End If
                            End With
                        Else
                            doc.Print(1, False, pname, False, Parameters.EmployeeID, False, False)
                        End If

                        ' These resets are not read again in this path, because the single card is
                        ' the last step before the approval values are cleared.
                        tdate = PeriodStart
                        dtimecardtotals = 0.0
                        dofftime = 0.0
                        ps1.Dispose()
                    End If
                    ' The approval values are cleared whether or not a card printed.
                    mgrAppID = Nothing
                    mgrAppTS = Nothing
                    '' next employee
                End If

            End If

        Catch ex As Exception
            ' Any failure is passed to Err.Trap with the form name. Cards printed before the
            ' failure stay printed.
            Call Err.Trap(ex, Me.Name, "ButtonGnerate_Click", False)
        End Try

    End Sub

End Class
