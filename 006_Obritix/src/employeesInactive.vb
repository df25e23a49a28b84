''' <summary>
''' The inactive employees (EmployeeLoader.GetInactiveEmployees): every one for a super user or HR
''' manager, otherwise the logged-in manager's subordinates.
''' </summary>
Public Class employeesInactive

    Private Sub employeesInactive_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.ico_employees
        Dim el As New DataCache.EmployeeLoader(Parameters.ConnString)
        el.EmployeeMaster = Data.employee_master
        el.GetInactiveEmployees(Parameters.EmployeeID, Parameters.SuperUser, Parameters.HrMgr)
    End Sub

End Class
