' Runs the time-card export on a background worker. When the IBM i flag is off, it first loads the
' period's cards, time off, overtime and lookup tables from MySQL into one dataset. It then calls
' GetEmployeeTimeCard for each employee, which fills the TimeExport table with one row per
' employee and work code. The export type combo then picks where those rows go: index 0 writes
' them into the U3PTIME table on an IBM i host over OLE DB, and index 1 writes a CSV file chosen
' through a save dialog. The connection, TimeExport, success and the totalExported and
' totalEmployees counters live outside this method. After a successful export the settings go to
' the registry, the pay period may be locked, and the application restarts.
Imports System.Data.OleDb
Imports LineControls
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Threading
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class nTimecardCreate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The AgVantage payroll's IBM i, where the export writes U3PTIME.
    ''' </summary>
    Private c As OleDbConnection

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Runs on the worker thread, so progress goes through ReportProgress and the save dialog is
    ''' shown through Invoke. Any exception below closes the host connection and goes to Err.Trap. A
    ''' failure partway through therefore leaves U3PTIME with whatever rows were already written.
    ''' </summary>
    Private Sub ExportTimeCardsBackgroundWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles ExportTimeCardsBackgroundWorker.DoWork


        ' Employee number of the previous TimeExport row. A change in it marks a new employee for
        ' totalExported, so the count is right only when each employee's rows sit next to each
        ' other.
        Dim lastemp As Integer = 0
        Dim count As Long = 0

        Dim start_date As Date = DateTimePicker1.Value.Date
        ' Makes the range cover the whole last day: the end picker's date plus one day minus one
        ' second is 23:59:59 on that same day.
        Dim end_date As Date = DateTimePicker2.Value.Date.AddDays(1).AddSeconds(-1)
        ' Dataset that the MySQL adapters below fill and that is passed to GetEmployeeTimeCard.
        ' When the IBM i flag is set, it stays empty.
        Dim save_data As New DataCache.MySQL
        Dim ta_timecard As New DataCache.MySQLTableAdapters.time_cardTableAdapter
        Dim ta_timeoff As New DataCache.MySQLTableAdapters.time_offTableAdapter
        Dim ta_overtime As New DataCache.MySQLTableAdapters.overtimeTableAdapter
        Dim ta_constants As New DataCache.MySQLTableAdapters.constantsTableAdapter
        Dim ta_workcode As New DataCache.MySQLTableAdapters.workcode_masterTableAdapter
        Dim ta_toff_types As New DataCache.MySQLTableAdapters.timeoff_typesTableAdapter
        Dim ta_employees As New DataCache.MySQLTableAdapters.employee_masterTableAdapter
        Dim ta_timerealloc As New DataCache.MySQLTableAdapters.time_reallocationsTableAdapter
        Dim ta_timedefault As New DataCache.MySQLTableAdapters.time_defaultTableAdapter
        Dim report As DataCache.TimeLoader
        Dim gdr As DataCache.GenericDataRequests
        Try
            gdr = New DataCache.GenericDataRequests(Parameters.ConnString)
            Dim omit As String
            Dim tid_filter As Long
            Dim tidmax As Long
            ' Comma-separated employee numbers that the U3PTIME export skips; Nothing means no
            ' employee is skipped.
            omit = gdr.EmployeeOmit()

            ' MySQL data is loaded only when the IBM i flag is off. Otherwise GetEmployeeTimeCard
            ' receives the date range instead of a filled dataset.
            If SharedServices.SharedParms._ibmI = False Then
                'get the pay period

                Dim row As DataCache.MySQL.pay_periodRow
                ' After this clear-and-add, pay_period holds exactly one row: the selected range.
                save_data.pay_period.Rows.Clear()
                row = save_data.pay_period.Newpay_periodRow
                row.b_date = start_date
                row.e_date = end_date
                save_data.pay_period.Rows.Add(row)

                'get the constants
                save_data.constants.Rows.Clear()
                ' Each table is cleared before its Fill so that a second run in the same session
                ' does not stack rows from the first.
                save_data.workcode_master.Rows.Clear()
                save_data.timeoff_types.Rows.Clear()
                save_data.employee_master.Rows.Clear()

                ta_constants.Fill(save_data.constants)
                ta_workcode.Fill(save_data.workcode_master)
                ta_toff_types.Fill(save_data.timeoff_types)
                ta_employees.Fill(save_data.employee_master)

                'tid filter is important, you must compare the tid not the timestamp as 
                'shift times will throw the final day of a pay period
                If CheckAllEmployees.Checked = True Then
                    ' Loads every employee's cards and time off in the range. The single-employee
                    ' branch below passes the combo's selected employee ID instead.
                    ta_timecard.Fill_Date(save_data.time_card, start_date, end_date)
                    ta_timeoff.Fill_Date(save_data.time_off, start_date, end_date)
                    If prType = "S" Then
                        ' For pay type S the overtime query starts on the Sunday of the first
                        ' week. DayOfWeek counts Sunday as 0, so a Wednesday start (3) moves back
                        ' three days and overtime rows from the start of that week are included.
                        ta_overtime.Fill_Date(save_data.overtime, start_date.AddDays(start_date.DayOfWeek * -1), end_date)
                    Else
                        ta_overtime.Fill_Date(save_data.overtime, start_date, end_date)
                    End If
                Else
                    ta_timecard.Fill_Employee_Date(save_data.time_card, ComboEmployee.SelectedValue, start_date, end_date)
                    ta_timeoff.Fill_Employee_Date(save_data.time_off, ComboEmployee.SelectedValue, start_date, end_date)
                    Dim ptype As String
                    ' Here the first letter of the pay-type combo text chooses the overtime
                    ' window, while the all-employees branch uses prType.
                    ptype = ComboPRType.Text.Substring(0, 1)
                    If ptype = "S" Then
                        ta_overtime.Fill_Date(save_data.overtime, start_date.AddDays(start_date.DayOfWeek * -1), end_date)
                    Else
                        ta_overtime.Fill_Date(save_data.overtime, start_date, end_date)
                    End If
                End If
                'find tid range
                For Each cardrow As DataCache.MySQL.time_cardRow In save_data.time_card.Rows
                    ' tid_filter and tidmax end as the lowest and highest tm_tid over both card
                    ' and time-off rows, with zero meaning not yet set. For tids 105, 98 and 120
                    ' they become 98 and 120.
                    If tid_filter = 0 Then tid_filter = cardrow.tm_tid
                    If cardrow.tm_tid < tid_filter Then tid_filter = cardrow.tm_tid
                    If tidmax = 0 Then tidmax = cardrow.tm_tid
                    If cardrow.tm_tid > tidmax Then tidmax = cardrow.tm_tid
                Next
                For Each offrow As DataCache.MySQL.time_offRow In save_data.time_off.Rows
                    If tid_filter = 0 Then tid_filter = offrow.tm_tid
                    If offrow.tm_tid < tid_filter Then tid_filter = offrow.tm_tid
                    If tidmax = 0 Then tidmax = offrow.tm_tid
                    If offrow.tm_tid > tidmax Then tidmax = offrow.tm_tid
                Next
                'find the realloc values effect the tids...
                ta_timerealloc.Fill_TranID(save_data.time_reallocations, CInt(tid_filter), CInt(tidmax))
                'get the time defaults
                ta_timedefault.Fill(save_data.time_default)

                'build the report
                report = New DataCache.TimeLoader(save_data)
                report.prtype = pt

            End If

            ' Holds one row per employee and work code, filled by GetEmployeeTimeCard. Columns
            ' added by name alone are String-typed by default, so the hours come back as text and
            ' are converted with CDbl or implicitly below.
            TimeExport = New DataTable
            TimeExport.Columns.Add("emp")
            TimeExport.Columns.Add("wcid").DataType = Type.GetType("System.String")
            TimeExport.Columns.Add("reg")
            TimeExport.Columns.Add("over")
            TimeExport.Columns.Add("off")
            TimeExport.Columns.Add("total")
            TimeExport.Columns.Add("timeoff")
            TimeExport.Columns.Add("vacation")
            TimeExport.Columns.Add("sick")
            TimeExport.Columns.Add("other")
            TimeExport.Columns.Add("wcadp")
            TimeExport.Columns.Add("defaulthours")
            ' Composite key of emp and wcid: the DataTable rejects a second row for the same pair
            ' with a constraint error and lets Rows.Find locate a pair.
            Dim PrimKey(1) As DataColumn
            PrimKey(0) = TimeExport.Columns("emp")
            PrimKey(1) = TimeExport.Columns("wcid")

            TimeExport.PrimaryKey = PrimKey

            ' Every export type gets the same csv extension and filter. Only index 1 shows the
            ' dialog, and the extension check at the CSV write step depends on the value set here.
            Select Case ComboExportType.SelectedIndex
                Case 0
                    SaveFileDialog.DefaultExt = "csv"
                    SaveFileDialog.Filter = "CSV Files | *.csv"
                Case 1
                    SaveFileDialog.DefaultExt = "csv"
                    SaveFileDialog.Filter = "CSV Files | *.csv"
                Case Else
                    SaveFileDialog.DefaultExt = "csv"
                    SaveFileDialog.Filter = "CSV Files | *.csv"
            End Select


            ' The maximum is the full employee count even when one employee is exported, so in
            ' that case the single step reports a small percentage before the final 100.
            ProgressBar.Maximum = Data.employee_master.Rows.Count

            For Each er As DataCache.Data.employee_masterRow In Data.employee_master.Rows
                If SharedServices.SharedParms._ibmI = False Then
                    totalEmployees += 1
                    count += 1

                    ' Percent done: with 40 employees, the tenth gives 10 / 40 * 100 = 25. The
                    ' Double result is converted to ReportProgress's Integer parameter.
                    ExportTimeCardsBackgroundWorker.ReportProgress(count / ProgressBar.Maximum * 100)
                    Me.Refresh()
                    ' Without the IBM i flag every employee master row is processed against the
                    ' preloaded dataset, with the dates passed as Nothing. The single-employee
                    ' choice only affected which cards and time off were loaded above.
                    GetEmployeeTimeCard(er.em_eid, save_data, Nothing, Nothing)
                Else
                    If CheckAllEmployees.Checked Then
                        totalEmployees += 1
                        count += 1
                        ExportTimeCardsBackgroundWorker.ReportProgress(count / ProgressBar.Maximum * 100)
                        Me.Refresh()
                        GetEmployeeTimeCard(er.em_eid, save_data, start_date, end_date)
                    Else
                        ' With the IBM i flag and one employee selected, only the matching master
                        ' row is processed.
                        If er.em_eid = ComboEmployee.SelectedValue Then
                            totalEmployees += 1
                            count += 1
                            ExportTimeCardsBackgroundWorker.ReportProgress(count / ProgressBar.Maximum * 100)
                            Me.Refresh()
                            GetEmployeeTimeCard(er.em_eid, save_data, start_date, end_date)
                        End If
                    End If
                End If
            Next
            ExportTimeCardsBackgroundWorker.ReportProgress(100)
            Me.Refresh()

            ' errString ends up holding every emp:wcid pair sent to U3PTIME, comma-separated, such
            ' as "12:100,12:205". successString gathers employee numbers whose rows still show
            ' zero regular hours after the writes.
            Dim errString As String
            Dim successString As String
            errString = Nothing
            successString = Nothing

            ProgressBar.Maximum = TimeExport.Rows.Count
            Dim payrollexported As Boolean
            If ComboExportType.SelectedIndex = 0 Then
                ' Host and library come from the form's text boxes. Default Collection makes the
                ' unqualified name U3PTIME resolve in that library.
                c = New OleDbConnection(String.Format("Provider=IBMDA400;Data Source={0};Default Collection={1};Block Size=128", TextSystemI.Text, TextCompanyLib.Text))

                Dim cmd As New OleDbCommand
                If c.State <> ConnectionState.Open Then c.Open()
                cmd = New OleDbCommand("Select * from U3PTIME", c)
                Dim reader As OleDbDataReader
                reader = cmd.ExecuteReader
                ' An empty U3PTIME stops the export before anything is written. The button is
                ' restored and success is left unchanged.
                If reader.HasRows = False Then
                    MessageBox.Show("You must first run the Payroll options from the AgVantage Payroll menu to populate U3PTIME",
                                    "AgVantage Payroll not ready for export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    reader.Close()
                    cmd.Dispose()
                    c.Close()
                    ButtonExportTimeCards.Enabled = True
                    ButtonExportTimeCards.Text = "&Export Time Cards"

                    Exit Sub
                Else
                    reader.Close()
                    cmd.Dispose()
                End If

                If c.State <> ConnectionState.Open Then c.Open()
                ButtonExportTimeCards.Text = "Updating Payroll...please wait..."

                Dim prg As Double = 0.0
                ProgressBar.Maximum = TimeExport.Rows.Count
                Dim failedexport As Boolean = False
                payrollexported = True


                For Each row As DataRow In TimeExport.Rows
                    Dim toupdatewithhr As Boolean = False
                    ' A non-null defaulthours sets toupdatewithhr, but both values of the flag
                    ' lead to the same regular-hours calculation below.
                    If IsDBNull(row("defaulthours")) = False Then
                        toupdatewithhr = True
                    End If
                    Dim empno As Integer
                    empno = row("emp")

                    ' Skips this row when its employee number is in the omit list; for example,
                    ' omit "12,40" skips employee 40. Skipped rows neither count toward
                    ' totalExported nor change lastemp.
                    If IsNothing(omit) = False Then
                        Dim flds As String()
                        Dim omitted As Boolean = False

                        flds = omit.Split(New Char() {","c})
                        For Each strng As String In flds
                            Dim str As Integer
                            str = strng
                            If str = empno Then
                                omitted = True
                            End If
                        Next
                        If omitted Then Continue For
                    End If


                    ' Width of the TMWC parameter: 3 for codes of up to three characters,
                    ' otherwise 7. So "12" uses 3 and "0012345" uses 7.
                    Dim wclen As Integer = 3
                    If row("wcid").ToString.Length > 3 Then wclen = 7

                    prg += 1
                    ' Counts processed rows against TimeExport's row count; omitted rows do not
                    ' advance it.
                    ExportTimeCardsBackgroundWorker.ReportProgress(prg / ProgressBar.Maximum * 100)
                    Me.Refresh()
                    cmd = New OleDbCommand
                    cmd.Connection = c

                    '=================================================================================
                    ' DOUBLE CHECK IF ROW EXISTS
                    '=================================================================================


                    cmd.CommandText = "SELECT COUNT(*) FROM U3PTIME WHERE TMENO = ? AND TMWC = ?"
                    ' This count for the employee/work-code pair chooses between UPDATE and INSERT
                    ' below. Only a count of exactly 1 updates; any other count inserts.
                    cmd.Parameters.Add("TMENO", OleDbType.BigInt).Value = row("emp")
                    cmd.Parameters.Add("TMWC", OleDbType.[Char], wclen).Value = row("wcid")
                    cmd.Prepare()
                    Dim rowcount As Integer
                    rowcount = cmd.ExecuteScalar
                    ' Every pair is appended whatever the count, so the later zero-hours check
                    ' covers all rows sent.
                    If IsNothing(errString) Then
                        errString = String.Format("{0}:{1}", row("emp"), row("wcid"))
                    Else
                        errString += String.Format(",{0}:{1}", row("emp"), row("wcid"))
                    End If


                    Dim mystr As String
                    cmd = New OleDbCommand
                    cmd.Connection = c

                    ' OLE DB parameters here are positional, so they are added in the order of the
                    ' question marks: TMRGHR, TMOTHR, TMENO, TMWC.
                    If rowcount = 1 Then
                        cmd.CommandText =
                            "UPDATE U3PTIME SET TMRGHR = ?, TMOTHR = ? WHERE TMENO = ? AND TMWC = ?"
                        ' All four branches send the same regular hours. The value is total minus
                        ' overtime, or vacation plus sick plus other when that difference is zero.
                        ' Total 40 with over 5 gives 35; total 8 with over 8 and vacation 8 gives
                        ' 8.
                        If empno <> lastemp Then
                            If toupdatewithhr = False Then
                                If CDbl(row("total")) - CDbl(row("over")) <> 0 Then
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over"))
                                Else
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over")) + CDbl(row("vacation")) + CDbl(row("sick")) + CDbl(row("other"))
                                End If
                            Else
                                If CDbl(row("total")) - CDbl(row("over")) <> 0 Then
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over"))
                                Else
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over")) + CDbl(row("vacation")) + CDbl(row("sick")) + CDbl(row("other"))
                                End If
                            End If
                        Else
                            If toupdatewithhr = False Then
                                If CDbl(row("total")) - CDbl(row("over")) <> 0 Then
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over"))
                                Else
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over")) + CDbl(row("vacation")) + CDbl(row("sick")) + CDbl(row("other"))
                                End If
                            Else
                                If CDbl(row("total")) - CDbl(row("over")) <> 0 Then
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over"))
                                Else
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over")) + CDbl(row("vacation")) + CDbl(row("sick")) + CDbl(row("other"))
                                End If
                            End If
                        End If
                        ' Overtime is sent as the over column's text, which the Double parameter
                        ' converts.
                        cmd.Parameters.Add("TMOTHR", OleDbType.Double).Value = row("over")
                        cmd.Parameters.Add("TMENO", OleDbType.BigInt).Value = row("emp")
                        cmd.Parameters.Add("TMWC", OleDbType.[Char], wclen).Value = row("wcid")

                    Else
                        ' Values follow the column list order: TMENO, TMWC, TMRGHR, TMOTHR, then
                        ' TMPP from pt, the one-character pay type.
                        cmd.CommandText =
                            "INSERT INTO U3PTIME (TMENO, TMWC, TMRGHR, TMOTHR, TMPP) " &
                            "VALUES(?, ?, ?, ?, ?)"
                        cmd.Parameters.Add("TMENO", OleDbType.BigInt).Value = row("emp")
                        cmd.Parameters.Add("TMWC", OleDbType.[Char], wclen).Value = row("wcid")
                        ' Uses the same regular-hours rule as the update branch; for example,
                        ' total 0, over 0 and sick 4 gives 4.
                        If empno <> lastemp Then
                            If toupdatewithhr = False Then
                                If CDbl(row("total")) - CDbl(row("over")) <> 0 Then
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over"))
                                Else
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over")) + CDbl(row("vacation")) + CDbl(row("sick")) + CDbl(row("other"))
                                End If
                            Else
                                If CDbl(row("total")) - CDbl(row("over")) <> 0 Then
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over"))
                                Else
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over")) + CDbl(row("vacation")) + CDbl(row("sick")) + CDbl(row("other"))
                                End If
                            End If
                        Else
                            If toupdatewithhr = False Then
                                If CDbl(row("total")) - CDbl(row("over")) <> 0 Then
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over"))
                                Else
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over")) + CDbl(row("vacation")) + CDbl(row("sick")) + CDbl(row("other"))
                                End If
                            Else
                                If CDbl(row("total")) - CDbl(row("over")) <> 0 Then
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over"))
                                Else
                                    cmd.Parameters.Add("TMRGHR", OleDbType.Double).Value = CDbl(row("total")) - CDbl(row("over")) + CDbl(row("vacation")) + CDbl(row("sick")) + CDbl(row("other"))
                                End If
                            End If
                        End If
                        cmd.Parameters.Add("TMOTHR", OleDbType.Double).Value = row("over")
                        cmd.Parameters.Add("TMPP", OleDbType.[Char], 1).Value = pt
                    End If

                    cmd.Prepare()
                    cmd.ExecuteNonQuery()

                    cmd = New OleDbCommand
                    cmd.Connection = c

                    ' Time-off hours are matched by employee only, so every U3PTIME row of that
                    ' employee gets the same vacation, sick and other values. The last processed
                    ' row for that employee decides what remains.
                    cmd.CommandText =
                                    "UPDATE U3PTIME SET TMVCHR = ?, TMSKHR = ?, TMOHHR = ? WHERE TMENO = ?"

                    Dim vacamount As String
                    Dim sickamount As String
                    Dim otheramount As String


                    ' The values pass through String variables and are converted back to Double by
                    ' the parameters.
                    vacamount = row("vacation")
                    sickamount = row("sick")
                    otheramount = row("other")
                    cmd.Parameters.Add("TMVCHR", OleDbType.Double).Value = vacamount
                    cmd.Parameters.Add("TMSKHR", OleDbType.Double).Value = sickamount
                    cmd.Parameters.Add("TMOHHR", OleDbType.Double).Value = otheramount
                    cmd.Parameters.Add("TMENO", OleDbType.BigInt).Value = row("emp")
                    cmd.Prepare()
                    cmd.ExecuteNonQuery()


                    ' totalExported grows once for each run of consecutive rows belonging to one
                    ' employee.
                    If empno <> lastemp Then
                        totalExported += 1
                    End If

                    lastemp = row("emp")

                Next

                ExportTimeCardsBackgroundWorker.ReportProgress(100)
                Me.Refresh()

                'select the records we just updated
                If Not IsNothing(errString) Then
                    ' Each pair is split on ':' into employee and work code. Every row that still
                    ' holds zero regular hours adds its employee number to successString, once per
                    ' matching row.
                    Dim pairs As String()
                    pairs = errString.Split(New Char() {","c})
                    For Each pair As String In pairs
                        Dim parms As String()
                        parms = pair.Split(New Char() {":"c})
                        Dim empno As Long
                        empno = parms(0)


                        Dim select_command As OleDbCommand
                        select_command = New OleDbCommand
                        select_command.Connection = c
                        If c.State <> ConnectionState.Open Then c.Open()

                        select_command.CommandText = "select TMENO FROM U3PTIME WHERE TMENO = ? and TMWC =? and TMRGHR = 0"
                        select_command.Parameters.Add("TMENO", OleDbType.BigInt).Value = parms(0)
                        ' The TMWC width here is the code's actual length rather than the 3 or 7
                        ' used when writing.
                        select_command.Parameters.Add("TMWC", OleDbType.[Char], CStr(parms(1)).ToString.Length).Value = parms(1)
                        select_command.Prepare()
                        Dim selectReader As OleDbDataReader
                        selectReader = select_command.ExecuteReader()
                        If selectReader.HasRows Then
                            Do While selectReader.Read()
                                If IsNothing(successString) Then
                                    successString = CStr(selectReader("TMENO"))
                                Else
                                    successString += String.Format(",{0}", selectReader("TMENO"))
                                End If
                            Loop
                        End If
                        selectReader.Close()

                    Next
                End If

                cmd = New OleDbCommand
                cmd.Connection = c
                If c.State <> ConnectionState.Open Then c.Open()


                Dim runcmd As String
                Dim cmdLength As Long
                ' Through the QCMDEXC command program, ENDJOB with JOB(*) ends the host job
                ' running this call, and the connection is closed afterward.
                runcmd = "ENDJOB JOB(*) OPTION(*IMMED)"


                cmdLength = runcmd.Length

                cmd.CommandText =
                                String.Format("CALL QCMDEXC ('{0}')", runcmd)

                ' Any error from this call is ignored, so the export still reaches the registry
                ' save and sets success.
                Try
                    cmd.Prepare()
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    ' CLOSE JOB FAILED

                End Try

                c.Close()
                cmd.Dispose()

                'save paramters used
                reg.SetValue("AgVantageSystemI", TextSystemI.Text)
                reg.SetValue("AgVantageCompanyLib", TextCompanyLib.Text)
                ' Only B, S or W is stored; any other pay type leaves the saved value unchanged.
                Select Case pt
                    Case "B"
                        reg.SetValue("AgVantagePayrollType", "B")
                    Case "S"
                        reg.SetValue("AgVantagePayrollType", "S")
                    Case "W"
                        reg.SetValue("AgVantagePayrollType", "W")
                End Select
                ' Marks the U3PTIME path as done, which also gates the message, the pay-period
                ' lock and the restart below.
                success = True
            End If

            If ComboExportType.SelectedIndex = 1 Then
                ' The dialog is shown on the form's thread through Invoke because DoWork runs on a
                ' worker thread. Cancelling skips the file and leaves success unchanged.
                If CType(Me.Invoke(New Func(Of DialogResult)(Function() SaveFileDialog.ShowDialog())), DialogResult) = System.Windows.Forms.DialogResult.OK Then
                    If SaveFileDialog.FileName <> Nothing Then

                        ' DefaultExt is always csv after the earlier Select Case, so the csv case
                        ' is the one taken.
                        Select Case SaveFileDialog.DefaultExt
                            Case "csv"

                                Dim writer As New StreamWriter(SaveFileDialog.FileName)

                                ' The header names eight columns, and each data line below writes
                                ' eight fields in the same order.
                                writer.WriteLine(String.Format("Co Code,Batch ID,File #,Reg Hours,O/T Hours,Temp Dept,Hours 3 Code,Hours 3 Amount"))

                                Dim count_1 As Long = 0
                                ProgressBar.Maximum = TimeExport.Rows.Count
                                For Each row As DataRow In TimeExport.Rows
                                    count_1 += 1

                                    ExportTimeCardsBackgroundWorker.ReportProgress(count_1 / ProgressBar.Maximum * 100)
                                    Me.Refresh()
                                    ' This local reg hides the registry object only inside the
                                    ' loop; the SetValue calls after the loop reach the outer reg
                                    ' again.
                                    Dim reg As String
                                    Dim ot As String
                                    Dim timeoff As String
                                    Dim toff_code As String

                                    reg = Nothing
                                    ot = Nothing
                                    timeoff = Nothing
                                    toff_code = Nothing

                                    ' Zero amounts stay Nothing and print as empty fields.
                                    ' Non-zero amounts get two decimals, so 40 prints as 40.00 in
                                    ' the current culture's format.
                                    If CDbl(row("reg")) <> 0 Then
                                        reg = FormatNumber(row("reg"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                                    End If
                                    If CDbl(row("over")) <> 0 Then
                                        ot = FormatNumber(row("over"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                                    End If
                                    If CDbl(row("timeoff")) <> 0 Then
                                        timeoff = FormatNumber(row("timeoff"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                                    End If
                                    ' The time-off code is written only with a non-zero time-off
                                    ' amount, so the two Hours 3 fields are either both filled or
                                    ' both empty.
                                    If CDbl(row("timeoff")) <> 0 Then
                                        toff_code = CStr(TextTimeOffCode.Text)
                                    End If
                                    ' When wcadp is 1 the work code is left out and the Temp Dept
                                    ' field is left empty. Otherwise the work code fills the Temp Dept
                                    ' column.
                                    If row("wcadp") = 1 Then
                                        writer.WriteLine(
                                            String.Format(
                                                "{0},{1},{2},{3},{4},,{5},{6}",
                                                TextCompanyCode.Text,
                                                TextBatchNumber.Text,
                                                row("emp"),
                                                reg, ot, toff_code, timeoff))
                                    Else
                                        ' For reg 40, no overtime, work code 100 and no time off,
                                        ' the line is the company code, batch, employee, 40.00, an
                                        ' empty field, 100 and two empty fields.
                                        writer.WriteLine(
                                            String.Format(
                                                "{0},{1},{2},{3},{4},{5},{6},{7}",
                                                TextCompanyCode.Text,
                                                TextBatchNumber.Text,
                                                row("emp"),
                                                reg, ot, row("wcid"), toff_code, timeoff))
                                    End If

                                    ' Uses the same adjacency rule as the U3PTIME path, so each
                                    ' employee counts once per run of consecutive rows.
                                    If row("emp") <> lastemp Then
                                        totalExported += 1
                                    End If
                                    lastemp = row("emp")
                                Next
                                ExportTimeCardsBackgroundWorker.ReportProgress(100)
                                Me.Refresh()
                                ' The file is closed only after all rows are written; the company
                                ' code, batch and time-off code are then saved to the registry.
                                writer.Close()

                                reg.SetValue("ADPCompanyCode", TextCompanyCode.Text)
                                reg.SetValue("ADPBatch", TextBatchNumber.Text)
                                reg.SetValue("ADPTimeoffCode", TextTimeOffCode.Text)
                                success = True
                            Case Else
                        End Select


                    End If
                End If
            End If

            ' The export type index is saved even when nothing was exported.
            reg.SetValue("TimeCardExportIndex", ComboExportType.SelectedIndex)

            ButtonExportTimeCards.Enabled = True
            ButtonExportTimeCards.Text = "&Export Time Cards"
            ExportTimeCardsBackgroundWorker.ReportProgress(100)

            If success = True Then
                ' A non-empty successString means at least one written row still had zero regular
                ' hours. Those employee numbers are shown instead of the exported count.
                If Not IsNothing(successString) Then
                    MessageBox.Show(String.Format("Employees that did not export successfully. ({0})", successString),
                                My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' For example, "Exported 12 of 15 employees" means 15 employees were processed
                    ' and 12 had rows that reached the export.
                    MessageBox.Show(String.Format("Exported {0} of {1} employees successfully.",
                                         totalExported, totalEmployees),
                            My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                'lock the pay period
                If econst.LockoutPR And (Parameters.SuperUser Or Parameters.HrMgr) Then
                    ' Both picker values are passed as they stand, without the date trimming
                    ' applied to start_date and end_date.
                    Dim period As New DataCache.PayrollPeriod(Parameters.ConnString, DateTimePicker1.Value, DateTimePicker2.Value, True, False)
                    period.LockPR(Parameters.ConnString, DateTimePicker1.Value,
                                                         DateTimePicker2.Value, True, CLng(Parameters.EmployeeID), "PR Export")
                End If


                ' Called only when success is True.
                restartApplication()
            End If

        Catch ex As Exception
            ' c stays Nothing unless the U3PTIME path created it. Closing an already closed
            ' connection does nothing.
            If c IsNot Nothing Then c.Close()
            ' Err.Trap receives the form name and the label ButtonExportTimCards_Click for any
            ' failure in this handler.
            Err.Trap(ex, Me.Name, "ButtonExportTimCards_Click", False)
        End Try

#Enable Warning IDE1006 ' Naming Styles
    End Sub
End Class
