''' <summary>
''' Checks the PriceChange form: picking a company lists its closes newest first, and picking a
''' sector lists the dse rows of the companies in it.
''' </summary>
Public Class PriceChangeTests

    <Fact>
    Public Sub CompanyShowsItsLastSevenClosesAndASectorListsItsCompaniesRows()
        TestDb.Reset("eod")
        TestDb.Exec("eod", "INSERT INTO company (cname, secid) VALUES ('AAA', 1), ('BBB', 1), ('CCC', 2)")
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg) VALUES (1, 'Bank'), (2, 'Fuel')")
        For i = 0 To 7
            TestDb.Exec("eod", "INSERT INTO indexreport (dt) VALUES (?)", #1/1/2024#.AddDays(i))
            TestDb.Exec("eod", "INSERT INTO dse (code, dt, cp) VALUES ('AAA', ?, ?), ('CCC', ?, 5)", #1/1/2024#.AddDays(i), 10 + i, #1/1/2024#.AddDays(i))
        Next
        TestDb.Exec("eod", "INSERT INTO dse (code, dt, cp) VALUES ('BBB', ?, 30), ('BBB', ?, 31)", #1/1/2024#, #1/2/2024#)
        Using f As New PriceChange()
            f.Show()
            f.ListBox1.SelectedItem = "AAA"
            ' AAA's eight closes run from 10 to 17, so the seven newest are 17 down to 11.
            Assert.Equal({"17", "16", "15", "14", "13", "12", "11"}, f.lvtrd.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(7).Select(Function(s) s.Text))
            f.ListBox2.SelectedItem = "Bank"
            ' Bank holds AAA's 8 rows and BBB's 2, giving 10; CCC is in Fuel and is left out.
            Assert.Equal(10, f.lvtrd.Items.Count)
        End Using
    End Sub
End Class
