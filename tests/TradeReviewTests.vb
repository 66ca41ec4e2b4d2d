' TradeReview on three companies: AAA (Bank) and BBB (Cement, foreign-held) with five days of prices, CCC (a mutual
' fund in the portfolio) with the last day only. On that day (5 Mar 2024) the lists sort them apart: value BBB AAA CCC,
' trade AAA CCC BBB, volume BBB CCC AAA; AAA gains, BBB loses, CCC is unchanged. The older days outrank them all.
Public Class TradeReviewTests

    ''' <summary>
    ''' Resets three databases and seeds them as the class comment lays out, then opens the form,
    ''' whose load reads them.
    ''' </summary>
    Private Shared Function Shown() As TradeReview
        TestDb.Reset("eod", "arcdata", "pfsdb")
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg) VALUES (1, 'Bank'), (2, 'Cement'), (3, 'Funds')")
        TestDb.Exec("eod", "INSERT INTO company (cname, fname, secid, category, eps, aeps, spfrgn, agm) VALUES ('AAA', 'AAA Bank', 1, 'A-EQ', 5, 10, 0, ?), ('BBB', 'BBB Cement', 2, 'A-EQ', 4, 8, 60, NULL), ('CCC', 'CCC Fund', 3, 'MF', 1, 1, NULL, NULL)", #6/20/2024#)
        ' CCC is the only portfolio script, which the portfolio filter relies on.
        TestDb.Exec("pfsdb", "INSERT INTO pfscripts VALUES ('CCC')")
        For d = 1 To 4
            For Each code In {"AAA", "BBB"}
                ' Four older days for AAA and BBB go only into arcdata. Close runs from 21 to 24,
                ' with high and low one either side.
                TestDb.Exec("arcdata", "INSERT INTO dse VALUES (?, ?, ?, ?, ?, ?, 1, 999, 999, 999)", code, New Date(2024, 3, d), 20 + d, 21 + d, 19 + d, 20 + d)
            Next
        Next
        For Each db In {"eod", "arcdata"}
            ' The last day goes into both databases, and eod's dse holds only that day, which sets
            ' the end picker.
            TestDb.Exec(db, "INSERT INTO dse VALUES ('AAA', ?, 25, 26, 24, 25, 2, 30, 100, 50), ('BBB', ?, 25, 26, 24, 25, -3, 10, 300, 90), ('CCC', ?, 9, 9, 9, 9, 0, 20, 200, 10)", #3/5/2024#, #3/5/2024#, #3/5/2024#)
        Next
        ' BBB's news must stay out of AAA's news list.
        TestDb.Exec("arcdata", "INSERT INTO news VALUES ('AAA', ?, 'AGM held'), ('AAA', ?, 'Dividend declared'), ('BBB', ?, 'Other news')", #3/1/2024#, #3/4/2024#, #3/2/2024#)
        TestDb.Exec("eod", "INSERT INTO financialreport (yr, cname, coeps, nav) VALUES ('2022', 'AAA', 1.5, 28), ('2023', 'AAA', 2.1, 30)")
        Dim f As New TradeReview()
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Gives the text of one column for every row, top to bottom.
    ''' </summary>
    Private Shared Function Column(lv As ListView, i As Integer) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(i).Text).ToArray()
    End Function

    ''' <summary>
    ''' Raises the Click event through the protected OnClick, since the tab control and list view
    ''' have no PerformClick.
    ''' </summary>
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TopListsOfTheLastDay()
        Using f = Shown()
            Assert.Equal(#3/5/2024#, f.DateTimePicker2.Value)
            Dim lists = {f.cmdval, f.cmdtrd, f.cmdvol, f.cmdeod, f.cmdgainers, f.cmdlosers}
            ' The end-of-day list orders the rows by code.
            Dim expected = {"BBB AAA CCC", "AAA CCC BBB", "BBB CCC AAA", "AAA BBB CCC", "AAA", "BBB"}
            For i = 0 To lists.Length - 1
                lists(i).PerformClick()
                Assert.Equal(expected(i), String.Join(" ", Column(f.lvtrd, 1)))
            Next
            ' After the losers list, its only row, BBB, is red.
            Assert.Equal(Drawing.Color.Red, f.lvtrd.Items(0).ForeColor)
            ' Running a top list leaves the company name blank.
            Assert.Equal("", f.fname.Text)
            f.cmdeod.PerformClick()
            ' The row colour follows the day's change: a gain is SeaGreen, a loss Red and no
            ' change SteelBlue.
            Assert.Equal({Drawing.Color.SeaGreen, Drawing.Color.Red, Drawing.Color.SteelBlue}, f.lvtrd.Items.Cast(Of ListViewItem).Select(Function(r) r.ForeColor))
        End Using
    End Sub

    <Fact>
    Public Sub ATopListRowOpensTheSidebarWithTheCompanysFieldsAndChart()
        Using f = Shown()
            f.cmdval.PerformClick()
            f.lvtrd.Items(0).Selected = True    ' BBB; then as with the down arrow: the row is left, the next one selected
            f.lvtrd.Items(0).Selected = False
            f.lvtrd.Items(1).Selected = True
            ' The sidebar is the project's default instance, so it outlives this form. It is
            ' closed by hand below so that later tests start without it.
            Dim side = MarketTodayCore.My.MyProject.Forms.sidebar
            ' Selecting the second row, AAA, loaded it into the sidebar, where pe is 25 / 5.
            Assert.Equal("AAA Bank", side.fname.Text)
            Assert.Equal("5", side.pe.Text)
            Assert.Equal(5, side.StockChartX2.RecordCount)
            Assert.Equal(25.0, side.StockChartX2.GetValue("AAA.close", 5))
            side.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TheCompanysTabs()
        Using f = Shown()
            ' On load the first listed company is chosen, and its prices show newest first.
            Assert.Equal("AAA", f.ListBox1.Text)
            Assert.Equal("AAA Bank", f.fname.Text)
            Assert.Equal("20-Jun-24", f.agm.Text)
            Assert.Equal({"05-Mar-24", "04-Mar-24", "03-Mar-24", "02-Mar-24", "01-Mar-24"}, Column(f.lvtrd, 0))
            Assert.Equal("25", f.lvtrd.Items(0).SubItems(5).Text)
            f.TabControl1.SelectedTab = f.TabPERatio
            Click(f.TabControl1)
            ' pe is 25 / 5 and ape is 25 / 10, both to two places. High and low span all five
            ' days: highs run 22 to 26 and lows 20 to 24.
            Assert.Equal({"25", "5.00", "2.50", "5", "10", "26", "20"}, {f.mp.Text, f.pe.Text, f.ape.Text, f.eps2.Text, f.aeps.Text, f.high.Text, f.low.Text})
            f.TabControl1.SelectedTab = f.TabNews
            Click(f.TabControl1)
            ' News is listed newest first, and clicking a row shows its text below.
            Assert.Equal({"Dividend declared", "AGM held"}, Column(f.lvnews, 2))
            f.lvnews.Items(1).Selected = True
            Click(f.lvnews)
            Assert.Equal("AGM held", f.rtNews.Text)
            f.TabControl1.SelectedTab = f.TabChart
            Click(f.TabControl1)
            Assert.Equal(5, f.StockChartX1.RecordCount)
            Assert.Equal(25.0, f.StockChartX1.GetValue("AAA.close", 5))
            f.TabControl1.SelectedTab = f.TabFP
            Click(f.TabControl1)
            Assert.Equal({"2023", "2022"}, Column(f.lvfp, 0))
            Assert.Equal("2.1", f.lvfp.Items(0).SubItems(1).Text)
            ' Opening the reports tab leaves the news list empty.
            Assert.Equal(0, f.lvnews.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheBeginningDateNarrowsThePricesAndTheHighLow()
        Using f = Shown()
            ' A 3 Mar start keeps only 3, 4 and 5 Mar.
            f.DateTimePicker1.Value = #3/3/2024#
            Assert.Equal(3, f.lvtrd.Items.Count)
            f.TabControl1.SelectedTab = f.TabPERatio
            f.ListBox1.SelectedIndex = 1
            ' For BBB over those days, highs run 24 to 26 and lows 22 to 24, and pe is 25 / 4 =
            ' 6.25.
            Assert.Equal({"26", "22"}, {f.high.Text, f.low.Text})
            Assert.Equal("6.25", f.pe.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheListFilters()
        Using f = Shown()
            ' The opening list matches the equity filter and leaves out the fund.
            Assert.Equal({"AAA", "BBB"}, f.ListBox1.Items.Cast(Of String))
            Dim filters = {f.mf, f.equity, f.rdall, f.mnc, f.rdpf}
            ' The funds filter gives CCC by its MF category, the foreign filter gives BBB with
            ' spfrgn 60, and the portfolio filter gives CCC from pfscripts.
            Dim expected = {"CCC", "AAA BBB", "AAA BBB CCC", "BBB", "CCC"}
            For i = 0 To filters.Length - 1
                filters(i).Checked = True
                Assert.Equal(expected(i), String.Join(" ", f.ListBox1.Items.Cast(Of String)))
            Next
            f.Listbox2.Text = "Cement"
            ' Picking the Cement sector narrows the list to BBB.
            Assert.Equal({"BBB"}, f.ListBox1.Items.Cast(Of String))
        End Using
    End Sub
End Class
