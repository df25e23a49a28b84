''' <summary>
''' Shared connection string and employee ID and name, read by forms.
''' </summary>
Module Parameters

    Public ConnString As String
    Public EmployeeID As String
    Public EmployeeName As String

End Module
