' FMTStockChartX on two sectors, a company with its fields and 20 days of prices.
Public Class FMTStockChartXTests

    Private Shared Function Shown() As FMTStockChartX
        ' Each test starts here: the three databases are reset and filled before the form is built
        ' and shown, since the form reads them at load.
        TestDb.Reset("eod", "arcdata", "pfsdb")
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg) VALUES (1, 'Pharma')")
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg) VALUES (2, 'Bank')")
        TestDb.Exec("eod", "INSERT INTO company (cname, secid, eps, fcashdiv, fdecdt) VALUES ('ACI', 1, 4.5, '10%', ?)", New Date(2026, 2, 10))
        ' The added term is +1 when d Mod 3 is 2 and −1 when it is 0, so d = 20 gives 100 + 20 + 1
        ' = 121.
        For d = 1 To 20   ' closes 101, 103, 102, 104, 106, 105, ...
            TestDb.Exec("arcdata", "INSERT INTO dse (code, dt, op, hp, lp, cp, vol) VALUES ('ACI', ?, 100, 120, 90, ?, 1000)", New Date(2026, 3, d), 100 + d + If(d Mod 3 = 2, 1, 0) - If(d Mod 3 = 0, 1, 0))
        Next
        ' With 2 March as the saved date, the chart starts on 3 March.
        TestDb.Exec("pfsdb", "UPDATE options SET dt = ?", New Date(2026, 3, 2))
        Dim f As New FMTStockChartX()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub SectorThenCompanyShowsItsChartAfterTheSavedDateAndItsFields()
        Using f = Shown()
            ' The sectors come back sorted by name, not in insert order.
            Assert.Equal({"Bank", "Pharma"}, f.ListBox.Items.Cast(Of String))
            Assert.Equal(New Date(2026, 3, 2), f.DateTimePicker1.Value.Date)
            f.ListBox.Text = "Pharma"
            f.ListBox1.Text = "ACI"
            ' Record indexes are 1-based: the 18 records run from 3 to 20 March, so index 18 is 20
            ' March, whose close is 121.
            Assert.Equal(18, f.StockChartX1.RecordCount)   ' the days after 2 March, not 2 March itself
            Assert.Equal(121.0, f.StockChartX1.GetValue("ACI.close", 18))   ' 20 March
            ' The declaration date is shown as dd-MMM-yy.
            Assert.Equal({"4.5", "10%", "10-Feb-26"}, {f.eps.Text, f.cashdiv.Text, f.fdecdt.Text})
            TestDb.Exec("arcdata", "INSERT INTO dse (code, dt, op, hp, lp, cp, vol) VALUES ('ACI', ?, 100, 130, 90, 125, 1000)", New Date(2026, 3, 21))
            ' Reload re-reads the archive, so the 21 March row becomes record 19.
            f.mnuReload.PerformClick()
            Assert.Equal(125.0, f.StockChartX1.GetValue("ACI.close", 19))
        End Using
    End Sub

    <Fact>
    Public Sub AnIndicatorFromTheListGoesIntoANewPanelUnderItsOwnName()
        Using f = Shown()
            f.ListBox.Text = "Pharma"
            f.ListBox1.Text = "ACI"
            f.cboIndicators.Text = "Relative Strength Index"
            f.cmdIndicator.PerformClick()
            ' the second RSI of the chart, on the same 14 closes as LoadChart's "RSI"
            Assert.Equal(f.StockChartX1.GetValue("RSI", 18), f.StockChartX1.GetValue("Relative Strength Index 2", 18))
            Assert.NotEqual(0.0, f.StockChartX1.GetValue("Relative Strength Index 2", 18))
            ' The added indicator gets a panel of its own, apart from the RSI series.
            Assert.NotEqual(f.StockChartX1.GetPanelBySeriesName("RSI"), f.StockChartX1.GetPanelBySeriesName("Relative Strength Index 2"))
        End Using
    End Sub

    <Fact>
    Public Sub AddIndicatorWithNoneChosenLeavesTheChartAsItIs()
        Using f = Shown()
            f.ListBox.Text = "Pharma"
            f.ListBox1.Text = "ACI"
            Dim rsi = f.StockChartX1.GetIndicatorCountByType(STOCKCHARTXLib.Indicator.indRelativeStrengthIndex)
            ' With SelectedIndex -1 no indicator is chosen; the click must neither add one nor
            ' close the form.
            f.cboIndicators.SelectedIndex = -1
            f.cmdIndicator.PerformClick()
            Assert.True(f.Visible)
            Assert.Equal(rsi, f.StockChartX1.GetIndicatorCountByType(STOCKCHARTXLib.Indicator.indRelativeStrengthIndex))
            Assert.Equal(18, f.StockChartX1.RecordCount)
        End Using
    End Sub

    <Fact>
    Public Sub AddNewBarWithNoBarsLoadedDoesNothing()
        Using f = Shown()
            ' Clicking before any company is loaded must not close the form, and a company with no
            ' prices leaves the chart with no records.
            f.cmdAddNew.PerformClick()   ' no company picked yet
            TestDb.Exec("eod", "INSERT INTO company (cname, secid) VALUES ('GP', 2)")
            f.ListBox.Text = "Bank"
            f.ListBox1.Text = "GP"        ' a company with no prices
            f.cmdAddNew.PerformClick()
            Assert.True(f.Visible)
            Assert.Equal(0, f.StockChartX1.RecordCount)
        End Using
    End Sub

    <Fact>
    Public Sub SetDateComesBackAtTheNextStart()
        Using f = Shown()
            f.DateTimePicker1.Value = New Date(2026, 3, 10, 14, 30, 0)
            ' Only the date part is saved (2:30 PM is dropped), and a new form reads it back at
            ' load.
            f.btndtsave.PerformClick()
            Assert.Equal(New Date(2026, 3, 10), TestDb.Exec("pfsdb", "SELECT dt FROM options"))
        End Using
        Using f As New FMTStockChartX()
            f.Show()
            Assert.Equal(New Date(2026, 3, 10), f.DateTimePicker1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub MenuArraysCheckTheChosenItemAndSetTheChart()
        Using f = Shown()
            ' Picking item 1 of the alignment array unchecks item 0 and puts the chart's scale on
            ' the left.
            f._mnuAlign_1.PerformClick()
            Assert.Equal(STOCKCHARTXLib.ScaleAlignmentType.scLeft, f.StockChartX1.ScaleAlignment)
            Assert.Equal({False, True}, {f._mnuAlign_0.Checked, f._mnuAlign_1.Checked})
            f._mnuGrid_1.PerformClick()   ' the Y grid goes on; the X grid stays as it was
            Assert.Equal({False, True}, {f.StockChartX1.XGrid, f.StockChartX1.YGrid})
        End Using
    End Sub
End Class
