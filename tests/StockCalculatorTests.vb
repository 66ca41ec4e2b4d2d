<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test fills text boxes on a fresh calculator, clicks one button and reads its result box.
''' </summary>
Public Class StockCalculatorTests

    Private Shared Function Shown() As StockCalculator
        Dim f As New StockCalculator()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub NetProfitLossChargesCommissionOnBothLegs()
        Using f = Shown()
            ' Gross is 100 × (50 − 40) = 1000. Commission at 5 per thousand on 4000 bought plus
            ' 5000 sold is 45, which leaves 955.
            f.vol2.Text = "100" : f.srt.Text = "50" : f.brt.Text = "40" : f.comm2.Text = "5"
            f.btnnpl.PerformClick()
            Assert.Equal("955", f.npl.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NetAmountAddsCommissionOnBuyAndTakesItOffOnSell()
        Using f = Shown()
            ' 100 × 50 = 5000, and 5 per thousand of that is 25, added on a buy and taken off on a
            ' sell.
            f.vol1.Text = "100" : f.Rate.Text = "50" : f.comm1.Text = "5"
            f.optbuy.Checked = True
            f.btnbs.PerformClick()
            Assert.Equal("5025", f.netam.Text)
            f.optsell.Checked = True
            f.btnbs.PerformClick()
            Assert.Equal("4975", f.netam.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AdjustedPriceAfterStockDividend()
        Using f = Shown()
            ' A 25% stock dividend spreads the price over 1.25 shares: 200 / 1.25 = 160.
            f.prevprice.Text = "200" : f.stock.Text = "25"
            f.cmdadjprice.PerformClick()
            Assert.Equal("160", f.adjprice.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MissingInputClearsTheStaleResult()
        Using f = Shown()
            ' The commission is left blank, so the stale 955 must be wiped rather than kept.
            f.npl.Text = "955" : f.vol2.Text = "100" : f.srt.Text = "50" : f.brt.Text = "40"
            f.btnnpl.PerformClick()
            Assert.Equal("", f.npl.Text)
            ' Here every box is filled, but the buy/sell choice is left untouched on the fresh
            ' form.
            f.netam.Text = "5025" : f.vol1.Text = "100" : f.Rate.Text = "50" : f.comm1.Text = "5"
            f.btnbs.PerformClick()
            Assert.Equal("", f.netam.Text)
        End Using
    End Sub
End Class
