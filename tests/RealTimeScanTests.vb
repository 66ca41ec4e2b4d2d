Imports System.Drawing

Public Class RealTimeScanTests

    ' The quotes server stand-in, in this process on a port of the tests' own; the form's settings point at it.
    Private Shared ReadOnly Quotes As String = IO.Path.GetTempFileName()
    ''' <summary>
    ''' Shared fields are set in the order they are written, so Quotes names a file before
    ''' StartServer writes to it.
    ''' </summary>
    Private Shared ReadOnly Server As Net.HttpListener = StartServer()

    Private Shared Function StartServer() As Net.HttpListener
        ' The first line carries the eod date, and each quote line has a code, a time and eight
        ' numbers; the tests read the fourth (312.4), the sixth (3.4), and the third (308) with
        ' the eighth (120500).
        IO.File.WriteAllLines(Quotes, {"eod,2024-03-14", "BEXIMCO,2024-03-15 14:30,120.5,124,119.8,123.1,120.2,2.9,1520,345000",
                                       "GP,2024-03-15 14:30,310,315.5,308,312.4,309,3.4,880,120500"})
        ' Both settings point at the same local server, so the form fetches both feeds from it.
        Global.MarketTodayCore.My.MySettings.Default.ExchangeUrl = "http://127.0.0.1:8939/"
        Global.MarketTodayCore.My.MySettings.Default.QuotesUrl = "http://127.0.0.1:8939/"
        Return QuotesServer.Start(Quotes, 8939)
    End Function

    ' Two sectors, GP (telecom, P/E limit 15) with 60 days of rising closes 100..159 up to 2024-03-14, and SQPH
    ' (pharma, limit 20); the portfolio holds GP.
    Private Shared Function Shown() As RealTimeScan
        TestDb.Reset("eod", "arcdata", "pfsdb")
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg, pelimit) VALUES (1, 'Pharma', 20), (2, 'Telecom', 15)")
        ' MF1's category is 'Z mf', and only the All option lists it in iload.
        TestDb.Exec("eod", "INSERT INTO company (cname, secid, category, aeps, eps) VALUES ('GP', 2, 'A eq', 10, 12), ('SQPH', 1, 'A eq', -2, 1), ('MF1', 1, 'Z mf', 1, 1)")
        For i = 0 To 59
            ' GP closes at 100 + i, rising 1 a day from 100 on 15 January to 159 on 14 March (2024
            ' has 29 February).
            TestDb.Exec("arcdata", "INSERT INTO scandse VALUES ('GP', ?, ?, ?, ?, ?, 1, 10, 1000, 0)", #1/15/2024#.AddDays(i), 99 + i, 101 + i, 98 + i, 100 + i)
        Next
        TestDb.Exec("arcdata", "INSERT INTO scandse VALUES ('SQPH', ?, 1, 1, 1, 50, 1, 10, 1000, 0)", #3/14/2024#)
        ' eod's dse holds only 14 March, one day before the quote date.
        TestDb.Exec("eod", "INSERT INTO dse (code, dt, cp) VALUES ('GP', ?, 159), ('SQPH', ?, 50)", #3/14/2024#, #3/14/2024#)
        TestDb.Exec("pfsdb", "INSERT INTO pfscripts VALUES ('GP')")
        Dim f As New RealTimeScan()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub LoadReadsBothDates()
        Using f = Shown()
            ' EqDt takes the quotes' date of 15 March; the scan date is the newest scandse day.
            Assert.Equal(#3/15/2024#, f.EqDt.Value)
            Assert.Equal(#3/14/2024#, f.iEodDt.Value)
            Assert.Equal(#3/14/2024#, f.ScanDseDt.Value.Date)
        End Using
    End Sub

    <Fact>
    Public Sub LoadDataAndScanAreRefusedByTheLicenceCheckAndWriteNothing()
        Using f = Shown()
            ' The tascan row is put in first, so its count shows whether the refused scan touched
            ' the table.
            Scanned("GP", 1, 1, 1, 1, 50, -50)
            Assert.Equal({"GP", "SQPH"}, f.iload.Items.Cast(Of String))
            Dim said = DataUpdateTests.Messages(Sub()
                                                    f.btnXml.PerformClick()
                                                    f.Button1.PerformClick()
                                                End Sub)
            Assert.Equal({"Unauthorized", "Unauthorized"}, said)
            ' 60 GP rows plus 1 SQPH row: the refused load added none.
            Assert.Equal(61L, CLng(TestDb.Exec("arcdata", "SELECT count(*) FROM scandse")))
            Assert.Equal(1L, CLng(TestDb.Exec("eod", "SELECT count(*) FROM tascan")))
        End Using
    End Sub

    <Fact>
    Public Sub LoadingACompanyStoresTodaysQuoteInScandse()
        Using f = Shown()
            f.iload.SelectedItem = "GP"
            ' Selecting GP writes a scandse row for 15 March from its quote line: cp 312.4, chp
            ' 3.4, and sval 120500 × 308 = 37,114,000.
            Assert.Equal(312.4, CDbl(TestDb.Exec("arcdata", "SELECT cp FROM scandse WHERE code = 'GP' AND dt = ?", #3/15/2024#)), 2)
            Assert.Equal(3.4, CDbl(TestDb.Exec("arcdata", "SELECT chp FROM scandse WHERE code = 'GP' AND dt = ?", #3/15/2024#)), 2)
            Assert.Equal(120500.0 * 308, CDbl(TestDb.Exec("arcdata", "SELECT sval FROM scandse WHERE code = 'GP' AND dt = ?", #3/15/2024#)), 2)
        End Using
    End Sub

    <Fact>
    Public Sub ScanningACompanyStoresItsIndicatorsInTascan()
        Using f = Shown()
            ' What Button1 sets up past the licence gate: the last two scan dates and the 180 days before.
            f.LDTP.Value = #3/14/2024# : f.LLDTP.Value = #3/13/2024# : f.DTP9M.Value = #3/14/2024#.AddDays(-180)
            ' Selecting the item is what runs the scan for that code, so the item is added first.
            f.oScan.Items.Add("GP")
            f.oScan.SelectedIndex = 0
            ' 14-day average of the closes 146..159, and a rise with no fall.
            Assert.Equal(152.5, CDbl(TestDb.Exec("eod", "SELECT sma FROM tascan WHERE code = 'GP'")), 2)
            Assert.Equal(100.0, CDbl(TestDb.Exec("eod", "SELECT rsi FROM tascan WHERE code = 'GP'")), 2)
            Assert.True(TestDb.Exec("eod", "SELECT macd FROM tascan WHERE code = 'GP'") > 0)
        End Using
    End Sub

    Private Shared Sub Scanned(code As String, macd As Double, macdh As Double, macd2 As Double, macdh2 As Double, rsi As Double, willr As Double)
        ' Each call adds one tascan row with the given MACD pairs, RSI and williamsr; the other
        ' columns are left as the table sets them.
        TestDb.Exec("eod", "INSERT INTO tascan (code, rsi, williamsr, macd, macdhistogram, macdtwo, macdhistogramtwo) VALUES (?, ?, ?, ?, ?, ?, ?)",
                    code, rsi, willr, macd, macdh, macd2, macdh2)
    End Sub

    <Fact>
    Public Sub MacdBuyListsHistogramCrossingUpWithRiskAndPeColours()
        Using f = Shown()
            ' Both rows have macdhistogramtwo −0.1 and macdhistogram 0.5; only the sign of macd
            ' differs, and that picks Above or Below and the risk figure, 3 or 1.
            Scanned("GP", 2, 0.5, 1, -0.1, 50, -50)
            Scanned("SQPH", -2, 0.5, -1, -0.1, 50, -50)
            f.macdbuy.PerformClick()
            Assert.Equal(2, f.lvindscan.Items.Count)
            Assert.Equal({"GP", "Buy(Above MACD 0 Line)", "3"}, {f.lvindscan.Items(0).Text, f.lvindscan.Items(0).SubItems(21).Text, f.lvindscan.Items(0).SubItems(22).Text})
            Assert.Equal({"SQPH", "Buy(Below MACD 0 Line)", "1"}, {f.lvindscan.Items(1).Text, f.lvindscan.Items(1).SubItems(21).Text, f.lvindscan.Items(1).SubItems(22).Text})
            ' GP's A.PE 15.9 is over its limit 15: yellow; SQPH's is negative: yellow too.
            Assert.Equal(Color.Yellow, f.lvindscan.Items(0).SubItems(3).BackColor)
            Assert.Equal(Color.Yellow, f.lvindscan.Items(1).SubItems(3).BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub MacdSellListsHistogramCrossingDown()
        Using f = Shown()
            ' GP's histogram pair is 0.1 and then −0.5, a crossing down; SQPH's pair points
            ' upward, so SQPH is left out.
            Scanned("GP", -2, -0.5, 1, 0.1, 50, -50)
            Scanned("SQPH", -2, 0.5, -1, -0.1, 50, -50)
            f.MACDSell.PerformClick()
            Assert.Equal(1, f.lvindscan.Items.Count)
            Assert.Equal({"GP", "Sell(Below MACD 0 Line)", "1"}, {f.lvindscan.Items(0).Text, f.lvindscan.Items(0).SubItems(21).Text, f.lvindscan.Items(0).SubItems(22).Text})
        End Using
    End Sub

    <Fact>
    Public Sub RsiAndWilliamsRListTheCodesWithinTheirBounds()
        Using f = Shown()
            Scanned("GP", 1, 1, 1, 1, 30, -85)
            Scanned("SQPH", 1, 1, 1, 1, 31, -20)
            f.rsi1.Text = "0" : f.rsi2.Text = "30"
            ' The upper bound is inclusive: GP's 30 is listed and SQPH's 31 is not.
            f.cmdRSI.PerformClick()
            Assert.Equal({"GP"}, f.lvindscan.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            f.williamsr1.Text = "-30" : f.williamsr2.Text = "-10"
            ' With bounds of −30 and −10, SQPH's −20 is inside and GP's −85 is not.
            f.cmdwilliamsr.PerformClick()
            Assert.Equal({"SQPH"}, f.lvindscan.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        End Using
    End Sub

    <Fact>
    Public Sub SectorPeTableListsTheSectorsCompaniesOnTheLastScanDate()
        Using f = Shown()
            f.ListBox1.SelectedItem = "Telecom"
            ' GP's P/E of 15.90 is its close 159 over its aeps 10, not over its eps 12.
            Assert.Equal({"GP", "159", "15.90"}, {f.lvperatio.Items(0).Text, f.lvperatio.Items(0).SubItems(1).Text, f.lvperatio.Items(0).SubItems(3).Text})
            ' In Pharma, SQPH's close of 50 over its aeps of −2 gives −25.
            f.ListBox1.SelectedItem = "Pharma"
            ' A negative P/E shows red.
            Assert.Equal(Color.Red, f.lvperatio.Items(0).SubItems(3).ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub DownloadListIsThePortfolioOrAllCompanies()
        Using f = Shown()
            ' The default list holds GP and SQPH but not MF1; rdbpfs narrows it to pfscripts, and
            ' rdball adds MF1.
            Assert.Equal({"GP", "SQPH"}, f.iload.Items.Cast(Of String))
            f.rdbpfs.Checked = True
            Assert.Equal({"GP"}, f.iload.Items.Cast(Of String))
            f.rdball.Checked = True
            Assert.Equal({"GP", "MF1", "SQPH"}, f.iload.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub ClickingAListedRowChartsItsPrices()
        Using f = Shown()
            f.ListBox1.SelectedItem = "Telecom"
            f.TabControl1.SelectedTab = f.TabPage4
            f.lvperatio.Items(0).Selected = True
            ' The row's click is raised through the protected OnClick, since ListView has no
            ' PerformClick; the chart then holds all 60 of GP's scandse days.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lvperatio, {EventArgs.Empty})
            Assert.Equal("GP", f.StockChartX1.Symbol)
            Assert.Equal(60, f.StockChartX1.RecordCount)
        End Using
    End Sub
End Class
