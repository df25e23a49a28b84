' Tests share one scratch database, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The company most tests start from: Sue the super user (1), Mark the manager (2) with his
''' subordinate Ann (3), Bob (4) whom nobody manages, and Ivy (5), inactive. Work codes SHOP and
''' FIELD; time-off types 1 vacation, 2 sick, 3 holiday (not counted toward overtime). Pay
''' period 2026-11-01 to 2026-11-14, open. Overtime over 40 hours a week.
''' </summary>
Public Module Seed

    Public ReadOnly PeriodStart As New Date(2026, 11, 1)
    Public ReadOnly PeriodEnd As New Date(2026, 11, 14)

    Public Sub Company()
        TestDb.Reset()
        SharedServices.SharedParms._ibmI = False
        DataCache.ModuleShared.setConnectionString(TestDb.ConnString)
        Employee(1, "Sue", "Super", "sue@example.com", superuser:=1)
        Employee(2, "Mark", "Manager", "mark@example.com")
        Employee(3, "Ann", "Able", "ann@example.com")
        Employee(4, "Bob", "Baker", "bob@example.com")
        Employee(5, "Ivy", "Idle", "ivy@example.com", active:=0)
        TestDb.Exec("INSERT INTO employee_subordinates (es_eid, es_seid) VALUES (2, 3)")
        TestDb.Exec("INSERT INTO workcode_master (wm_wcid, wm_status, wm_desc) VALUES ('SHOP', 1, 'Shop work'), ('FIELD', 1, 'Field work')")
        TestDb.Exec("INSERT INTO timeoff_types (tt_toid, tt_desc, tt_overtime, tt_status, tt_type) VALUES (1, 'Vacation', 1, 1, 0), (2, 'Sick', 1, 1, 1), (3, 'Holiday', 0, 1, 9)")
        TestDb.Exec("INSERT INTO payroll_periods (pp_sdate, pp_edate, pp_lockout) VALUES (?p0, ?p1, 0)", PeriodStart, PeriodEnd)
        TestDb.Exec("UPDATE constants SET cn_othours = 40, cn_ottype = 'W'")
    End Sub

    Public Sub Employee(eid As Integer, first As String, last As String, email As String, Optional active As Integer = 1, Optional superuser As Integer = 0)
        TestDb.Exec("INSERT INTO employee_master (em_eid, em_active, em_email, em_password, em_firstname, em_lastname, em_doh, em_superuser, em_admin, em_wcid, em_export, em_empp) " &
                    "VALUES (?p0, ?p1, ?p2, 'secret', ?p3, ?p4, '2020-01-01', ?p5, 1, 'SHOP', ?p6, 'W')", eid, active, email, first, last, superuser, 100 + eid)
    End Sub

    ''' <summary>A work punch of the given hours on a day, from 8 o'clock.</summary>
    Public Sub Punch(tid As Integer, eid As Integer, day As Date, hours As Double, Optional wcid As String = "SHOP")
        TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_in, tm_out, tm_type, tm_wcid, tm_hours, tm_status) VALUES (?p0, ?p1, ?p2, ?p3, ?p4, 0, ?p5, ?p6, 1)",
                    tid, eid, day, day.AddHours(8), day.AddHours(8 + hours), wcid, hours)
    End Sub

End Module
