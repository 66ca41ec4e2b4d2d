' ChartwNews, multiscriptschart, DgenScripts and DseGen on a few companies' prices, news and index rows.
Public Class ChartFormsTests

    ''' <summary>
    ''' Resets eod, arcdata and pfsdb, then gives each named company five rows dated 1 to 5 March
    ''' 2026 in arcdata.dse. The company at position i closes at i*100+100+d on day d, so the fifth
    ''' (RENATA in the multiscripts test) closes at 501..505.
    ''' </summary>
    Private Shared Sub Companies(ParamArray names As String())
        TestDb.Reset("eod", "arcdata", "pfsdb")
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg) VALUES (1, 'Pharma')")
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg) VALUES (2, 'Telecom')")
        For i = 0 To names.Length - 1
            ' Only the second name goes to sector 2, Telecom. The DgenScripts test relies on GP
            ' being Telecom's one company.
            TestDb.Exec("eod", "INSERT INTO company (cname, secid, category) VALUES (?, ?, 'A-EQ')", names(i), If(i = 1, 2, 1))
            For d = 1 To 5   ' closes 101..105 (ACI), 201..205 (GP), ...
                TestDb.Exec("arcdata", "INSERT INTO dse (code, dt, op, hp, lp, cp, vol) VALUES (?, ?, ?, ?, ?, ?, 1000)",
                            names(i), New Date(2026, 3, d), i * 100 + 100, i * 100 + 110, i * 100 + 90, i * 100 + 100 + d)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Adds rows to arcdata without clearing it, so callers reset arcdata first; a second call
    ''' would add the same five dates again.
    ''' </summary>
    Private Shared Sub IndexRows()
        For d = 1 To 5   ' index 5001..5005; the change is +1, then -1 on the 3rd and 0 on the 4th
            TestDb.Exec("arcdata", "INSERT INTO indexreport (dt, gencindex, genindexch) VALUES (?, ?, ?)",
                        New Date(2026, 3, d), 5000 + d, If(d = 3, -1, If(d = 4, 0, 1)))
        Next
    End Sub

    <Fact>
    Public Sub ChartwNewsShowsTheNewsBetweenTheDatesAndTheChart()
        Companies("ACI", "GP")
        For Each n In {"2026-02-01 old", "2026-03-02 board meeting", "2026-03-04 dividend", "2026-04-01 later"}
            TestDb.Exec("arcdata", "INSERT INTO news (code, dt, news) VALUES ('ACI', ?, ?)", CDate(n.Substring(0, 10)), n.Substring(11))
        Next
        Using f As New ChartwNews()
            f.Show()
            ' Both pickers are set before the selection below, which then lists only the news of 1
            ' to 31 March.
            f.DateTimePicker1.Value = New Date(2026, 3, 1) : f.DateTimePicker2.Value = New Date(2026, 3, 31)
            ' Picking GP and then ACI makes the selection change to ACI, whatever the form
            ' selected when it was shown.
            f.ListBox1.SelectedIndex = 1
            f.ListBox1.SelectedIndex = 0
            Assert.Equal(5, f.StockChartX1.RecordCount)
            ' Index 5 is the last of the five records: 5 March, when ACI (i = 0) closed at 100 +
            ' 5.
            Assert.Equal(105.0, f.StockChartX1.GetValue("ACI.close", 5))
            ' News is listed newest first in dd-MMM-yy form; the 1 February and 1 April news fall
            ' outside the pickers' range.
            Assert.Equal({"04-Mar-26", "02-Mar-26"}, f.lvnews.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            f.lvnews.Items(1).Selected = True
            ' ListView has no public method that raises Click, so its protected OnClick is invoked
            ' by reflection.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lvnews, {EventArgs.Empty})
            Assert.Equal("board meeting", f.rtNews.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MultiscriptschartLoadsTheSavedSixReloadsAChoiceAndSavesIt()
        Companies("ACI", "GP", "BATBC", "BXPHARMA", "RENATA", "SQURPHARMA")
        TestDb.Exec("pfsdb", "UPDATE options SET dt = ?", New Date(2026, 3, 2))
        TestDb.Exec("pfsdb", "UPDATE multiscripts SET mscript1 = 'ACI', mscript2 = 'GP', mscript3 = 'BATBC', mscript4 = 'BXPHARMA', mscript5 = 'RENATA', mscript6 = 'SQURPHARMA'")
        Using f As New multiscriptschart()
            f.Show()
            Assert.Equal("SQURPHARMA", f.Listbox6.Text)
            Assert.Equal("SQURPHARMA", f.StockChartX6.Symbol)
            Assert.Equal(3, f.StockChartX1.RecordCount)   ' the days after 2 March
            f.Listbox1.Text = "RENATA"
            ' RENATA is i = 4, so its close on 5 March, the third of the three kept records, is
            ' 4*100+100+5 = 505.
            Assert.Equal(505.0, f.StockChartX1.GetValue("RENATA.close", 3))
            f.btUpdate.PerformClick()
            Assert.Equal("RENATA", TestDb.Exec("pfsdb", "SELECT mscript1 FROM multiscripts"))
        End Using
        ' A second form reads the saved row back: slot 1 is now RENATA, while slot 2 keeps GP.
        Using f As New multiscriptschart()
            f.Show()
            Assert.Equal({"RENATA", "GP"}, {f.Listbox1.Text, f.Listbox2.Text})
        End Using
    End Sub

    <Fact>
    Public Sub DgenScriptsChartsTheCloseAndTheIndexOfACompanyAndOfASectorsCompany()
        Companies("ACI", "GP", "BXPHARMA")
        IndexRows()
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg) VALUES (3, 'Textile')")
        Using f As New DgenScripts()
            f.Show()
            Assert.Equal("ACI", f.Listbox1.Text)
            ' Before the pickers change, the charts end on ACI's last close (105) and the last
            ' index value (5005).
            Assert.Equal(105.0, f.Chart1.Series("Series1").Points.Last().YValues(0))
            Assert.Equal(5005.0, f.Chart2.Series("Series1").Points.Last().YValues(0))
            f.DateTimePicker2.Value = New Date(2026, 3, 4)
            f.DateTimePicker1.Value = New Date(2026, 3, 2)
            Assert.Equal(New Date(2026, 3, 4).ToOADate(), f.Chart2.Series("Series1").Points.Last().XValue)
            ' The range includes both ends: 2 to 4 March gives ACI's closes 102..104 and, below,
            ' the index values 5002..5004.
            Assert.Equal({102.0, 103, 104}, f.Chart1.Series("Series1").Points.Select(Function(p) p.YValues(0)))
            Assert.Equal({5002.0, 5003, 5004}, f.Chart2.Series("Series1").Points.Select(Function(p) p.YValues(0)))
            f.Listbox2.Text = "Telecom"
            Assert.Equal({"GP"}, f.Listbox1.Items.Cast(Of String))
            ' The 2..4 March range still holds after the sector change: GP's close on 4 March is
            ' 1*100+100+4 = 204.
            Assert.Equal(204.0, f.Chart1.Series("Series1").Points.Last().YValues(0))
            f.Listbox2.Text = "Textile"   ' a sector with no company
            Assert.Equal(0, f.Listbox1.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DseGenListsEveryDayColouredByItsChangeAndChartsTheIndexOverTheDates()
        TestDb.Reset("arcdata")
        IndexRows()
        ' A VB date literal is month/day/year, so this is 1 May 2010, which is listed last as
        ' 01-May-10.
        TestDb.Exec("arcdata", "INSERT INTO indexreport (dt, gencindex, genindexch) VALUES (#05/01/2010#, 4000, 1)")
        Using f As New DseGen()
            f.Show()
            Assert.Equal(13, f.lvdgen.Columns.Count)
            Assert.Equal({"05-Mar-26", "04-Mar-26", "03-Mar-26", "02-Mar-26", "01-Mar-26", "01-May-10"},
                         f.lvdgen.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            ' SubItems(8) is coloured by genindexch: 5 March (+1) is SeaGreen, 4 March (0) is
            ' SkyBlue and 3 March (-1) is Red.
            Assert.Equal({Drawing.Color.SeaGreen, Drawing.Color.SkyBlue, Drawing.Color.Red}, f.lvdgen.Items.Cast(Of ListViewItem).Take(3).Select(Function(i) i.SubItems(8).ForeColor))
            ' The list holds every row, but the chart holds only the five March values, oldest
            ' first, and leaves out the 2010 row.
            Assert.Equal({5001.0, 5002, 5003, 5004, 5005}, f.Chart1.Series("Series1").Points.Select(Function(p) p.YValues(0)))
        End Using
    End Sub
End Class
