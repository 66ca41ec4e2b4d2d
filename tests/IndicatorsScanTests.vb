Imports System.Reflection

Public Class IndicatorsScanTests

    ''' <summary>
    ''' The newest price date: row i of the fixture is dated Last minus 149 − i days, so i = 149 is
    ''' Last itself.
    ''' </summary>
    Private Shared ReadOnly Last As New Date(2024, 6, 28)
    Private Shared ReadOnly Codes As String() = {"ACI", "BATA", "CITY", "DBH"}

    ' 150 days of prices: ACI falls from day 110 and jumps 20 on the last day, so its MACD histogram
    ' turns from below zero to above; BATA mirrors it (turns down); CITY and DBH swing without crossing.
    Private Shared Function Shown() As IndicatorsScan
        TestDb.Reset("eod", "arcdata")
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg, pelimit) VALUES (1, 'Bank', 15)")
        For k = 0 To 3
            ' {9, 4, 6, 6} are the aeps of ACI, BATA, CITY and DBH in turn; every eps is 5.
            TestDb.Exec("eod", "INSERT INTO company (cname, fname, secid, category, aeps, eps) VALUES (?, ?, 1, 'A', ?, 5)", Codes(k), Codes(k) & " Ltd", {9, 4, 6, 6}(k))
        Next
        TestDb.Exec("eod", "INSERT INTO financialreport (yr, cname, coeps, nav) VALUES ('2023', 'ACI', 7.5, 40)")
        TestDb.Exec("eod", "INSERT INTO quarterlyreport (yr, cname, q1eps, q2eps) VALUES ('2024', 'ACI', 2, 2.5)")
        For i = 0 To 149
            ' a is 0 before day 110, then drops 1 a day to −39 on day 148; the last day adds 20,
            ' giving −20, so ACI closes at 80 and BATA at 120 on Last.
            Dim a As Double = If(i < 110, 0, 109 - i) + If(i = 149, 20, 0), s As Double = 5 * Math.Sin(i / 8)
            For k = 0 To 3
                Dim cp As Double = {100 + a, 100 - a, 60 + s, 60 - s}(k)
                ' One row per company per day, with the close in the third place and one above and
                ' one below it in the next two.
                Dim row As Object() = {Codes(k), Last.AddDays(i - 149), cp, cp + 1, cp - 1, cp, 0, 10, 1000 + 10 * i, 0}
                TestDb.Exec("arcdata", "INSERT INTO dse VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", row)
                ' Only the last 10 days go into scandse, and only Last goes into eod's dse.
                If i >= 140 Then TestDb.Exec("arcdata", "INSERT INTO scandse VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", row)
                If i = 149 Then TestDb.Exec("eod", "INSERT INTO dse VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", row)
            Next
        Next
        Dim f As New IndicatorsScan()
        f.Show()
        Return f
    End Function

    Private Shared Sub Scan(f As IndicatorsScan, button As Button)
        ' The scan goes on in the form's Timer1 after the click, so this pumps messages until the
        ' timer is off or 60 seconds pass; a timeout returns quietly and leaves the asserts to
        ' fail.
        button.PerformClick()
        Dim timeout = Now.AddSeconds(60)
        Do While f.Timer1.Enabled AndAlso Now < timeout
            Application.DoEvents()
        Loop
    End Sub

    Private Shared Function Listed(f As IndicatorsScan) As String
        Return String.Join(",", f.lvindscan.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
    End Function

    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' ListView has no PerformClick, so the protected On method is invoked by reflection to
        ' raise the event.
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    <Fact>
    Public Sub MarketScanFillsTascanAndListsTheMacdCrossings()
        Using f = Shown()
            Scan(f, f.Button1)
            ' One tascan row per company.
            Assert.Equal(4, CInt(TestDb.Exec("eod", "SELECT count(*) FROM tascan")))
            ' After the scan DateTimePicker1 holds the day before Last.
            Assert.Equal(Last.AddDays(-1), f.DateTimePicker1.Value.Date)
            f.macdbuy.PerformClick()
            Assert.Equal("ACI", Listed(f))
            Dim row = f.lvindscan.Items(0)
            ' Column 3 is ACI's close over its aeps, 80 / 9 = 8.89, green while under the sector's
            ' limit of 15.
            Assert.Equal({"8.89", "Buy(Below MACD 0 Line)", "1"}, {row.SubItems(3).Text, row.SubItems(21).Text, row.SubItems(22).Text})
            Assert.Equal(Drawing.Color.LightGreen, row.SubItems(3).BackColor)
            f.MACDSell.PerformClick()
            Assert.Equal("BATA", Listed(f))
            row = f.lvindscan.Items(0)
            ' BATA's 120 / 4 = 30.00 is over the limit of 15, so it shows yellow.
            Assert.Equal({"30.00", "Sell(Above MACD 0 Line)", "3"}, {row.SubItems(3).Text, row.SubItems(21).Text, row.SubItems(22).Text})
            Assert.Equal(Drawing.Color.Yellow, row.SubItems(3).BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub HistoricScanReadsUpToThePickedDate()
        Using f = Shown()
            f.DateTimePicker2.Value = Last.AddDays(-1)
            ' Picking Last − 1 moves DateTimePicker1 one more day back and DateTimePicker 220 days
            ' back.
            Assert.Equal(Last.AddDays(-2), f.DateTimePicker1.Value.Date)
            Assert.Equal(Last.AddDays(-221), f.DateTimePicker.Value.Date)
            Scan(f, f.historicscan)
            Assert.Equal(4, CInt(TestDb.Exec("eod", "SELECT count(*) FROM tascan")))
            ' Reading only up to Last − 1 leaves out the jump of 20, so ACI's histogram is still
            ' below zero and macdbuy lists no one.
            Assert.True(CDbl(TestDb.Exec("eod", "SELECT macdhistogram FROM tascan WHERE code = 'ACI'")) < 0)
            f.macdbuy.PerformClick()
            Assert.Equal("", Listed(f))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingACompanyChartsItWithItsIndicators()
        Using f = Shown()
            f.DateTimePicker2.Value = Last
            f.ListBox1.SelectedIndex = 0
            ' StockChartX1 holds every day up to Last and StockChartX2 one day fewer, so only
            ' StockChartX1's last record has the jump and a histogram above zero.
            Assert.Equal(150, f.StockChartX1.RecordCount)
            Assert.Equal(149, f.StockChartX2.RecordCount)
            Assert.True(f.StockChartX1.GetValue("MACD Histogram", 150) > 0)
            Assert.True(f.StockChartX2.GetValue("MACD Histogram", 149) < 0)
            ' Choosing the company also writes ACI's row into tascan.
            Assert.Equal("ACI", TestDb.Exec("eod", "SELECT code FROM tascan"))
        End Using
    End Sub

    <Fact>
    Public Sub RangeAndStochasticScansListTheirCompanies()
        Using f = Shown()
            ' code, sma, rsi, williamsr, cci, mfi, volosc, macd, macdsignal, macdhistogram, macdtwo,
            ' macdsignaltwo, macdhistogramtwo, stochD, stochK, stochD2, stochK2
            TestDb.Exec("eod", "INSERT INTO tascan VALUES ('ACI', 70, 25, -5, -50, 20, -10, 0, 0, 0, 0, 0, 0, 40, 50, 45, 30)")
            TestDb.Exec("eod", "INSERT INTO tascan VALUES ('CITY', 60, 60, -50, 80, 60, 10, 0, 0, 0, 0, 0, 0, 50, 40, 30, 45)")
            ' These buttons use the bounds already in the form's boxes: each lists ACI's row and
            ' none lists CITY's.
            For Each b In {f.cmdRSI, f.cmdwilliamsr, f.cmdCCI, f.cmdMFI, f.cmdvolosc, f.cmdStochOscBuy}
                b.PerformClick()
                Assert.Equal("ACI", Listed(f))
            Next
            ' The stochastic sell button lists CITY alone, the reverse of the buy case.
            f.cmdStochSell.PerformClick()
            Assert.Equal("CITY", Listed(f))
        End Using
    End Sub

    <Fact>
    Public Sub AListedRowShowsFundamentalsQuarterlyReportAndChart()
        Using f = Shown()
            Scan(f, f.Button1)
            f.macdbuy.PerformClick()
            f.lvindscan.Items(0).Selected = True
            Raise(f.lvindscan, "OnClick", EventArgs.Empty)
            ' Here the P/E is the close over eps, 80 / 5 = 16.00, and the market price shown is
            ' Last's close, 80.
            Assert.Equal({"ACI Ltd", "9", "16.00", "80.00"}, {f.fname.Text, f.aeps.Text, f.pe.Text, f.mp.Text})
            ' financialreport's coeps 7.5 and quarterlyreport's q2eps 2.5 fill the two tables.
            Assert.Equal("7.5", f.lvfp.Items(0).SubItems(2).Text)
            Assert.Equal("2.5", f.lvqr.Items(0).SubItems(3).Text)
            Assert.Equal(150, f.StockChartX1.RecordCount)
        End Using
    End Sub

    <Fact>
    Public Sub AYearWithNoQ2EpsLeavesTheOtherYearsColoured()
        Using f = Shown()
            TestDb.Exec("eod", "INSERT INTO quarterlyreport (yr, cname, q1eps) VALUES ('2025', 'ACI', 1)")
            TestDb.Exec("eod", "INSERT INTO tascan (code, rsi) VALUES ('ACI', 50)")
            f.rsi1.Text = "0" : f.rsi2.Text = "100"
            f.cmdRSI.PerformClick()
            f.lvindscan.Items(0).Selected = True
            Raise(f.lvindscan, "OnClick", EventArgs.Empty)
            ' The 2025 row comes first with an empty Q2 cell, and the 2024 row still gets its
            ' value and its colour.
            Assert.Equal({"", "2.5"}, f.lvqr.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(3).Text))
            Assert.Equal(Drawing.Color.LawnGreen, f.lvqr.Items(1).SubItems(3).BackColor)
            Assert.Equal(150, f.StockChartX1.RecordCount)
        End Using
    End Sub

    <Fact>
    Public Sub ColumnClickSortsAndTogglesTheOrder()
        Using f = Shown()
            For k = 0 To 3
                TestDb.Exec("eod", "INSERT INTO tascan (code, rsi) VALUES (?, ?)", Codes(k), {9, 10, 2, 5}(k))
            Next
            f.rsi1.Text = "0" : f.rsi2.Text = "100"
            f.cmdRSI.PerformClick()
            ' Column 5 is RSI; the first click sorts by number in ascending order, 2, 5, 9, 10,
            ' where a text sort would put BATA's 10 before CITY's 2.
            Raise(f.lvindscan, "OnColumnClick", New ColumnClickEventArgs(5))
            Assert.Equal("CITY,DBH,ACI,BATA", Listed(f))
            Assert.Equal("> RSI", f.lvindscan.Columns(5).Text)
            ' A second click on the same column reverses both the order and the header's mark.
            Raise(f.lvindscan, "OnColumnClick", New ColumnClickEventArgs(5))
            Assert.Equal("BATA,ACI,DBH,CITY", Listed(f))
            Assert.Equal("< RSI", f.lvindscan.Columns(5).Text)
        End Using
    End Sub
End Class
