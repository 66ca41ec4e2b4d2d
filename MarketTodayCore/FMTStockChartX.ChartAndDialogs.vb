Option Compare Text

Imports STOCKCHARTXLib
Imports System.Decimal
Imports System.Math
Imports MarketTodayCore.Global_Variables
Imports System.Data.OleDb

Partial Friend Class FMTStockChartX
    Inherits System.Windows.Forms.Form

#Region "helper members and functions"

    ''' <summary>
    ''' LoadChart builds three chart views from Data for one symbol. Each call adds new panels and
    ''' series; none are removed here.
    ''' </summary>
    Private Sub LoadChart(ByRef Symbol As String)
        'moving average type used by the stochastic indicators
        Dim averageType As Integer

        'assign the symbol to all three charts
        StockChartX3.Symbol = Symbol
        StockChartX1.Symbol = Symbol
        StockChartX2.Symbol = Symbol

        'add the first panel with price data
        Dim nPanel As Long
        nPanel = StockChartX1.AddChartPanel()

        'add the open, high, low and close series to the price panel
        StockChartX1.AddSeries(Symbol & ".open", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX1.AddSeries(Symbol & ".high", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX1.AddSeries(Symbol & ".low", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX1.AddSeries(Symbol & ".close", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))

        'set the line color to lime  (OLE color) so that it will be displayed in the chart ok.
        StockChartX1.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)

        'add another panel to display volume series
        nPanel = StockChartX1.AddChartPanel()

        'Add volume series to the new panel, set its color and width.
        StockChartX1.AddSeries(Symbol & ".volume", CType(503, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX1.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.LightSeaGreen)
        StockChartX1.SeriesWeight(Symbol & ".volume") = 3

        'lift volume chart up a little bit
        StockChartX1.PanelY1(1) = CInt(StockChartX1.Height * 0.8)

        'Populate the panels with open, high, low, close prices and volume.
        'Each value is added at its Julian date.
        Dim i As Long
        ' The loop stops at UBound(Data) - 1, so the last element of Data is never appended. Data
        ' must be assigned before LoadChart runs, or UBound raises an error.
        For i = 0 To UBound(Data) - 1
            StockChartX1.AppendValue((Symbol & ".open"), Data(i).jDate, Data(i).OpenPrice)
            StockChartX1.AppendValue((Symbol & ".high"), Data(i).jDate, Data(i).HighPrice)
            StockChartX1.AppendValue((Symbol & ".low"), Data(i).jDate, Data(i).LowPrice)
            StockChartX1.AppendValue((Symbol & ".close"), Data(i).jDate, Data(i).ClosePrice)
            StockChartX1.AppendValue((Symbol & ".volume"), Data(i).jDate, Data(i).Volume)
        Next i
        StockChartX1.Update()

        nPanel = StockChartX1.AddChartPanel()

        'Add Bollinger Bands based on the close series
        StockChartX1.AddIndicatorSeries(CType(42, STOCKCHARTXLib.Indicator), "Bollinger Bands", 0, False)

        'refine indicator parameters (parameters 2 and 3 are the number of periods and of std devs)
        StockChartX1.IndPropStr("Bollinger Bands", 1) = Symbol & ".close"
        ' With 14 and 2, the bands sit two standard deviations of the last 14 closes above and
        ' below their 14-bar average.
        StockChartX1.IndPropInt("Bollinger Bands", 2) = 14
        StockChartX1.IndPropInt("Bollinger Bands", 3) = 2

        'apply changes
        StockChartX1.Update()

        'add the another panel for the MACD indicator
        nPanel = StockChartX1.AddChartPanel()

        StockChartX1.AddIndicatorSeries(CType(19, STOCKCHARTXLib.Indicator), "MACD", CInt(nPanel), True)

        'input symbol and the MACD calculation periods
        StockChartX1.IndPropStr("MACD", 1) = Symbol
        StockChartX1.IndPropInt("MACD", 2) = 26
        StockChartX1.IndPropInt("MACD", 3) = 13

        'signal line averaging periods
        StockChartX1.IndPropInt("MACD", 4) = 9

        StockChartX1.SeriesWeight("MACD") = 1
        StockChartX1.SetSeriesUpDownColors("MACD", ColorTranslator.ToOle(Color.LightSeaGreen), ColorTranslator.ToOle(Color.LawnGreen))

        StockChartX1.Update()

        'add the MACD histogram to the MACD panel
        StockChartX1.AddIndicatorSeries(CType(62, STOCKCHARTXLib.Indicator), "MACD Histogram", CInt(nPanel), False)

        StockChartX1.IndPropStr("MACD Histogram", 1) = Symbol
        ' These periods repeat the MACD settings (26, 13 and 9) so the histogram matches the MACD
        ' line. Change both together.
        StockChartX1.IndPropInt("MACD Histogram", 2) = 26
        StockChartX1.IndPropInt("MACD Histogram", 3) = 13
        StockChartX1.IndPropInt("MACD Histogram", 4) = 9

        'apply changes
        StockChartX1.Update()

        'add the another panel for the Williams %R indicator
        nPanel = StockChartX1.AddChartPanel()

        StockChartX1.AddIndicatorSeries(CType(8, STOCKCHARTXLib.Indicator), "Williams%R", CInt(nPanel), True)

        StockChartX1.IndPropStr("Williams%R", 1) = Symbol

        'number of periods
        StockChartX1.IndPropInt("Williams%R", 2) = 14

        StockChartX1.SeriesColor("Williams%R") = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.AliceBlue)

        StockChartX1.SeriesWeight("Williams%R") = 1

        StockChartX1.Update()

        'add the another panel for the RSI indicator
        nPanel = StockChartX1.AddChartPanel()

        StockChartX1.AddIndicatorSeries(CType(54, STOCKCHARTXLib.Indicator), "RSI", CInt(nPanel), True)

        'use close prices for calculations
        StockChartX1.IndPropStr("RSI", 1) = Symbol & ".close"

        'set the period for the RSI calculations
        StockChartX1.IndPropInt("RSI", 2) = 14

        StockChartX1.SeriesWeight("RSI") = 1

        StockChartX1.SeriesColor("RSI") = ColorTranslator.ToOle(Color.LimeGreen)

        StockChartX1.Update()

        'set the current bar to the middle of the chart
        currentBar = CInt(UBound(Data) / 2 + 1)

        StockChartX1.ThreeDStyle = True

        'uptick will be green
        StockChartX1.UpColor = Color.Lime

        'down tick will be red
        StockChartX1.DownColor = Color.Red

        StockChartX1.DisplayTitles = True

        'scale on the right
        StockChartX1.ScaleAlignment = 2

        'panel positions
        StockChartX1.PanelY1(1) = 250
        ' Panel 1's top was first set to 80% of the control height and is then reset to 250. The
        ' later value is the one kept. The tops rise with the panel index: 250, 380, 430, 480.
        StockChartX1.PanelY1(2) = 380
        StockChartX1.PanelY1(3) = 430
        StockChartX1.PanelY1(4) = 480
        StockChartX1.XGrid = True
        StockChartX1.DisplayTitles = True
        StockChartX1.RightDrawingSpacePixels = 0
        StockChartX1.HorizontalSeparators = True


        nPanel = StockChartX2.AddChartPanel()

        StockChartX2.AddSeries(Symbol & ".open", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX2.AddSeries(Symbol & ".high", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX2.AddSeries(Symbol & ".low", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX2.AddSeries(Symbol & ".close", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))

        'set the line color to lime  (OLE color) so that it will be displayed in the chart ok.
        StockChartX2.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)

        'add another panel to display volume series
        nPanel = StockChartX2.AddChartPanel()

        'Add volume series to the new panel, set its color and width.
        StockChartX2.AddSeries(Symbol & ".volume", CType(503, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX2.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX2.SeriesWeight(Symbol & ".volume") = 3

        'lift volume chart up a little bit
        StockChartX2.PanelY1(1) = CInt(StockChartX2.Height * 0.8)


        For i = 0 To UBound(Data) - 1
            StockChartX2.AppendValue((Symbol & ".open"), Data(i).jDate, Data(i).OpenPrice)
            StockChartX2.AppendValue((Symbol & ".high"), Data(i).jDate, Data(i).HighPrice)
            StockChartX2.AppendValue((Symbol & ".low"), Data(i).jDate, Data(i).LowPrice)
            StockChartX2.AppendValue((Symbol & ".close"), Data(i).jDate, Data(i).ClosePrice)
            StockChartX2.AppendValue((Symbol & ".volume"), Data(i).jDate, Data(i).Volume)
        Next i

        'Add Bollinger Bands based on the close series
        StockChartX2.AddIndicatorSeries(CType(42, STOCKCHARTXLib.Indicator), "Bollinger Bands", 0, False)

        'refine indicator parameters (2 and 3 are the number of periods and of std devs)
        StockChartX2.IndPropStr("Bollinger Bands", 1) = Symbol & ".close"
        StockChartX2.IndPropInt("Bollinger Bands", 2) = 14
        StockChartX2.IndPropInt("Bollinger Bands", 3) = 2

        StockChartX2.SetSeriesUpDownColors("Bollinger Bands", System.Drawing.ColorTranslator.ToOle(Color.Green), System.Drawing.ColorTranslator.ToOle(Color.White))
        StockChartX2.SeriesColor("Bollinger Bands") = System.Drawing.ColorTranslator.ToOle(Color.LimeGreen)

        'add the panel for the stochastic indicator
        nPanel = StockChartX2.AddChartPanel()

        StockChartX2.AddIndicatorSeries(CType(56, STOCKCHARTXLib.Indicator), "Stochastic Oscillator", CInt(nPanel), True)

        StockChartX2.IndPropStr("Stochastic Oscillator", 1) = Symbol

        'periods and moving average type
        StockChartX2.IndPropInt("Stochastic Oscillator", 2) = 9
        StockChartX2.IndPropInt("Stochastic Oscillator", 3) = 3
        StockChartX2.IndPropInt("Stochastic Oscillator", 4) = 9
        StockChartX2.IndPropInt("Stochastic Oscillator", 5) = CShort(averageType)

        'the first color is for the rising values, the second is for the falling ones
        StockChartX2.SetSeriesUpDownColors("Stochastic Oscillator", System.Drawing.ColorTranslator.ToOle(Color.Green), System.Drawing.ColorTranslator.ToOle(Color.White))

        'add the panel for the stochastic momentum index
        nPanel = StockChartX2.AddChartPanel()

        StockChartX2.AddIndicatorSeries(CType(57, STOCKCHARTXLib.Indicator), "Stochastic Momentum Index", CInt(nPanel), True)

        'input symbol, periods and moving average type
        StockChartX2.IndPropStr("Stochastic Momentum Index", 1) = Symbol
        StockChartX2.IndPropInt("Stochastic Momentum Index", 2) = 13
        StockChartX2.IndPropInt("Stochastic Momentum Index", 3) = 25
        StockChartX2.IndPropInt("Stochastic Momentum Index", 4) = 2
        StockChartX2.IndPropInt("Stochastic Momentum Index", 5) = 9
        StockChartX2.IndPropInt("Stochastic Momentum Index", 6) = CShort(averageType)

        'the first color is for the rising values, the second is for the falling ones
        StockChartX2.SetSeriesUpDownColors("Stochastic Momentum Index", System.Drawing.ColorTranslator.ToOle(Color.White), System.Drawing.ColorTranslator.ToOle(Color.White))

        'add the panel for the commodity channel index
        nPanel = StockChartX2.AddChartPanel()

        'Add the series to the chart panel
        StockChartX2.AddIndicatorSeries(CType(33, STOCKCHARTXLib.Indicator), "Commodity Channel Index", CInt(nPanel), True)

        'add the CCI settings
        StockChartX2.IndPropStr("Commodity Channel Index", 1) = Symbol

        'number of periods
        StockChartX2.IndPropInt("Commodity Channel Index", 2) = 14

        StockChartX2.SetSeriesUpDownColors("Commodity Channel Index", System.Drawing.ColorTranslator.ToOle(Color.White), System.Drawing.ColorTranslator.ToOle(Color.White))

        'add the panel for the money flow index
        nPanel = StockChartX2.AddChartPanel()

        'Add the series to the chart panel
        StockChartX2.AddIndicatorSeries(CType(50, STOCKCHARTXLib.Indicator), "Money Flow Index", CInt(nPanel), True)

        'input symbol, volume series and number of periods
        StockChartX2.IndPropStr("Money Flow Index", 1) = Symbol
        ' The volume input must name the ".volume" series added to this chart above.
        StockChartX2.IndPropStr("Money Flow Index", 2) = Symbol & ".volume"
        StockChartX2.IndPropInt("Money Flow Index", 3) = 14
        StockChartX2.SetSeriesUpDownColors("Money Flow Index", System.Drawing.ColorTranslator.ToOle(Color.White), System.Drawing.ColorTranslator.ToOle(Color.White))

        'set the current bar to the middle of the chart
        currentBar = CInt(UBound(Data) / 2 + 1)

        StockChartX2.ThreeDStyle = True

        'uptick will be green
        StockChartX2.UpColor = Color.Lime

        'down tick will be red
        StockChartX2.DownColor = Color.Red

        StockChartX2.DisplayTitles = True

        'scale on the right
        StockChartX2.ScaleAlignment = 2

        'panel positions
        StockChartX2.PanelY1(1) = 180
        StockChartX2.PanelY1(2) = 270
        StockChartX2.PanelY1(3) = 320
        StockChartX2.PanelY1(4) = 380
        StockChartX2.XGrid = True
        StockChartX2.DisplayTitles = True
        StockChartX2.RightDrawingSpacePixels = 0
        StockChartX2.HorizontalSeparators = True


        nPanel = StockChartX3.AddChartPanel()

        StockChartX3.AddSeries(Symbol & ".open", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX3.AddSeries(Symbol & ".high", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX3.AddSeries(Symbol & ".low", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX3.AddSeries(Symbol & ".close", CType(501, STOCKCHARTXLib.SeriesType), CInt(nPanel))

        'set the line color to lime  (OLE color) so that it will be displayed in the chart ok.
        StockChartX3.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)

        'add another panel to display volume series
        nPanel = StockChartX3.AddChartPanel()

        'Add volume series to the new panel, set its color and width.
        StockChartX3.AddSeries(Symbol & ".volume", CType(503, STOCKCHARTXLib.SeriesType), CInt(nPanel))
        StockChartX3.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX3.SeriesWeight(Symbol & ".volume") = 3

        'lift volume chart up a little bit
        StockChartX3.PanelY1(1) = CInt(StockChartX3.Height * 0.8)


        For i = 0 To UBound(Data) - 1
            StockChartX3.AppendValue((Symbol & ".open"), Data(i).jDate, Data(i).OpenPrice)
            StockChartX3.AppendValue((Symbol & ".high"), Data(i).jDate, Data(i).HighPrice)
            StockChartX3.AppendValue((Symbol & ".low"), Data(i).jDate, Data(i).LowPrice)
            StockChartX3.AppendValue((Symbol & ".close"), Data(i).jDate, Data(i).ClosePrice)
            StockChartX3.AppendValue((Symbol & ".volume"), Data(i).jDate, Data(i).Volume)
        Next i

        'set the current bar to the middle of the chart
        currentBar = CInt(UBound(Data) / 2 + 1)

        StockChartX3.ThreeDStyle = True

        'uptick will be green
        StockChartX3.UpColor = Color.Lime

        'down tick will be red
        StockChartX3.DownColor = Color.Red

        StockChartX3.DisplayTitles = True

        'scale on the right
        StockChartX3.RightDrawingSpacePixels = 0
        StockChartX3.ScaleAlignment = 2

        'panel positions
        StockChartX3.PanelY1(1) = 390
        ' StockChartX3 has only the price and volume panels, so only two tops are set.
        StockChartX3.PanelY1(2) = 400
        StockChartX3.XGrid = True
        StockChartX3.UpColor = Color.GreenYellow
        StockChartX3.DownColor = Color.OrangeRed

        StockChartX3.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Teal)
        StockChartX3.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Teal)

        'background and text colors
        StockChartX2.BackGradientTop = Color.Teal
        StockChartX3.ChartBackColor = Color.Black
        StockChartX3.ChartForeColor = Color.White

        'last updates to be sure everything is there
        StockChartX3.Update()
        ' StockChartX2 gets no Update earlier in this method. Its data and indicators appear only
        ' after this call.
        StockChartX2.Update()
        StockChartX1.Update()
    End Sub


    Private Sub mnuCustomIndicator_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCustomIndicator.Click
        Dim realData() As Double
        ' Any error from here on jumps to CustomIndErr and shows its description. Panels or series
        ' added before the failure are not removed.
        On Error GoTo CustomIndErr

        'add a chart panel and get the new panel id
        Dim nPanel As Long
        nPanel = StockChartX1.AddChartPanel()

        Dim sName As String
        Dim indicatorType As Long

        'use custom indicator type
        indicatorType = 63

        'number the name when custom indicators already exist
        sName = "Custom indicator"
        ' The new indicator is numbered one past the existing count. With none, the count is 1 and
        ' the name stays "Custom indicator". With one already present, the count is 2 and the name
        ' is "Custom indicator 2".
        Dim indicatorCount As Long = StockChartX1.GetIndicatorCountByType(CType(CInt(indicatorType), STOCKCHARTXLib.Indicator)) + 1

        If indicatorCount > 1 Then
            sName = sName & " " & indicatorCount
        End If

        StockChartX1.AddIndicatorSeries(CType(CInt(indicatorType), STOCKCHARTXLib.Indicator), sName, CInt(nPanel), True)

        'these indicator properties are shown at the custom indicator dialog
        StockChartX1.AddCustomIndDlgIndPropInt(sName, CType(9, STOCKCHARTXLib.ParamType), 10)
        StockChartX1.AddCustomIndDlgIndPropInt(sName, CType(8, STOCKCHARTXLib.ParamType), 12)
        StockChartX1.AddCustomIndDlgIndPropStr(sName, CType(2, STOCKCHARTXLib.ParamType), "")
        StockChartX1.AddCustomIndDlgIndPropDbl(sName, CType(32, STOCKCHARTXLib.ParamType), 16)

        'array for the indicator data
        ReDim Preserve realData(13)

        'fill indicator values with some sample values
        realData(0) = 3.5
        realData(1) = 78.98
        realData(2) = 23.97
        realData(3) = 98.54
        realData(4) = 56.87
        realData(5) = 1.4
        realData(7) = 8.9
        realData(8) = 9.32
        realData(9) = 34.87
        realData(10) = 21.8
        realData(11) = -4.78
        realData(13) = 45.12

        ' realData has 14 elements, indices 0 to 13. Elements 6 and 12 are never set, so they are
        ' sent as 0.
        StockChartX1.SetCustomIndicatorData(sName, realData, False)

        StockChartX1.Update()
        Exit Sub
CustomIndErr:
        'display the error description
        MsgBox(Err.Description, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error:")
    End Sub

    Private Sub StockChartX1_CustomIndicatorNeedData(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_CustomIndicatorNeedDataEvent) Handles StockChartX1.CustomIndicatorNeedData
        Dim realData() As Double
        ' Option Compare Text makes this match case-insensitive, so "custom indicator 2" also
        ' matches. Only the second custom indicator created by mnuCustomIndicator_Click has this
        ' name. Other custom indicators get no data from this handler.
        If eventArgs.indicatorName = "Custom indicator 2" Then
            'Re-dim the array buffer
            ReDim Preserve realData(13)

            'for the demo, generate random data values
            Randomize()
            ' If reading the property fails, that element's assignment is skipped and it keeps 0.
            ' The loop still fills the remaining elements.
            On Error Resume Next
            Dim i As Integer
            For i = 0 To 13
                ' Rnd returns a value from 0 up to but not including 1. If property 2 is 20, each
                ' value falls in [0, 20).
                realData(i) = Rnd * StockChartX1.IndPropInt("Custom Indicator 2", 2)
            Next i
            'send the indicator values to the chart
            StockChartX1.SetCustomIndicatorData(eventArgs.indicatorName, realData, True)
        End If
    End Sub

    Private Sub StockChartX1_UserDrawingComplete(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_UserDrawingCompleteEvent) Handles StockChartX1.UserDrawingComplete
        'Set the shape's fill style and send it to the back of the Z-Order
        Dim shapeName As String
        shapeName = "Test z-Order Back"
        ' Only a freshly drawn study of type 1 with exactly this name (case-insensitive under
        ' Option Compare Text) is changed. Other shapes keep their defaults.
        If eventArgs.studyType = CType(1, STOCKCHARTXLib.StudyType) And (eventArgs.name = shapeName) Then
            StockChartX1.ObjectFillStyle(shapeName, CType(604, STOCKCHARTXLib.ObjectType)) = CType(1, STOCKCHARTXLib.FillStyle)
            'negative - toward the background
            StockChartX1.ObjectZOrder(shapeName, CType(604, STOCKCHARTXLib.ObjectType)) = CType(-1, STOCKCHARTXLib.ZOrder)
        End If
    End Sub

    ' Converts a date string to a Julian date using the chart control.
    ' When the time is midnight, noon is used instead.
    Public Function GetJDate(ByVal szDate As String) As Double
        On Error GoTo GetJDateError
        Dim d As Date
        d = DateTime.Parse(szDate)
        Dim nHour As Short
        Dim nMinute As Short
        Dim nSecond As Short
        nHour = d.Hour
        nMinute = d.Minute
        nSecond = d.Second

        ' Only the hour is tested, so a date-only string becomes noon of that day, and 00:30
        ' becomes 12:30. Minutes and seconds are kept.
        If nHour = 0 Then
            nHour = 12
        End If

        szDate = StockChartX3.ToJulianDate(d.Year, d.Month, d.Day, nHour, nMinute, nSecond)
        szDate = StockChartX1.ToJulianDate(d.Year, d.Month, d.Day, nHour, nMinute, nSecond)
        GetJDate = CDbl(szDate)
        Exit Function

' The function is never assigned on this path, so an unparseable string returns 0.
GetJDateError:
        Debug.WriteLine("GetJDate Error: " & Err.Description)
    End Function

    Private Sub LogEvent(ByRef Description As String)
        ' Trimming happens before the insert, so the list holds at most 21 entries, newest first.
        ' At 20 entries nothing is removed and the new one makes 21. At 21 the oldest is dropped
        ' before the insert.
        While lstEvents.Items.Count > 20
            lstEvents.Items.RemoveAt(lstEvents.Items.Count - 1)
        End While
        lstEvents.Items.Insert(0, Description)
    End Sub

    Function OpenLoadDialog(Optional ByVal Filter As String = "") As String
        Dim d As New OpenFileDialog
        With d
            ' An empty filter falls back to the .scf filter.
            If Filter <> "" Then
                .Filter = Filter
            Else
                .Filter = "Stock Chart Files|*.scf"
            End If
            .Title = "Open"
            .CheckFileExists = True
            .InitialDirectory = Environment.GetFolderPath( _
              Environment.SpecialFolder.DesktopDirectory)
            ' The dialog result is not checked. Callers get only FileName and must tell a
            ' cancelled dialog apart themselves.
            .ShowDialog()
            .Dispose()
            OpenLoadDialog = .FileName
        End With
    End Function


    Function OpenSaveDialog(Optional ByVal Filter As String = "") As String
        Dim d As New SaveFileDialog
        With d
            If Filter <> "" Then
                .Filter = Filter
            Else
                .Filter = "Stock Chart Files|*.scf"
            End If
            .Title = "Save"
            .CheckFileExists = False
            .InitialDirectory = Environment.GetFolderPath( _
              Environment.SpecialFolder.DesktopDirectory)
            .ShowDialog()
            .Dispose()
            OpenSaveDialog = .FileName
        End With
    End Function

    Function GetColor() As Color
        Dim d As New SaveFileDialog
        With New ColorDialog
            ' The result is not checked, so on Cancel the dialog's current Color is returned.
            .ShowDialog()
            .Dispose()
            GetColor = .Color
        End With
    End Function

#End Region

    Private Sub ListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox.SelectedIndexChanged
        ListBox1.Items.Clear()
        ' ExecuteReader is called without Open, so GetEodConnection must return an open
        ' connection. A query error is not caught here and leaves ListBox1 empty, because it was
        ' cleared first.
        Dim eodCn As OleDbConnection = GetEodConnection()
        Dim SectorCommand As New OleDbCommand("SELECT company.cname, Sector.bseg FROM (company INNER JOIN Sector ON Sector.Secid = company.secid) where sector.bseg= ? order by cname asc", eodCn)
        ' OleDb binds "?" placeholders by position, not by name. This single value fills the one
        ' placeholder for the sector.
        SectorCommand.Parameters.AddWithValue("@bseg", ListBox.Text)
        Dim SectorReader As OleDbDataReader = SectorCommand.ExecuteReader
        Do While SectorReader.Read = True
            ListBox1.Items.Add(SectorReader.Item("cname"))
        Loop

        eodCn.Close()
    End Sub

    Private Sub btndtsave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndtsave.Click
        ' Any failure, including a connection error, is caught and its description is shown to
        ' the user.
        Try
            Dim PfsCn As OleDbConnection = GetPfsDBConnection()
            ' Only year, month and day are copied, so the stored value is midnight of the picked
            ' day.
            Dim dt As New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
            ' The UPDATE has no WHERE clause, so dt is set in every row of options.
            Dim dtsaveCmd As OleDbCommand = New OleDbCommand("Update options set dt= ?", PfsCn)
            dtsaveCmd.Parameters.Add("@dt", OleDbType.Date).Value = dt
            Dim dtsaveReader As OleDbDataReader = dtsaveCmd.ExecuteReader()
            dtsaveReader.Close()
            PfsCn.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error:")
        End Try
    End Sub

End Class
