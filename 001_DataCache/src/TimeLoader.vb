''' <summary>
''' Loads one employee per call into the four tables set through the properties. Set them before
''' calling GetEmployeeTimecard. RegularHours and OvertimeHours only ever grow unless Reset is set,
''' so without it use a new instance per employee. New(myData) works on a MySQL DataSet the caller
''' filled; New(connString, ...) reads MySQL through connString, or the IBM i when ibmI is set.
''' </summary>
Public Class TimeLoader

#Region "DECLARATIONS"
    Private Err As New SharedServices.ErrorHandler
    ''' <summary>
    ''' Connection string of the MySQL branch, set by New(connString, ...).
    ''' </summary>
    Private conn As String
    Private _ibmI As Boolean
    Private bReset As Boolean
    Private bManagerApproval As Boolean
    Private bApproved As Boolean
    Private bHasTime As Boolean
    ''' <summary>
    ''' Hours left, set by GetTimeOffRemaining.
    ''' </summary>
    Public _VacationBalance As Double
    Public _SickBalance As Double
    '
    ' source tables for loading time
    ' 
    Private dtTC As Data.time_cardDataTable                 ' Total Daily hours per transfer ID ( batch from the clocks )
    Private dtTM As Data.time_masterDataTable               ' Daily Hours per all time transfer IDs
    Private dtTO As Data.time_offDataTable                  ' Daily Time Off
    Private dtTT As Data.total_timeDataTable                ' Total Hours
    Private dtTimeOff As New Data.timeoff_typesDataTable    ' Use to check Overtime on Time Off
    Private dtWorkCodes As New Data.workcode_masterDataTable

    ' 
    ' totals
    '
    Private dTotRegHours As Double
    Private dTotOvertime As Double

    Private sEmployeeExportID As String
    Private sEmployeeDefaultWorkcode As String
    Private sEmployeeADP As String

    ''' <summary>
    ''' "S" starts the first bucket on the Sunday before the pay period and runs the split-shift
    ''' check. "B" and "W" start at the pay period start. Nothing leaves the start at the
    ''' default Date.
    ''' </summary>
    Public prtype As String = Nothing
#End Region

#Region "PROPERTIES"
    ''' <summary>
    ''' True reads and writes the IBM i (SharedParms.iSeriesConnSetup), False MySQL.
    ''' </summary>
    Public WriteOnly Property ibmI() As Boolean
        Set(ByVal value As Boolean)
            _ibmI = value
        End Set
    End Property

    ''' <summary>
    ''' True starts RegularHours and OvertimeHours at 0 on every GetEmployeeTimecard.
    ''' </summary>
    Public WriteOnly Property Reset() As Boolean
        Set(ByVal value As Boolean)
            bReset = value
        End Set
    End Property

    ''' <summary>
    ''' True makes GetEmployeeTimecard(eid, sdate, edate, ...) work out TimeCardApproved.
    ''' </summary>
    Public WriteOnly Property ManagerApproval() As Boolean
        Set(ByVal value As Boolean)
            bManagerApproval = value
        End Set
    End Property

    ''' <summary>
    ''' True when the last card loaded with ManagerApproval set has rows, and every row of it that
    ''' is not inactive carries a manager's id.
    ''' </summary>
    Public ReadOnly Property TimeCardApproved() As Boolean
        Get
            Return bApproved
        End Get
    End Property

    ''' <summary>
    ''' Set by GetEmployeesWithTime.
    ''' </summary>
    Public ReadOnly Property HasTimeRecords() As Boolean
        Get
            Return bHasTime
        End Get
    End Property

    Public ReadOnly Property EmployeeADP()
        Get
            Return sEmployeeADP
        End Get
    End Property

    Public ReadOnly Property EmployeeDefaultWorkcode()
        Get
            Return sEmployeeDefaultWorkcode
        End Get
    End Property

    Public ReadOnly Property EmployeeExportID() As String
        Get
            Return sEmployeeExportID
        End Get
    End Property

    Public ReadOnly Property OvertimeHours() As Double
        Get
            Return dTotOvertime
        End Get
    End Property

    Public ReadOnly Property RegularHours() As Double
        Get
            Return dTotRegHours
        End Get
    End Property

    ''' <summary>
    ''' The DataTable is narrowed to the typed table on assignment, so a table of any other type
    ''' throws InvalidCastException here.
    ''' </summary>
    Public WriteOnly Property TimeCard() As System.Data.DataTable
        Set(ByVal value As System.Data.DataTable)
            dtTC = value
        End Set
    End Property

    Public WriteOnly Property TimeMaster() As System.Data.DataTable
        Set(ByVal value As System.Data.DataTable)
            dtTM = value
        End Set
    End Property

    Public WriteOnly Property TimeOff() As System.Data.DataTable
        Set(ByVal value As System.Data.DataTable)
            dtTO = value
        End Set
    End Property

    Public WriteOnly Property TotalTime() As System.Data.DataTable
        Set(ByVal value As System.Data.DataTable)
            dtTT = value
        End Set
    End Property

#End Region

#Region "METHODS"
    ''' <summary>
    ''' Splits one bucket into regular and overtime and appends one row to dtTotals. dRegNoCount
    ''' holds hours dated before the pay period; they count toward the threshold oth but are
    ''' never written. dTimeOffNoOT is added to REG after the split, so it never becomes OT.
    ''' Example: oth 40, dRegNoCount 16, dReg 30 gives dOT 6 and dReg 24.
    ''' </summary>
    Private Sub AddHours(ByVal tempStart As Date, ByVal tempEnd As Date, ByVal dReg As Double, ByVal dRegNoCount As Double, ByVal dTimeOffNoOT As Double, ByVal dOT As Double, ByVal oth As Double, dtTotals As DataTable)
        '
        If (prtype <> "B" Or prtype <> "W") Then

            If dRegNoCount > oth And dReg = 0 Then
                dOT = dReg
                dReg = 0
            End If

            If dRegNoCount + dReg > oth Then
                dOT = (dRegNoCount + dReg) - oth                ' Make OT be remaining OT
                dReg = dReg - dOT                               '  difference from hours.

                ' If grace hours alone pass the threshold, dReg goes negative; the negative
                ' part is taken back from OT and dReg ends at 0. Example: oth 40, dRegNoCount
                ' 45, dReg 3 gives dOT 8 and dReg -5, then dOT 3 and dReg 0.
                If dReg > 0 Then
                Else                                            ' Need to give the OT back
                    dOT = dOT + dReg
                    ' This always evaluates to 0.
                    dReg = dReg + dReg * -1
                End If

            End If

        Else
            '
            If dRegNoCount > oth And dReg = 0 Then
                dOT = dReg
                dReg = 0
            End If
            ' This branch has no give-back step, so dReg ends below zero when grace hours
            ' alone exceed oth.
            If dRegNoCount + dReg > oth Then
                dOT = (dRegNoCount + dReg) - oth                ' Make OT be remaining OT
                dReg = dReg - dOT                               '  difference from hours.
            End If

        End If
        '
        ' Fields
        '  S E REG OT
        '
        Dim r As DataRow = dtTotals.NewRow

        ' Columns were added without a type, so they are String columns. Dates and hours are
        ' stored as text here and converted back to Double when summed.
        r("S") = tempStart
        r("E") = tempEnd
        r("REG") = dReg + dTimeOffNoOT
        r("OT") = dOT
        '
        dtTotals.Rows.Add(r)
        '
    End Sub

    ''' <summary>
    ''' Records a lunch as a time_master row with negative hours noted "LUNCH". Example: 30
    ''' minutes gives -0.5. Errors are trapped and not rethrown, and the connection is disposed
    ''' in every case.
    ''' </summary>
    Public Sub AddLunch(eid As String, dDate As Date, iMinutes As Integer, wcid As String)
        '
        Dim mysqlConn As New Global.MySql.Data.MySqlClient.MySqlConnection
        Dim mysqlCmd As New Global.MySql.Data.MySqlClient.MySqlCommand
        '
        Try
            Dim nextTid As Integer
            '
            If _ibmI Then
                ' The same rule and row on the IBM i.
                Dim maxTid As New DataTable
                RunSql(maxTid, "SELECT MAX(tm_tid) FROM time_master")
                If IsDBNull(maxTid.Rows(0)(0)) Then nextTid = 1 Else nextTid = maxTid.Rows(0)(0) + 1
                RunSql(Nothing, "INSERT INTO time_master (tm_tid, tm_eid, tm_wcid, tm_date, tm_type, tm_status, tm_hours, tm_note) VALUES(?p0, ?p1, ?p2, ?p3, 0, 1, ?p4, 'LUNCH')",
                       nextTid, eid, wcid, dDate.Date, (iMinutes / 60) * -1)
                Exit Try
            End If
            '
            mysqlConn.ConnectionString = conn
            If mysqlConn.State <> ConnectionState.Open Then mysqlConn.Open()
            '
            mysqlCmd = New Global.MySql.Data.MySqlClient.MySqlCommand
            mysqlCmd.Connection = mysqlConn
            mysqlCmd.CommandText = "SELECT MAX(tm_tid) FROM time_master"
            mysqlCmd.Prepare()
            '
            If IsDBNull(mysqlCmd.ExecuteScalar()) Then
                nextTid = 1
            Else
                nextTid = mysqlCmd.ExecuteScalar() + 1
            End If
            '
            mysqlCmd = New Global.MySql.Data.MySqlClient.MySqlCommand
            mysqlCmd.Connection = mysqlConn
            mysqlCmd.CommandText = "INSERT INTO time_master (tm_tid, tm_eid, tm_wcid, tm_date, tm_type, tm_status, tm_hours, tm_note) VALUES(?tm_tid, ?tm_eid, ?tm_wcid, ?tm_date, ?tm_type, ?tm_status, ?tm_hours, ?tm_note)"
            mysqlCmd.Parameters.AddWithValue("?tm_tid", nextTid)
            mysqlCmd.Parameters.AddWithValue("?tm_eid", eid)
            mysqlCmd.Parameters.AddWithValue("?tm_wcid", wcid)
            ' Sent as text at midnight, so any time of day on dDate is dropped.
            mysqlCmd.Parameters.AddWithValue("?tm_date", dDate.ToString("yyyy-MM-dd 00:00:00"))
            mysqlCmd.Parameters.AddWithValue("?tm_type", 0)
            mysqlCmd.Parameters.AddWithValue("?tm_toid", 0)
            mysqlCmd.Parameters.AddWithValue("?tm_status", 1)
            ' VB "/" is floating division, so 45 minutes gives -0.75, not 0.
            mysqlCmd.Parameters.AddWithValue("?tm_hours", (iMinutes / 60) * -1)
            mysqlCmd.Parameters.AddWithValue("?tm_note", "LUNCH")
            '
            mysqlCmd.Prepare()
            mysqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            Err.Trap(ex, "ModuleShared", "AddLunch", False)
        Finally
            mysqlCmd.Dispose()
            mysqlConn.Dispose()
        End Try
        '
    End Sub

    ''' <summary>
    ''' Copies this employee's rows from myData.overtime into dtTM. It then buckets them by day
    ''' or by week, writes REG/OT per bucket, and adds one total_time row. dtTM is not cleared
    ''' here, so rows add to whatever it already holds.
    ''' </summary>
    Public Sub CalculateOvertime(ByVal eid As Integer, ByVal myData As MySQL)
        '
        ' Objects
        '
        Dim dtTotals As New System.Data.DataTable
        ' Needs at least one pay_period row and one constants row. These lines run outside the
        ' Try, so an empty table raises to the caller.
        Dim tm As MySQL.pay_periodRow = myData.pay_period.Rows(0)
        Dim cons As MySQL.constantsRow = myData.constants.Rows(0)
        Dim p_start As Date = tm.b_date
        Dim p_end As Date = tm.e_date
        Dim row As DataRow
        '
        ' Variables
        '
        Dim tempStart As Date
        Dim tempEnd As Date
        Dim i As Integer
        Dim r As Data.time_masterRow
        Dim dReg As Double
        Dim dRegNoCount As Double
        Dim dTimeOffNoOT As Double
        Dim bIncludeWeekend As Boolean
        Dim dOT As Double
        Dim dfTimeOff As MySQL.timeoff_typesRow
        Dim iCount As Integer
        '
        '
        Try
            '
            '================================================================================================================
            '
            ' Create output datatable
            '
            dtTotals.Columns.Add("S")
            dtTotals.Columns.Add("E")
            dtTotals.Columns.Add("REG")
            dtTotals.Columns.Add("OT")
            '
            '================================================================================================================
            '
            Select Case prtype
                Case Nothing
                Case "S" ' if the pr is written by a sun sat period then header will be that piece of this union PR
                    ' DayOfWeek counts Sunday as 0, so this steps back to that week's Sunday.
                    ' Example: a Wednesday start moves back 3 days.
                    tempStart = p_start.AddDays(p_start.DayOfWeek * -1)
                Case "B"
                    tempStart = p_start
                Case "W"
                    tempStart = p_start
            End Select
            '
            Do While (True)
                '
                ' 
                ' for day and week count real days. for pay period num for controling sun - sats of bi-weekely pay prds
                '
                Select Case cons.cn_ottype.Trim
                    Case "W"
                        i = 6
                    Case "D"
                        i = 0
                End Select
                '
                ' Logic to check for Employee Split Shift day
                ' if they claimed any hours on the last day of the pay period and
                ' there is no time on the day after then this is a "split shift day"
                '
                If bIncludeWeekend Then
                    i = 12
                End If
                '
                ' Check out rows and get this employees time
                '
                For Each row In myData.overtime.Rows
                    '
                    Dim eRow As MySQL.overtimeRow = row
                    '
                    ' if this employee get data
                    '
                    If eRow.tm_eid = eid Then
                        r = dtTM.Newtime_masterRow
                        r.tm_tid = eRow.tm_tid
                        r.tm_eid = eRow.tm_eid
                        r.tm_status = eRow.tm_status
                        '
                        If eRow.tm_wcid.Trim <> Nothing Then
                            Dim wm As MySQL.workcode_masterRow = myData.workcode_master.Rows.Find(eRow.tm_wcid.Trim)
                            If Not wm Is Nothing Then
                                r.tm_desc = wm.wm_desc
                                r.tm_wcid = wm.wm_wcid
                            End If
                        End If
                        '
                        If IsDBNull(eRow.tm_toid) = False Then
                            Dim toType As MySQL.timeoff_typesRow = myData.timeoff_types.Rows.Find(eRow.tm_toid)
                            If Not toType Is Nothing Then
                                r.tm_desc = toType.tt_desc
                                r.tm_toid = toType.tt_toid
                            End If
                        End If
                        '
                        r.tm_date = eRow.tm_date
                        If eRow.Istm_inNull = False Then
                            r.tm_in = eRow.tm_in
                        End If
                        If eRow.Istm_outNull = False Then
                            r.tm_out = eRow.tm_out
                        End If
                        r.tm_hours = eRow.tm_hours
                        r.tm_note = Trim(eRow.tm_note)
                        dtTM.Rows.Add(r)
                    End If
                    '
                Next
                '
                If prtype = "S" Then
                    '
                    ' Now look at the data and find out if this is a "Split Shift Day"
                    '
                    If (bIncludeWeekend = False And iCount = 0) Then
                        '
                        Dim tTotalHours As Double = 0
                        '
                        For Each r In dtTM.Rows
                            tTotalHours = tTotalHours + r.tm_hours
                        Next
                        '
                        If tTotalHours = 0 Then
                            ' Zero hours on the first pass marks a split-shift day and loops
                            ' once more. The second pass always exits with i still 12 and the
                            ' rows loaded twice.
                            bIncludeWeekend = True
                        Else
                            Exit Do
                        End If
                        iCount = iCount + 1
                    Else
                        bIncludeWeekend = False
                        Exit Do
                    End If
                Else
                    Exit Do
                End If
                '
            Loop
            '
            '================================================================================================================
            '
            ' Now look at each day and add it up
            '
            '================================================================================================================
            '
            tempStart = tempStart.Date
            tempEnd = tempStart.AddDays(i).Date.Add(New TimeSpan(23, 59, 59))
            For Each r In dtTM.Rows
                '
                dfTimeOff = Nothing
                '
                Do While (r.tm_date < tempEnd) = False
                    AddHours(tempStart, tempEnd, dReg, dRegNoCount, dTimeOffNoOT, dOT, cons.cn_othours, dtTotals)
                    dReg = 0
                    dRegNoCount = 0
                    dTimeOffNoOT = 0
                    dOT = 0
                    tempStart = tempEnd.AddDays(1).Date       ' Begin of next period
                    tempEnd = tempStart.AddDays(i).Date.Add(New TimeSpan(23, 59, 59))
                Loop
                '
                If r.tm_date < p_start = True Then                 ' Time is in the grace period.  
                    '                                                      Count but do not write out
                    dfTimeOff = myData.timeoff_types.Rows.Find(New Object() {r.tm_toid})
                    '
                    If Not dfTimeOff Is Nothing Then
                        ' A time-off type with tt_overtime 0 is ignored in the lead-in. Other
                        ' types and rows with no type count toward the threshold.
                        If dfTimeOff.tt_overtime = 0 Then
                        Else
                            dRegNoCount = dRegNoCount + r.tm_hours
                        End If
                    Else
                        dRegNoCount = dRegNoCount + r.tm_hours
                    End If
                Else ' Time is current
                    '
                    dfTimeOff = myData.timeoff_types.Rows.Find(New Object() {r.tm_toid})
                    '
                    If Not dfTimeOff Is Nothing Then
                        ' Paid as regular time but kept out of the overtime threshold.
                        If dfTimeOff.tt_overtime = 0 Then       ' Time off hours and do not count
                            dTimeOffNoOT = dTimeOffNoOT + r.tm_hours
                        Else                               ' Not time off or just regular working hours
                            dReg = dReg + r.tm_hours
                        End If
                    Else
                        dReg = dReg + r.tm_hours
                    End If
                    '
                End If
                '
            Next
            '
            '================================================================================================================
            '
            ' Then FORMAT the final day
            '
            '================================================================================================================
            '
            AddHours(tempStart, tempEnd, dReg, dRegNoCount, dTimeOffNoOT, dOT, cons.cn_othours, dtTotals)
            '
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "CalculateOvertime", False)
        Finally
            '
        End Try
        '
        ' Sum up the totals
        '
        Try
            ' A failure partway through leaves partial totals, which are still written below.
            For Each row In dtTotals.Rows
                dTotRegHours += row("REG")
                dTotOvertime += row("OT")
            Next
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "CalculateOvertime", False)
        End Try
        '
        '
        Dim rw As Data.total_timeRow
        '
        Try
            rw = dtTT.Newtotal_timeRow
            rw.tt_eid = eid
            rw.tt_regular = dTotRegHours
            rw.tt_overtime = dTotOvertime
            ' tt_total is always regular plus overtime for this call's accumulated totals.
            rw.tt_total = dTotOvertime + dTotRegHours
            dtTT.Rows.Add(rw)
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "CalculateOvertime", False)
        End Try
        '
    End Sub

    '
    ' This needs to have all workcodes assigned and Daily Totals calculated.
    ' Per daily processing
    ' 1) Check for employee, status
    '       - If clock, we have daily total and there may be different workcodes we need to recalculate
    '       - CalcOT
    '

    Public Sub GetEmployeeTimecard(ByVal eid As Integer, ByVal myData As MySQL)
        '
        Dim rE As Data.time_cardRow
        ' Rebuilds the working tables for one employee. It applies time reallocations to
        ' myData.time_card and then calls CalculateOvertime.
        Dim [to] As Data.time_offRow
        Dim rM As MySQL.time_cardRow
        Dim mtc As MySQL.time_cardDataTable = New MySQL.time_cardDataTable
        Dim wkAdapter As New DataCache.MySQLTableAdapters.workcode_masterTableAdapter
        Dim bProcess As Boolean
        Dim sError As String = Nothing
        Dim wcstring As String = Nothing
        '
        dtTC.Rows.Clear()
        ' These clears run outside the Try, so an unset table property raises to the caller.
        ' After the call the tables hold only this employee.
        dtTM.Rows.Clear()
        dtTO.Rows.Clear()
        dtTT.Rows.Clear()
        If bReset Then
            dTotRegHours = 0
            dTotOvertime = 0
        End If
        '
        Try
            ' Find returns Nothing for an unknown eid. The next line then throws, the Catch
            ' traps it, and nothing more is loaded.
            Dim emr As MySQL.employee_masterRow = myData.employee_master.Rows.Find(New Object() {eid})
            sEmployeeDefaultWorkcode = emr.em_wcid
            sEmployeeExportID = CStr(emr.em_export)
            sEmployeeADP = CStr(emr.em_wcadp)
            Dim tr As New DataCache.MySQLTableAdapters.time_reallocationsTableAdapter
            '
            ' On the IBM i the caller has filled them.
            If Not _ibmI Then tr.Fill(myData.time_reallocations)
            '
            Dim trlist As String = ""
            ' Holds every reallocated tid from all employees, comma-separated.
            For Each r In myData.time_reallocations
                If trlist = "" Then
                    trlist = r.ta_tid
                Else
                    trlist = trlist & "," & r.ta_tid
                End If
            Next
            '
            For Each rM In myData.time_card.Rows
                '
                bProcess = False
                '
                If trlist <> "" Then
                    ' Each reallocated card row adds "tid,hours,workcode" to wcstring, with
                    ' ":" between entries, for example "57,8,A:61,4,B". Workcodes must not
                    ' contain "," or ":" because the entries are split on those.
                    Dim trl() As String = trlist.Split(",")
                    For Each testid In trl
                        If CDbl(testid) = rM.tm_tid Then
                            bProcess = True
                            If IsNothing(wcstring) Then
                                wcstring = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0},{1},{2}", rM.tm_tid, rM.tm_hours, rM.tm_wcid)
                            Else
                                wcstring = wcstring & String.Format(System.Globalization.CultureInfo.InvariantCulture, ":{0},{1},{2}", rM.tm_tid, rM.tm_hours, rM.tm_wcid)
                            End If
                        End If
                        If bProcess = True Then
                            Exit For
                        End If
                    Next
                End If
                '
                If bProcess = True Then
                    If rM.tm_eid = eid Then
                        ' Adds one dtTC row per reallocation of this card row. It uses the
                        ' reallocation's hours and workcode, and in/out times are not copied.
                        For Each trr In myData.time_reallocations
                            If trr.ta_tid = rM.tm_tid Then
                                rE = dtTC.Newtime_cardRow
                                rE.tm_tid = rM.tm_tid
                                ' The time of day is dropped.
                                rE.tm_date = rM.tm_date.Date
                                rE.tm_hours = trr.ta_hours
                                rE.tm_note = Trim(rM.tm_note)
                                rE.tm_status = rM.tm_status
                                rE.tm_wcid = trr.ta_wcid
                                '
                                If rM.Istm_mgrchkNull = False Then
                                    If rM.tm_mgrchk = 0 Then
                                        rE.tm_mgrchk = ""
                                    Else
                                        rE.tm_mgrchk = rM.tm_mgrchk
                                    End If
                                    rE.tm_mgrchk = rM.tm_mgrchk
                                Else
                                    rE.tm_mgrchk = ""
                                End If
                                '
                                rE.tm_mgrts = rM.tm_mgrts
                                '
                                dtTC.Rows.Add(rE)
                                '
                            End If
                        Next
                    End If
                Else
                    '
                    If rM.tm_eid = eid Then
                        rE = dtTC.Newtime_cardRow
                        rE.tm_tid = rM.tm_tid
                        rE.tm_date = rM.tm_date.Date
                        If rM.Istm_inNull() = False Then
                            rE.tm_in = rM.tm_in
                        End If
                        If rM.Istm_outNull() = False Then
                            rE.tm_out = rM.tm_out
                        End If
                        rE.tm_hours = rM.tm_hours
                        '
                        ' 05 May 2021 - add an M for manual entry for the mob apps. 
                        ' A transfer ID with mini apps
                        '
                        If rM.tm_apptag <> 0 And rM.tm_note <> vbNullString Then
                            rE.tm_note = String.Format("M - {0}", rM.tm_wcid)
                        Else
                            rE.tm_note = Trim(rM.tm_note)
                        End If
                        '
                        If rM.Istm_mgrchkNull = False Then
                            If rM.tm_mgrchk = 0 Then
                                rE.tm_mgrchk = ""
                            Else
                                rE.tm_mgrchk = rM.tm_mgrchk
                            End If
                            rE.tm_mgrchk = rM.tm_mgrchk
                        Else
                            rE.tm_mgrchk = ""
                        End If
                        rE.tm_mgrts = rM.tm_mgrts
                        rE.tm_status = rM.tm_status
                        rE.tm_wcid = rM.tm_wcid
                        '
                        dtTC.Rows.Add(rE)
                    End If
                End If
            Next
            '
            For Each Mto As MySQL.time_offRow In myData.time_off.Rows
                If Mto.tm_eid = eid Then
                    '
                    [to] = dtTO.NewRow
                    [to].to_tid = Mto.tm_tid
                    [to].to_toid = Mto.tt_toid
                    [to].to_date = Mto.tm_date.Date
                    [to].to_desc = Mto.tt_desc
                    [to].to_hours = Mto.tm_hours
                    [to].to_note = Trim(Mto.tm_note)
                    [to].to_status = Mto.tm_status
                    [to].to_type = Mto.tt_type
                    '
                    dtTO.Rows.Add([to])
                End If
            Next
            '
            ' We need to add the adjusted workcode hours back into time_cards.
            '
            If Not IsNothing(wcstring) Then
                '
                Dim xtcstr() As String = wcstring.Split(":")

                '
                For Each t In xtcstr
                    Dim c() As String = t.Split(",")
                    Dim tid As Long = CLng(c(0))
                    Dim hr As Double = Double.Parse(c(1), System.Globalization.CultureInfo.InvariantCulture)
                    Dim wc As String = c(2)
                    '
                    For Each rTotals As MySQL.time_cardRow In myData.time_card.Rows
                        Dim realID As Long = rTotals.tm_tid
                        If rTotals.tm_tid = tid And rTotals.tm_hours = hr And rTotals.tm_wcid = wc Then
                            '
                            realID = realID + 1000
                            '
                            For Each xRow As MySQL.time_reallocationsRow In myData.time_reallocations
                                If xRow.ta_tid = rTotals.tm_tid Then
                                    '
                                    Dim rec As MySQL.time_cardRow = myData.time_card.Newtime_cardRow
                                    rec.em_export = rTotals.em_export
                                    rec.em_export1 = rTotals.em_export1
                                    rec.em_wcadp = rTotals.em_wcadp
                                    rec.em_wcid = xRow.ta_wcid
                                    ' Runs one workcode lookup per added row.
                                    If _ibmI Then
                                        rec.wm_desc = myData.workcode_master.FindBywm_wcid(xRow.ta_wcid).wm_desc
                                    Else
                                        rec.wm_desc = wkAdapter.WorkCodeDesc(xRow.ta_wcid)
                                    End If
                                    rec.tm_apptag = rTotals.tm_apptag
                                    rec.tm_date = rTotals.tm_date
                                    rec.tm_desc = rTotals.tm_desc
                                    rec.tm_eid = rTotals.tm_eid
                                    rec.tm_hours = xRow.ta_hours
                                    rec.tm_note = rTotals.tm_note
                                    ' The made-up id steps past a row that already holds it with these
                                    ' hours and work code.
                                    Do While myData.time_card.FindBytm_tidtm_wcidtm_hours(realID, xRow.ta_wcid, xRow.ta_hours) IsNot Nothing
                                        realID = realID + 10
                                    Loop
                                    rec.tm_tid = realID
                                    rec.tm_status = rTotals.tm_status
                                    rec.tm_wcid = xRow.ta_wcid
                                    rec.tm_type = rTotals.tm_type
                                    '
                                    Try
                                        ' A row that fails to add is skipped silently, and the
                                        ' remaining reallocations still run.
                                        myData.time_card.Rows.Add(rec)
                                    Catch ex As Exception

                                    End Try
                                    realID = realID + 10
                                End If
                            Next
                            myData.time_card.Rows.Remove(rTotals)
                            ' The row was just removed from the collection being looped over,
                            ' so the loop must stop before its next step.
                            Exit For
                        End If
                        '
                    Next
                Next
                '
            End If
            '
            CalculateOvertime(eid, myData)
            '
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "GetEmployeeTimecard", False)
        Finally

        End Try
    End Sub
    '
    Sub New(ByVal myData As DataSet)
    End Sub

    ''' <summary>
    ''' The two flags change nothing: each job is called with (False, False) by one caller and with
    ''' True by another, and every caller uses the result the same way.
    ''' </summary>
    Sub New(ByVal connString As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean)
        conn = connString
    End Sub

    ''' <summary>
    ''' Runs sql on MySQL through conn, or on the IBM i when ibmI is set. The values are named ?p0,
    ''' ?p1 ... and each stands once, in the order given, because the IBM i takes them by position.
    ''' With a table it fills the table; with Nothing it runs the statement.
    ''' </summary>
    Private Function RunSql(ByVal table As DataTable, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        If _ibmI = False Then
            Using c As New Global.MySql.Data.MySqlClient.MySqlConnection(conn), cmd As New Global.MySql.Data.MySqlClient.MySqlCommand(sql, c)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("?p" & i, values(i))
                Next
                If table IsNot Nothing Then Return New Global.MySql.Data.MySqlClient.MySqlDataAdapter(cmd).Fill(table)
                c.Open()
                Return cmd.ExecuteNonQuery()
            End Using
        Else
            Using c As New OleDb.OleDbConnection(SharedServices.SharedParms.iSeriesConnSetup), cmd As New OleDb.OleDbCommand(System.Text.RegularExpressions.Regex.Replace(sql, "\?p\d+", "?"), c)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("?p" & i, values(i))
                Next
                If table IsNot Nothing Then Return New OleDb.OleDbDataAdapter(cmd).Fill(table)
                c.Open()
                Return cmd.ExecuteNonQuery()
            End Using
        End If
    End Function

    ''' <summary>
    ''' What CalculateOvertime reads for eid: the period sdate to edate, the constants, work codes,
    ''' time-off types and the employee's time_master rows that are not inactive. For prtype "S"
    ''' the rows start on the Sunday before sdate, as the printed cards load them.
    ''' </summary>
    Private Function LoadOvertime(ByVal eid As Integer, ByVal sdate As Date, ByVal edate As Date) As MySQL
        Dim myData As New MySQL
        Dim pp As MySQL.pay_periodRow = myData.pay_period.Newpay_periodRow
        pp.b_date = sdate
        pp.e_date = edate
        myData.pay_period.Rows.Add(pp)
        RunSql(myData.constants, "SELECT * FROM constants")
        RunSql(myData.workcode_master, "SELECT wm_wcid, wm_status, wm_desc, wm_lunch, wm_hours FROM workcode_master")
        RunSql(myData.timeoff_types, "SELECT tt_toid, tt_desc, tt_overtime, tt_status, tt_type FROM timeoff_types")
        If prtype = "S" Then sdate = sdate.AddDays(sdate.DayOfWeek * -1)
        RunSql(myData.overtime, "SELECT tm_tid, tm_eid, tm_in, tm_out, tm_date, tm_type, tm_wcid, tm_toid, tm_hours, tm_status, tm_note FROM time_master " &
               "WHERE tm_eid = ?p0 AND tm_date >= ?p1 AND tm_date <= ?p2 AND tm_status <> 9 ORDER BY tm_date, tm_in, tm_tid", eid, sdate, edate)
        Return myData
    End Function

    ''' <summary>
    ''' Loads eid's card for sdate to edate into the tables set through the properties, through
    ''' GetEmployeeTimecard(eid, myData) and its overtime rules, then adds what that leaves out:
    ''' tm_eid/to_eid, the work code's description, the manager's id and time, lockout and computer
    ''' name. inactive True also lists the rows of status 9, which never count as hours
    ''' (EmployeeManager shows them to be made active again; the printed cards leave them out).
    ''' errors True marks the rows whose work code or time-off type is not on file (EmployeeManager
    ''' refuses to approve them). flag3 and state change nothing: the backend follows ibmI as
    ''' everywhere. pt is the pay type; its first letter becomes prtype.
    ''' </summary>
    Public Sub GetEmployeeTimecard(ByVal eid As Integer, ByVal sdate As Date, ByVal edate As Date, ByVal inactive As Boolean, ByVal errors As Boolean, ByVal flag3 As Boolean, ByVal state As Integer, ByVal pt As String)
        Dim rows As String = "WHERE tm_eid = ?p0 AND tm_date >= ?p1 AND tm_date <= ?p2 "
        If Not inactive Then rows &= "AND tm_status <> 9 "
        Try
            prtype = Left(pt, 1)
            Dim myData As MySQL = LoadOvertime(eid, sdate, edate)
            RunSql(myData.employee_master, "SELECT * FROM employee_master WHERE em_eid = ?p0", eid)
            RunSql(myData.time_card, "SELECT tm_tid, tm_eid, tm_in, tm_out, tm_date, tm_type, tm_wcid, COALESCE(wm_desc, '') AS wm_desc, tm_hours, tm_status, em_export, tm_note, tm_apptag, em_wcadp, " &
                   "COALESCE(wm_desc, '') AS tm_desc, COALESCE(tm_mgrchk, '0') AS tm_mgrchk, tm_mgrts, em_export AS em_export1, em_wcid " &
                   "FROM time_master JOIN employee_master ON em_eid = tm_eid LEFT JOIN workcode_master ON wm_wcid = tm_wcid " & rows & "AND tm_type = 0 ORDER BY tm_date, tm_in", eid, sdate, edate)
            RunSql(myData.time_off, "SELECT tm_tid, tm_eid, tm_in, tm_out, tm_date, tm_type, tm_wcid, tm_toid AS tt_toid, COALESCE(tt_desc, '') AS tt_desc, tm_hours, tm_status, tm_note, COALESCE(tt_type, 9) AS tt_type, em_export, em_wcadp " &
                   "FROM time_master JOIN employee_master ON em_eid = tm_eid LEFT JOIN timeoff_types ON tt_toid = tm_toid " & rows & "AND tm_type = 1 ORDER BY tm_date", eid, sdate, edate)
            If _ibmI Then RunSql(myData.time_reallocations, "SELECT ta_tid, ta_wcid, ta_percent, ta_hours FROM time_reallocations WHERE ta_tid IN (SELECT tm_tid FROM time_master WHERE tm_eid = ?p0)", eid)
            GetEmployeeTimecard(eid, myData)
            '
            ' What the DataSet leaves out comes from time_master by tid.
            '
            Dim tm As New DataTable
            RunSql(tm, "SELECT tm_tid, COALESCE(tm_mgrchk, '0') AS tm_mgrchk, tm_mgrts, tm_lockout, tm_computerName FROM time_master " & rows, eid, sdate, edate)
            tm.PrimaryKey = New DataColumn() {tm.Columns("tm_tid")}
            bApproved = bManagerApproval And dtTC.Rows.Count + dtTO.Rows.Count > 0
            For Each rC As Data.time_cardRow In dtTC.Rows
                Dim d As DataRow = tm.Rows.Find(rC.tm_tid)
                rC.tm_eid = eid
                rC.tm_mgrchk = d("tm_mgrchk")
                rC.tm_mgrts = d("tm_mgrts")
                rC.tm_lockout = d("tm_lockout")
                rC.tm_computerName = d("tm_computerName")
                rC.tm_desc = If(myData.workcode_master.FindBywm_wcid(rC.tm_wcid)?.wm_desc, "")
                rC.tm_error = errors AndAlso myData.workcode_master.FindBywm_wcid(rC.tm_wcid) Is Nothing
                If rC.tm_status <> 9 And (rC.tm_mgrchk = "0" Or rC.tm_mgrchk = "") Then bApproved = False
            Next
            For Each rO As Data.time_offRow In dtTO.Rows
                Dim d As DataRow = tm.Rows.Find(rO.to_tid)
                rO.to_eid = eid
                rO.to_mgrchk = d("tm_mgrchk")
                rO.to_mgrts = d("tm_mgrts")
                rO.to_lockout = d("tm_lockout")
                rO.to_error = errors AndAlso myData.timeoff_types.FindBytt_toid(rO.to_toid) Is Nothing
                If rO.to_status <> 9 And (rO.to_mgrchk = "0" Or rO.to_mgrchk = "") Then bApproved = False
            Next
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "GetEmployeeTimecard", False)
        End Try
    End Sub

    ''' <summary>
    ''' Sets HasTimeRecords: True when eid has rows in sdate to edate that are not inactive and whose
    ''' hours do not add up to 0, the rule EmployeeLoader.GetEmployeesWithTime lists employees by.
    ''' </summary>
    Public Sub GetEmployeesWithTime(ByVal sdate As Date, ByVal edate As Date, ByVal eid As Integer)
        Dim t As New DataTable
        bHasTime = False
        Try
            RunSql(t, "SELECT tm_eid FROM time_master WHERE tm_eid = ?p0 AND tm_date >= ?p1 AND tm_date <= ?p2 AND tm_status <> 9 GROUP BY tm_eid HAVING SUM(tm_hours) <> 0", eid, sdate, edate)
            bHasTime = t.Rows.Count > 0
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "GetEmployeesWithTime", False)
        End Try
    End Sub

    ''' <summary>
    ''' One "description,hours" a time-off type eid took in sdate to edate, for example "Vacation,16".
    ''' </summary>
    Public Function GetTimeOffTotals(ByVal eid As Integer, ByVal sdate As Date, ByVal edate As Date) As List(Of String)
        Dim totals As New List(Of String)
        Dim t As New DataTable
        Try
            RunSql(t, "SELECT tt_desc, SUM(tm_hours) AS hours FROM time_master JOIN timeoff_types ON tt_toid = tm_toid " &
                   "WHERE tm_eid = ?p0 AND tm_date >= ?p1 AND tm_date <= ?p2 AND tm_type = 1 AND tm_status <> 9 GROUP BY tt_desc ORDER BY tt_desc", eid, sdate, edate)
            For Each r As DataRow In t.Rows
                totals.Add(String.Format("{0},{1}", Trim(r("tt_desc")), r("hours")))
            Next
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "GetTimeOffTotals", False)
        End Try
        Return totals
    End Function

    ''' <summary>
    ''' One "approver,timestamp" for each approval on eid's rows of day dDate that are not inactive.
    ''' </summary>
    Public Function ManagerApproved(ByVal eid As Integer, ByVal dDate As Date) As List(Of String)
        Dim approvals As New List(Of String)
        Dim t As New DataTable
        Try
            RunSql(t, "SELECT DISTINCT tm_mgrchk, tm_mgrts FROM time_master WHERE tm_eid = ?p0 AND tm_date = ?p1 AND tm_status <> 9 AND tm_mgrchk <> '0' AND tm_mgrchk <> ''", eid, dDate.Date)
            For Each r As DataRow In t.Rows
                approvals.Add(String.Format("{0},{1}", Trim(r("tm_mgrchk")), r("tm_mgrts")))
            Next
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "ManagerApproved", False)
        End Try
        Return approvals
    End Function

    ''' <summary>
    ''' Sets _VacationBalance and _SickBalance to the hours eid has left (em_vacbal, em_sickbal).
    ''' </summary>
    Public Sub GetTimeOffRemaining(ByVal eid As Integer)
        Dim t As New DataTable
        Try
            RunSql(t, "SELECT em_vacbal, em_sickbal FROM employee_master WHERE em_eid = ?p0", eid)
            If t.Rows.Count > 0 Then
                _VacationBalance = t.Rows(0)("em_vacbal")
                _SickBalance = t.Rows(0)("em_sickbal")
            End If
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "GetTimeOffRemaining", False)
        End Try
    End Sub

    ''' <summary>
    ''' Daily overtime: works RegularHours and OvertimeHours out again for eid over sdate to edate
    ''' with a bucket a day and 8 hours as the threshold, whatever the constants hold. TimeCard and
    ''' TimeOff stay as they are. pt is the pay type; its first letter becomes prtype. The flag
    ''' changes nothing; its one caller passes False.
    ''' </summary>
    Public Sub CalcOT8(ByVal eid As Integer, ByVal sdate As Date, ByVal edate As Date, ByVal pt As String, ByVal flag As Boolean)
        Try
            prtype = Left(pt, 1)
            Dim myData As MySQL = LoadOvertime(eid, sdate, edate)
            Dim cons As MySQL.constantsRow = myData.constants.Rows(0)
            cons.cn_ottype = "D"
            cons.cn_othours = 8
            dtTM.Rows.Clear()
            dtTT.Rows.Clear()
            dTotRegHours = 0
            dTotOvertime = 0
            CalculateOvertime(eid, myData)
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "CalcOT8", False)
        End Try
    End Sub

    ''' <summary>
    ''' Stores note as the tm_note of time_master row tid of employee eid.
    ''' </summary>
    Public Sub SaveNote(ByVal note As String, ByVal tid As Integer, ByVal eid As Integer)
        Try
            RunSql(Nothing, "UPDATE time_master SET tm_note = ?p0 WHERE tm_tid = ?p1 AND tm_eid = ?p2", note, tid, eid)
        Catch ex As Exception
            Err.Trap(ex, "TimeLoader", "SaveNote", False)
        End Try
    End Sub

#End Region
End Class
