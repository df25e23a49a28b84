''' <summary>
''' The change log printed long: on a landscape page, with the old and new in, out and time-off
''' type of each change as well, and who made it and why under it.
''' </summary>
Public Class TimeChangesReport

    Protected Overrides Sub PrintLog(D As Document)
        D.landscape = True
        D.Add(String.Format("Time Change Log {0} - {1}", DateTimePicker1.Value.ToShortDateString, DateTimePicker2.Value.ToShortDateString), D.fCN8b, Brushes.Black, 25, D.fCN8b.GetHeight, D.jL, True)
        D.Add(String.Format("{0,-10} {1,-16} {2,-11} {3,-11} {4,-11} {5,-11} {6,-8} {7,-8} {8,6} {9,6}", "Date", "Employee", "Old In", "New In", "Old Out", "New Out", "Old Type", "New Type", "Old", "New"), D.fCN8b, Brushes.Black, 25, D.fCN8b.GetHeight, D.jL, True)
        D.Add(Pens.Gray, 25, 1025, 0)
        D.Add(5)
        For Each r As DataCache.Data.time_changesRow In Data.time_changes
            D.Add(String.Format("{0,-10:MM/dd/yyyy} {1,-16} {2,-11:MM/dd HH:mm} {3,-11:MM/dd HH:mm} {4,-11:MM/dd HH:mm} {5,-11:MM/dd HH:mm} {6,-8} {7,-8} {8,6:0.00} {9,6:0.00}",
                                r("tc_date"), r.tc_ename, r("tc_oin"), r("tc_nin"), r("tc_oout"), r("tc_nout"), r.tc_otoid, r.tc_ntoid, r.tc_ohours, r.tc_nhours), D.fCN8, Brushes.Black, 25, D.fCN8.GetHeight, D.jL, True)
            D.Add(String.Format("Changed by {0}: {1}", r.tc_cename, r.tc_reason), D.fCN8, Brushes.Black, 45, D.fCN8.GetHeight, D.jL, True)
        Next
    End Sub

End Class
