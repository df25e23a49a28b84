Imports System.Windows.Forms

Public Class ReportsTests

    Public Sub New()
        Seed.Company()
        Obritix.Parameters.ConnString = TestDb.ConnString
        Obritix.Parameters.EmployeeID = "1"
        Obritix.Parameters.SuperUser = True
        ' Ann: 8 hours SHOP and 4 FIELD on the 2nd, 8 hours vacation on the 4th; Bob: 6 hours SHOP
        ' on the 3rd and 5 hours after the period; a deleted punch of Bob's counts nowhere.
        Seed.Punch(10, 3, PeriodStart.AddDays(1), 8)
        Seed.Punch(11, 3, PeriodStart.AddDays(1), 4, "FIELD")
        Seed.Punch(12, 4, PeriodStart.AddDays(2), 6)
        Seed.Punch(13, 4, PeriodEnd.AddDays(1), 5)
        Seed.Punch(14, 4, PeriodStart.AddDays(2), 3)
        TestDb.Exec("UPDATE time_master SET tm_status = 9 WHERE tm_tid = 14")
        TestDb.Exec("INSERT INTO time_master (tm_tid, tm_eid, tm_date, tm_type, tm_toid, tm_hours, tm_status) VALUES (15, 3, ?p0, 1, 1, 8, 1)", PeriodStart.AddDays(3))
    End Sub

    ''' <summary>Shows the form, picks the period and clicks View.</summary>
    Private Shared Sub View(f As Form, Optional first As Date = Nothing, Optional last As Date = Nothing)
        f.Show()
        DirectCast(f.Controls("DateTimePicker1"), DateTimePicker).Value = If(first = Nothing, PeriodStart, first)
        DirectCast(f.Controls("DateTimePicker2"), DateTimePicker).Value = If(last = Nothing, PeriodEnd, last)
        DirectCast(f.Controls("ButtonView"), Button).PerformClick()
    End Sub

    Private Shared Function Rows(table As DataTable, ParamArray columns() As String) As String
        Return String.Join("; ", table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) If(TypeOf r(c) Is Date, CDate(r(c)).ToString("MM/dd"), r(c).ToString())))))
    End Function

    <Fact>
    Public Sub TotalsByWorkcodeForThePeriodAndPerDay()
        Using f As New Obritix.rv_TotalsByWorkcode
            View(f)
            Assert.Equal("FIELD Field work 4 0 4; SHOP Shop work 14 8 22", Rows(f.Data.totals_workcode, "tw_wcid", "tw_desc", "tw_hours", "tw_timeOff", "tw_totalHours"))
            Dim text = String.Join(vbLf, PrintedPages(Sub() Answering(Sub() f.ButtonPrint.PerformClick(), ObritixTests.PickPdf)))
            Assert.Matches("FIELD\s+Field work\s+4\.00\s+0\.00\s+4\.00\s+SHOP\s+Shop work\s+14\.00\s+8\.00\s+22\.00", text)
            ' A period with no time lists nothing.
            View(f, PeriodEnd.AddDays(20), PeriodEnd.AddDays(30))
            Assert.Equal(0, f.Data.totals_workcode.Count)
        End Using
    End Sub

End Class
