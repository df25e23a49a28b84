Imports DataCache

''' <summary>
''' Checks the data-access classes directly against the test database. Each test seeds the company
''' and sometimes adds punches, then calls one class. It checks either the table or value the call
''' returns, or the rows it wrote, which it reads back through TestDb.Scalar. Employee 1 is called
''' as super user and employee 2 without, and that contrast is how the subordinate filtering is
''' tested. Every test depends on the seeded period bounds PeriodStart and PeriodEnd.
''' </summary>
Public Class DataCacheTests

    ''' <summary>
    ''' Joins the em_eid of each row in table order, so an expected string such as "3,4,2,1" pins
    ''' the order the loader returned as well as who is in it.
    ''' </summary>
    Private Shared Function Ids(table As DataCache.Data.employee_masterDataTable) As String
        Return String.Join(",", table.Rows.Cast(Of DataRow).Select(Function(r) r("em_eid").ToString()))
    End Function

    <Fact>
    Public Sub EmployeeLoaderListsEmployeesAndFiltersToSubordinates()
        Seed.Company()
        Seed.Punch(10, 3, PeriodStart, 8)
        Seed.Punch(11, 4, PeriodStart, 8)
        ' Results are read back from EmployeeMaster, so a table is supplied before the first call.
        ' Each later assert shows that the table holds only that call's rows, not rows from
        ' earlier calls.
        Dim loader As New EmployeeLoader(TestDb.ConnString) With {.EmployeeMaster = New DataCache.Data.employee_masterDataTable}
        loader.GetActiveEmployees(1, True)
        ' The super user gets the four active employees, in the order 3, 4, 2, 1 rather than by
        ' id.
        Assert.Equal("3,4,2,1", Ids(loader.EmployeeMaster))
        loader.GetInactiveEmployees(1, True)
        Assert.Equal("5", Ids(loader.EmployeeMaster))
        ' Only employees 3 and 4 have punches in the period, so only they come back with time.
        loader.GetEmployeesWithTime(1, PeriodStart, PeriodEnd, True, "W")
        Assert.Equal("3,4", Ids(loader.EmployeeMaster))
        ' Mark, no super user, sees only Ann.
        loader.GetActiveEmployees(2, False)
        Assert.Equal("3", Ids(loader.EmployeeMaster))
        ' Without super-user rights, the time list is also cut to subordinate 3, even though
        ' employee 4 has time in the period.
        loader.GetEmployeesWithTime(2, PeriodStart, PeriodEnd, False, "W")
        Assert.Equal("3", Ids(loader.EmployeeMaster))
    End Sub

    <Fact>
    Public Sub PayrollPeriodFindsThePeriodAndLocksIt()
        Seed.Company()
        ' The dates given fall two and three days into the seeded period, and the constructor is
        ' expected to widen them to that whole period.
        Dim pp As New PayrollPeriod(TestDb.ConnString, PeriodStart.AddDays(2), PeriodStart.AddDays(3))
        Assert.Equal(PeriodStart, pp.StartingDate)
        Assert.Equal(PeriodEnd, pp.EndingDate)
        Assert.False(pp.PRLockout)
        ' LockPR and isPRLocked are both given the connection and dates, so each check reads the
        ' stored state after the preceding LockPR call.
        pp.LockPR(TestDb.ConnString, PeriodStart, PeriodEnd, True, 1, "test")
        Assert.True(pp.isPRLocked(TestDb.ConnString, PeriodStart, PeriodEnd))
        pp.LockPR(TestDb.ConnString, PeriodStart, PeriodEnd, False, 1, "test")
        Assert.False(pp.isPRLocked(TestDb.ConnString, PeriodStart, PeriodEnd))
    End Sub

    <Fact>
    Public Sub AddTimeOffBooksEachDayAndChecksTheBalance()
        Seed.Company()
        ' PeriodStart through two days later is three days, so at 8 hours a day this gives three
        ' rows of type 1 with time-off id 1.
        Assert.Equal(True, ModuleShared.AddTimeOff(TestDb.ConnString, "3", 1, PeriodStart, PeriodStart.AddDays(2), 8))
        Assert.Equal(3L, TestDb.Scalar("SELECT COUNT(*) FROM time_master WHERE tm_eid = 3 AND tm_type = 1 AND tm_toid = 1 AND tm_hours = 8"))
        ' With negative balances forbidden, 2 days of 8 hours don't fit in 10 hours of vacation.
        TestDb.Exec("UPDATE constants SET cn_negativeVacation = 1")
        Assert.Equal("Vaca Exceeded", ModuleShared.AddTimeOff(TestDb.ConnString, "4", 1, PeriodStart, PeriodStart.AddDays(2), 8, vacaBal:=10))
        ' Type 2 is checked against sickBal: one 8-hour day over a 4-hour balance is refused with
        ' its own message.
        Assert.Equal("Sick Exceeded", ModuleShared.AddTimeOff(TestDb.ConnString, "4", 2, PeriodStart, PeriodStart, 8, sickBal:=4))
        ' Neither refusal wrote any row for employee 4.
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM time_master WHERE tm_eid = 4"))
    End Sub

    <Fact>
    Public Sub GenericDataRequestsLookUpEmployeesAndPendingChanges()
        Seed.Company()
        Dim gdr As New GenericDataRequests(TestDb.ConnString)
        ' EmployeeName is formatted as last name, comma, first name, and EmployeeExport returns
        ' the export number as text.
        Assert.Equal("Able, Ann", gdr.EmployeeName(3))
        Assert.Equal("103", gdr.EmployeeExport(3))
        Assert.Equal("3", gdr.GetSubordinateList(2))
        ' Nothing waits until Ann has a change request in the period.
        Assert.Equal(True, gdr.canApproveTimecards(PeriodStart, PeriodEnd, True))
        Seed.Punch(10, 3, PeriodStart, 8)
        TestDb.Exec("INSERT INTO time_changes (tc_tid, tc_eid, tc_request, tc_reason) VALUES (10, 3, 1, 'forgot')")
        Assert.Equal(False, gdr.canApproveTimecards(PeriodStart, PeriodEnd, True))
        ' The pending change is reported as export number, dash, then first and last name.
        Assert.Equal("103 - Ann Able", gdr.employeeList)
        ' The lookup key is the punch id tc_tid, not the employee.
        Assert.Equal("forgot", gdr.GetChangeReason(10))
    End Sub

    <Fact>
    Public Sub ChangePasswordTakesOnlyTheRightOldPassword()
        Seed.Company()
        Dim cp As New ChangePassword(TestDb.ConnString, False)
        ' A wrong old password returns False and leaves the stored password unchanged, so the next
        ' call with "secret" still succeeds.
        Assert.Equal(False, cp.ChangePassword(3, "wrong", "new"))
        Assert.Equal(True, cp.ChangePassword(3, "secret", "new"))
        Assert.Equal("new", TestDb.Scalar("SELECT em_password FROM employee_master WHERE em_eid = 3"))
    End Sub

    <Fact>
    Public Sub ConstantsSaveTheCompanyRow()
        Seed.Company()
        Dim c As New SharedServices.Constants(TestDb.ConnString)
        c.CompanyName = "Acme Farms"
        c.OvertimeHours = 38
        c.Save()
        ' A second Constants instance is built from the database, so these asserts prove Save
        ' wrote the row and did not only change the first object.
        Dim again As New SharedServices.Constants(TestDb.ConnString)
        Assert.Equal("Acme Farms", again.CompanyName)
        Assert.Equal(38, again.OvertimeHours)
    End Sub

End Class
