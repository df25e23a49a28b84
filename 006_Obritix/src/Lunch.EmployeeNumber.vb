''' <summary>
''' Obritix's part of the Kiosk's Lunch dialog (005_Kiosk/src/Lunch.vb, linked): EmployeeManager
''' names the employee it picked and hands no connection, so the program's own is used.
''' </summary>
Partial Public Class Lunch

    WriteOnly Property EmployeeNumber() As Long
        Set(ByVal value As Long)
            EmployeeID = value
            connString = Parameters.ConnString
        End Set
    End Property

End Class
