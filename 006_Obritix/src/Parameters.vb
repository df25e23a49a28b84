''' <summary>
''' Shared connection string and the logged-in user, set by AdminLoader after the login and read by
''' the forms.
''' </summary>
Module Parameters

    Public ConnString As String
    Public EmployeeID As String
    Public MyID As String
    Public SuperUser As Boolean
    Public HrMgr As Boolean
    Public preventActivation As Boolean
    Public isSupportMode As Boolean
    Public supportSystem As String
    Public supportDatalib As String

End Module
