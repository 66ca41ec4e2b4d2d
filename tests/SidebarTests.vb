''' <summary>
''' Seeds one company with an eod price, two yearly reports and five archive days. It then picks
''' that company in the sidebar and checks its fields, its report list and its chart.
''' </summary>
Public Class SidebarTests

    <Fact>
    Public Sub ACompanyShowsItsFieldsFinancialReportAndChart()
        TestDb.Reset("eod", "arcdata")
        TestDb.Exec("eod", "INSERT INTO company (cname, fname, category, eps, aeps, agm) VALUES ('AAA', 'AAA Bank', 'A-EQ', 5, 12.5, ?), ('BBB', 'BBB Cement', 'A-EQ', 4, 8, NULL)", #6/20/2024#)
        TestDb.Exec("eod", "INSERT INTO dse (code, dt, cp) VALUES ('AAA', ?, 25)", #3/5/2024#)
        TestDb.Exec("eod", "INSERT INTO financialreport (yr, cname, coeps) VALUES ('2022', 'AAA', 1.5), ('2023', 'AAA', 2.1)")
        For d = 1 To 5
            TestDb.Exec("arcdata", "INSERT INTO dse (code, dt, op, hp, lp, cp, vol) VALUES ('AAA', ?, ?, ?, ?, ?, 1000)", New Date(2024, 3, d), 20 + d, 21 + d, 19 + d, 20 + d)
        Next
        Using f As New sidebar()
            f.Show()
            f.Listbox1.SelectedIndex = 0
            ' eod's close of 25 divided by eps 5 and by aeps 12.5 gives 5 and 2. The date shows as
            ' dd-MMM-yy.
            Assert.Equal({"AAA Bank", "5", "2", "25", "20-Jun-24"}, {f.fname.Text, f.pe.Text, f.ape.Text, f.mp.Text, f.agm.Text})
            Assert.Equal({"2023", "2022"}, f.lvfp.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
            Assert.Equal(5, f.StockChartX2.RecordCount)
            ' Chart records count from 1, and the first is 1 Mar with close 20 + 1.
            Assert.Equal(21.0, f.StockChartX2.GetValue("AAA.close", 1))
            Assert.Equal(25.0, f.StockChartX2.GetValue("AAA.close", 5))
        End Using
    End Sub
End Class
