Partial Class FMTStockChartX
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdTrendPenetration As System.Windows.Forms.Button
    Public WithEvents StockChartX2 As AxSTOCKCHARTXLib.AxStockChartX
    Public WithEvents StockChartX1 As AxSTOCKCHARTXLib.AxStockChartX
    Public WithEvents StockChartX3 As AxSTOCKCHARTXLib.AxStockChartX
End Class
