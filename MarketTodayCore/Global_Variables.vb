' The program's shared declarations, imported by FMTStockChartX: the price bar its Data() holds.
Module Global_Variables
    Public Structure BarData
        Dim jDate As Double
        Dim OpenPrice As Double
        Dim HighPrice As Double
        Dim LowPrice As Double
        Dim ClosePrice As Double
        Dim Volume As Double
    End Structure
End Module
