' Loads one symbol's daily prices from the scandse table, plots them with indicator panels on two
' StockChartX controls, prepares the dates and symbol list for a real-time scan, and runs filter
' queries over the tascan results. Button1_Click sets LDTP to the latest scandse date, LLDTP to
' the date before it and DTP9M to 180 days before the latest date. LoadData2 then reads rows from
' DTP9M to LLDTP into the shared Data array, and LoadChart and LoadChart2 plot that array. After a
' successful LoadData2, Data ends with one unfilled slot, so both chart loops stop one short of
' its upper bound. The scan buttons build SQL and pass it to fill routines before formatting the
' list, and Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text

Imports AxSTOCKCHARTXLib
Imports STOCKCHARTXLib
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System
Imports System.Math
Imports System.Globalization
Imports System.Char
Imports System.Drawing.Color

Partial Public Class RealTimeScan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds StockChartX1 from the shared Data array: a candle panel, a volume panel, then eight
    ''' indicator panels. Panels and series are added without clearing the chart first. Any runtime
    ''' error jumps to L0 and ends the method silently, leaving the panels added so far in place and
    ''' skipping Update.
    ''' </summary>
    Private Sub LoadChart(ByRef Symbol As String)
        On Error GoTo L0
        Dim lpanel2 As UInteger
        Dim ipanel2 As Long
        Dim scxpa1 As Double
        Dim bullColor, bearColor As UInteger
        Dim index As Long
        ' Used only at the Volume Oscillator, where CShort rounds 1.9 to 2.
        scxpa1 = 1.9
        ' The up/down color calls take UInteger OLE colors, so each Color is converted through
        ' ColorTranslator.ToOle and then to UInt32. lpanel2 (green) is later passed as both the up
        ' and down color, which gives a series one color.
        bearColor = Convert.ToUInt32(ColorTranslator.ToOle(Drawing.Color.Red))
        bullColor = Convert.ToUInt32(ColorTranslator.ToOle(Drawing.Color.White))
        lpanel2 = Convert.ToUInt32(ColorTranslator.ToOle(Drawing.Color.Green))

        StockChartX1.Symbol = Symbol
        ipanel2 = StockChartX1.AddChartPanel()
        StockChartX1.AddSeries(Symbol & ".open", SeriesType.stCandleChart, ipanel2)
        StockChartX1.AddSeries(Symbol & ".high", SeriesType.stCandleChart, ipanel2)
        StockChartX1.AddSeries(Symbol & ".low", SeriesType.stCandleChart, ipanel2)
        StockChartX1.AddSeries(Symbol & ".close", SeriesType.stCandleChart, ipanel2)
        ' The four price series share one panel and are drawn as candles; only the close series is
        ' recolored.
        StockChartX1.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Drawing.Color.Lime)

        ipanel2 = StockChartX1.AddChartPanel()
        StockChartX1.AddSeries(Symbol & ".volume", SeriesType.stVolumeChart, ipanel2)
        StockChartX1.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Drawing.Color.Blue)
        StockChartX1.SeriesWeight(Symbol & ".volume") = 3
        ' Sets the Y1 edge of panel index 1 to 80% of the control height, for example 400 when the
        ' control is 500 high.
        StockChartX1.PanelY1(1) = StockChartX1.Height * 0.8

        ' Stops at UBound - 1 because LoadData2 leaves the last slot empty: 3 rows read give
        ' UBound 3, so indices 0 to 2 are plotted. Each row adds one point with the same jDate to
        ' all five series.
        For index = 0 To UBound(Data) - 1
            StockChartX1.AppendValue(Symbol & ".open", Data(index).jDate, Data(index).OpenPrice)
            StockChartX1.AppendValue(Symbol & ".high", Data(index).jDate, Data(index).HighPrice)
            StockChartX1.AppendValue(Symbol & ".low", Data(index).jDate, Data(index).LowPrice)
            StockChartX1.AppendValue(Symbol & ".close", Data(index).jDate, Data(index).ClosePrice)
            StockChartX1.AppendValue(Symbol & ".volume", Data(index).jDate, Data(index).Volume)
        Next

        ipanel2 = StockChartX1.AddChartPanel()
        ' Every indicator takes its source symbol from oScan.Text, not from Symbol. They find the
        ' price series only when Symbol equals the selected oScan item. Period values go through
        ' Val, so empty or non-numeric text becomes 0. They are concatenated into strings that
        ' late binding converts back to integers.
        StockChartX1.AddIndicatorSeries(Indicator.indMACD, "MACD", ipanel2, True)
        StockChartX1.IndPropStr("MACD", 1) = "" & oScan.Text & ""
        StockChartX1.IndPropInt("MACD", 2) = "" & Val(scxp1.Text) & ""
        StockChartX1.IndPropInt("MACD", 3) = "" & Val(scxp2.Text) & ""
        StockChartX1.IndPropInt("MACD", 4) = "" & Val(scxp3.Text) & ""
        StockChartX1.SetSeriesUpDownColors("MACD", lpanel2, lpanel2)
        ' The histogram is placed on the MACD panel and is given the same three periods, so both
        ' series line up.
        StockChartX1.AddIndicatorSeries(Indicator.indMACDHistogram, "MACD Histogram", ipanel2, False)
        StockChartX1.IndPropStr("MACD Histogram", 1) = "" & oScan.Text & ""
        StockChartX1.IndPropInt("MACD Histogram", 2) = "" & Val(scxp1.Text) & ""
        StockChartX1.IndPropInt("MACD Histogram", 3) = "" & Val(scxp2.Text) & ""
        StockChartX1.IndPropInt("MACD Histogram", 4) = "" & Val(scxp3.Text) & ""

        ipanel2 = StockChartX1.AddChartPanel()
        ' The stochastic periods come from scxp5 to scxp7, separate from the MACD inputs.
        StockChartX1.AddIndicatorSeries(Indicator.indStochasticOscillator, "Stochastic Oscillator", ipanel2, True)
        StockChartX1.IndPropStr("Stochastic Oscillator", 1) = "" & oScan.Text & ""
        StockChartX1.IndPropInt("Stochastic Oscillator", 2) = "" & Val(scxp5.Text) & ""
        StockChartX1.IndPropInt("Stochastic Oscillator", 3) = "" & Val(scxp6.Text) & ""
        StockChartX1.IndPropInt("Stochastic Oscillator", 4) = "" & Val(scxp7.Text) & ""
        StockChartX1.SetSeriesUpDownColors("Stochastic Oscillator", lpanel2, lpanel2)

        ipanel2 = StockChartX1.AddChartPanel()
        ' SMA, RSI, Williams %R, CCI and MFI all share indperiod.Text, which is not passed through
        ' Val. Non-numeric text raises a conversion error that jumps to L0, so the remaining
        ' panels are not built.
        StockChartX1.AddIndicatorSeries(Indicator.indSimpleMovingAverage, "Simple Moving Average", ipanel2, True)
        ' SMA and RSI read the close series by name. The other indicators are given only the bare
        ' symbol.
        StockChartX1.IndPropStr("Simple Moving Average", 1) = "" & oScan.Text & ".close"
        StockChartX1.IndPropInt("Simple Moving Average", 2) = "" & indperiod.Text & ""
        ' Red is passed first as the down color and white second as the up color, which is the
        ' reverse of the bull/bear order in which they are declared.
        StockChartX1.SetSeriesUpDownColors("Simple Moving Average", bearColor, bullColor)

        ipanel2 = StockChartX1.AddChartPanel()
        StockChartX1.AddIndicatorSeries(Indicator.indRelativeStrengthIndex, "Relative Strength Index", ipanel2, True)
        StockChartX1.IndPropStr("Relative Strength Index", 1) = "" & oScan.Text & ".close"
        StockChartX1.IndPropInt("Relative Strength Index", 2) = "" & indperiod.Text & ""
        StockChartX1.SetSeriesUpDownColors("Relative Strength Index", bearColor, bullColor)

        ipanel2 = StockChartX1.AddChartPanel()
        StockChartX1.AddIndicatorSeries(Indicator.indWilliamsPctR, "Williams%R", ipanel2, True)
        StockChartX1.IndPropStr("Williams%R", 1) = "" & oScan.Text & ""
        StockChartX1.IndPropInt("Williams%R", 2) = "" & indperiod.Text & ""
        StockChartX1.SetSeriesUpDownColors("Williams%R", bearColor, bullColor)

        ipanel2 = StockChartX1.AddChartPanel()
        StockChartX1.AddIndicatorSeries(Indicator.indCommodityChannelIndex, "Commodity Channel Index", ipanel2, True)
        StockChartX1.IndPropStr("Commodity Channel Index", 1) = "" & oScan.Text & ""
        StockChartX1.IndPropInt("Commodity Channel Index", 2) = "" & indperiod.Text & ""
        StockChartX1.SetSeriesUpDownColors("Commodity Channel Index", bearColor, bullColor)

        ipanel2 = StockChartX1.AddChartPanel()
        StockChartX1.AddIndicatorSeries(Indicator.indMoneyFlowIndex, "Money Flow Index", ipanel2, True)
        StockChartX1.IndPropStr("Money Flow Index", 1) = "" & oScan.Text & ""
        ' MFI takes two string inputs, the price symbol and its volume series, so its period moves
        ' to property index 3.
        StockChartX1.IndPropStr("Money Flow Index", 2) = "" & oScan.Text & ".volume"
        StockChartX1.IndPropInt("Money Flow Index", 3) = "" & indperiod.Text & ""
        StockChartX1.SetSeriesUpDownColors("Money Flow Index", bearColor, bullColor)

        ipanel2 = StockChartX1.AddChartPanel()
        StockChartX1.AddIndicatorSeries(Indicator.indVolumeOscillator, "Volume Oscillator", ipanel2, True)
        StockChartX1.IndPropStr("Volume Oscillator", 1) = "" & oScan.Text & ".volume"
        ' Property 2 is fixed at 7, property 3 comes from scxp8.Text, and property 4 is scxpa1
        ' rounded to 2.
        StockChartX1.IndPropInt("Volume Oscillator", 2) = 7
        StockChartX1.IndPropInt("Volume Oscillator", 3) = "" & scxp8.Text & ""
        StockChartX1.IndPropInt("Volume Oscillator", 4) = CShort(scxpa1)
        StockChartX1.SetSeriesUpDownColors("Volume Oscillator", lpanel2, lpanel2)

        ' Points currentBar just past the middle of Data; with UBound 10 this gives 6. LoadChart2
        ' writes the same field, so whichever runs last wins.
        currentBar = UBound(Data) / 2 + 1
        StockChartX1.ThreeDStyle = True
        StockChartX1.UpColor = Color.Lime
        StockChartX1.DownColor = Color.Red
        StockChartX1.DisplayTitles = True
        StockChartX1.ScaleAlignment = 2
        ' Update runs only after every series and property is set, and only on the error-free
        ' path.
        StockChartX1.Update()
' Reached both after Update and after an error; nothing follows, so the method just returns.
L0:
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Fills the shared Data array with scandse rows for one code between DTP9M and LLDTP, oldest
    ''' first, and returns True on success. Returns False if reading fails, after closing the reader
    ''' and connection.
    ''' </summary>
    Private Function LoadData2(ByRef symbol As String) As Boolean
        Dim sCommand As OleDbCommand
        Dim oConnection As OleDbConnection
        Dim oReader As OleDbDataReader
        Dim fd11, bd11 As DateTime

        ' Only the date parts are kept, so the parameters compare at midnight. BETWEEN includes
        ' both ends, but a row on the end date with a later time of day falls outside.
        fd11 = New DateTime(DTP9M.Value.Year, DTP9M.Value.Month, DTP9M.Value.Day)
        bd11 = New DateTime(LLDTP.Value.Year, LLDTP.Value.Month, LLDTP.Value.Day)

        oConnection = GetArcDataConnection()
        ' OleDb parameters are positional, so the Add calls must stay in code, start, end order;
        ' the @ names are not matched.
        sCommand = New OleDbCommand("SELECT * FROM scandse where code = ? and dt between ? and ? order by dt asc", oConnection)
        ' A Nothing symbol is sent as an empty string, which matches no code.
        sCommand.Parameters.AddWithValue("@code", If(symbol, ""))
        sCommand.Parameters.Add("@fd", OleDbType.Date).Value = fd11
        sCommand.Parameters.Add("@bd", OleDbType.Date).Value = bd11
        oReader = sCommand.ExecuteReader()

        ' The handler is armed only after ExecuteReader, so connection or query failures propagate
        ' to the caller instead of returning False.
        On Error GoTo L0
        ' Starts with one empty slot. Each row fills the last slot and then grows the array by
        ' one, so n rows give UBound n with the final slot unfilled.
        ReDim Data(0)

        While oReader.Read()
            ' The dt value reaches GetJDate as a string. A parse failure there yields 0 rather
            ' than an error.
            Data(UBound(Data)).jDate = GetJDate(oReader.Item("dt"))
            Data(UBound(Data)).OpenPrice = oReader.Item("op")
            Data(UBound(Data)).HighPrice = oReader.Item("hp")
            Data(UBound(Data)).LowPrice = oReader.Item("lp")
            Data(UBound(Data)).ClosePrice = oReader.Item("cp")
            ' A DBNull in any column fails conversion and jumps to L0. Data then keeps the rows
            ' already read plus a partly filled last slot.
            Data(UBound(Data)).Volume = oReader.Item("vol")
            ReDim Preserve Data(UBound(Data) + 1)
        End While

        oConnection.Close()
        Return True

L0:
        oReader.Close()
        oConnection.Close()
        Return False
    End Function

    ''' <summary>
    ''' Does what LoadChart does, but on StockChartX2 and with only the price, volume, MACD and
    ''' stochastic panels. It has the same dependence on Data, on oScan.Text and on the L0 error
    ''' exit.
    ''' </summary>
    Private Sub LoadChart2(ByRef Symbol As String)
        On Error GoTo L0
        Dim lpanel2 As UInteger
        Dim ipanel2 As Long
        Dim bullColor, bearColor As UInteger
        Dim index As Long
        bearColor = Convert.ToUInt32(ColorTranslator.ToOle(Drawing.Color.Red))
        bullColor = Convert.ToUInt32(ColorTranslator.ToOle(Drawing.Color.White))
        lpanel2 = Convert.ToUInt32(ColorTranslator.ToOle(Drawing.Color.Green))

        StockChartX2.Symbol = Symbol
        ipanel2 = StockChartX2.AddChartPanel()
        StockChartX2.AddSeries(Symbol & ".open", SeriesType.stCandleChart, ipanel2)
        StockChartX2.AddSeries(Symbol & ".high", SeriesType.stCandleChart, ipanel2)
        StockChartX2.AddSeries(Symbol & ".low", SeriesType.stCandleChart, ipanel2)
        StockChartX2.AddSeries(Symbol & ".close", SeriesType.stCandleChart, ipanel2)
        StockChartX2.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Drawing.Color.Lime)

        ipanel2 = StockChartX2.AddChartPanel()
        StockChartX2.AddSeries(Symbol & ".volume", SeriesType.stVolumeChart, ipanel2)
        StockChartX2.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Drawing.Color.Blue)
        StockChartX2.SeriesWeight(Symbol & ".volume") = 3
        StockChartX2.PanelY1(1) = StockChartX2.Height * 0.8

        ' The same bound as LoadChart skips the unfilled last slot of Data.
        For index = 0 To UBound(Data) - 1
            StockChartX2.AppendValue(Symbol & ".open", Data(index).jDate, Data(index).OpenPrice)
            StockChartX2.AppendValue(Symbol & ".high", Data(index).jDate, Data(index).HighPrice)
            StockChartX2.AppendValue(Symbol & ".low", Data(index).jDate, Data(index).LowPrice)
            StockChartX2.AppendValue(Symbol & ".close", Data(index).jDate, Data(index).ClosePrice)
            StockChartX2.AppendValue(Symbol & ".volume", Data(index).jDate, Data(index).Volume)
        Next

        ipanel2 = StockChartX2.AddChartPanel()
        StockChartX2.AddIndicatorSeries(Indicator.indMACD, "MACD", ipanel2, True)
        StockChartX2.IndPropStr("MACD", 1) = "" & oScan.Text & ""
        StockChartX2.IndPropInt("MACD", 2) = "" & Val(scxp1.Text) & ""
        StockChartX2.IndPropInt("MACD", 3) = "" & Val(scxp2.Text) & ""
        StockChartX2.IndPropInt("MACD", 4) = "" & Val(scxp3.Text) & ""
        StockChartX2.SetSeriesUpDownColors("MACD", lpanel2, lpanel2)
        StockChartX2.AddIndicatorSeries(Indicator.indMACDHistogram, "MACD Histogram", ipanel2, False)
        StockChartX2.IndPropStr("MACD Histogram", 1) = "" & oScan.Text & ""
        StockChartX2.IndPropInt("MACD Histogram", 2) = "" & Val(scxp1.Text) & ""
        StockChartX2.IndPropInt("MACD Histogram", 3) = "" & Val(scxp2.Text) & ""
        StockChartX2.IndPropInt("MACD Histogram", 4) = "" & Val(scxp3.Text) & ""

        ipanel2 = StockChartX2.AddChartPanel()
        StockChartX2.AddIndicatorSeries(Indicator.indStochasticOscillator, "Stochastic Oscillator", ipanel2, True)
        StockChartX2.IndPropStr("Stochastic Oscillator", 1) = "" & oScan.Text & ""
        StockChartX2.IndPropInt("Stochastic Oscillator", 2) = "" & Val(scxp5.Text) & ""
        StockChartX2.IndPropInt("Stochastic Oscillator", 3) = "" & Val(scxp6.Text) & ""
        StockChartX2.IndPropInt("Stochastic Oscillator", 4) = "" & Val(scxp7.Text) & ""
        StockChartX2.SetSeriesUpDownColors("Stochastic Oscillator", lpanel2, lpanel2)

        ' Overwrites the currentBar value that LoadChart sets.
        currentBar = UBound(Data) / 2 + 1
        StockChartX2.ThreeDStyle = True
        StockChartX2.UpColor = Color.Lime
        StockChartX2.DownColor = Color.Red
        StockChartX2.DisplayTitles = True
        StockChartX2.ScaleAlignment = 2
        StockChartX2.Update()
L0:
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Converts a date string to the chart's Julian date number using StockChartX1's converter,
    ''' even for data shown on StockChartX2.
    ''' </summary>
    Function GetJDate(ByVal szDate As String) As Double
        On Error GoTo L0
        Dim MyDateTime As DateTime
        Dim bHours As Int16
        Dim myMin, mySec As Int16

        ' DateTime.Parse uses the current culture, so the date text must be in that culture's
        ' format.
        MyDateTime = DateTime.Parse(szDate)

        bHours = MyDateTime.Hour
        myMin = MyDateTime.Minute
        mySec = MyDateTime.Second

        ' Hour 0 is sent as hour 12, so a date-only value such as one stored at 00:00:00 becomes
        ' 12:00:00. 00:30 becomes 12:30 in the same way.
        If bHours = 0 Then
            bHours = 12
        End If

        ' The Double result is stored in the String parameter and converted back to Double on
        ' return.
        szDate = StockChartX1.ToJulianDate(
            MyDateTime.Year, MyDateTime.Month, MyDateTime.Day, bHours, myMin, mySec)
        Return szDate

' After logging, the function falls off its end and returns 0.
L0:
        Debug.WriteLine("GetJDate Error: " & Err.Description)
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The checks run in order; the first one that fails shows its message and nothing else
        ' runs.
        If dt.Text = "" Then
            MsgBox("Please check internet connetion", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Market Today 7.0")
        ElseIf Val(scp1.Text) <> Val(verify1.Text) Then
            MsgBox("Unauthorized", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Market Today 7.0")
        ElseIf Val(scp2.Text) <> Val(verifyEod.Text) Then
            MsgBox("Unauthorized", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Market Today 7.0")
        ElseIf ScanDseDt.Value < iEodDt.Value Then
            MsgBox("Please make sure that you have updated EOD Data before attempting to realtime Scan", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Market Today 7 Pro")
        ElseIf EqDt.Value = iEodDt.Value Then
            MsgBox("Please try after sometimes", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Market Today 7 Pro")
        Else
            oScan.Items.Clear()

            Dim oConnection As OleDbConnection
            Dim sCommand, vCommand, dCommand As OleDbCommand
            Dim oReader, oReader2, oReader3 As OleDbDataReader
            Dim Bd1 As DateTime
            ' Create New Connection using Provider
            oConnection = GetArcDataConnection()

            'Command
            sCommand = New OleDbCommand("SELECT * FROM scandse where dt in (select top 1 dt from scandse order by dt desc) ORDER BY code", oConnection)
            oReader = sCommand.ExecuteReader

            While oReader.Read
                oScan.Items.Add(oReader.Item("code"))
            End While
            ' Returns at most one row, the latest date. If the table is empty, LDTP keeps its
            ' previous value.
            vCommand = New OleDbCommand("SELECT top 1 dt from scandse where dt in (select top 1 dt from scandse group by dt order by dt desc) order by dt asc", oConnection)
            oReader2 = vCommand.ExecuteReader
            While oReader2.Read
                ' Format with an empty format string gives general date text, which is converted
                ' back to a date when assigned to Value.
                LDTP.Value = Format(oReader2.Item("dt"), "")
                LDTP.Refresh()
            End While

            Bd1 = New DateTime(LDTP.Value.Year, LDTP.Value.Month, LDTP.Value.Day)
            ' Finds the latest date strictly before the newest one. LLDTP becomes the end of
            ' LoadData2's range, so charts exclude the newest date's rows.
            dCommand = New OleDbCommand("SELECT top 1 dt from scandse where dt < ? order by dt desc", oConnection)
            dCommand.Parameters.Add("@dt", OleDbType.Date).Value = Bd1
            oReader3 = dCommand.ExecuteReader

            While oReader3.Read
                LLDTP.Value = Format(oReader3.Item("dt"), "")
                LLDTP.Refresh()
            End While
            oConnection.Close()
            ' The start of LoadData2's range: 180 days before the newest scandse date.
            DTP9M.Value = Bd1.AddDays(-180)
            DTP9M.Refresh()

            Dim EodConnection As OleDbConnection
            Dim sql As String
            Dim comand As OleDbCommand
            Dim i As Integer
            EodConnection = GetEodConnection()
            ' Empties tascan before ListBoxoScan runs. The deleted-row count in i is not used.
            sql = "delete * from tascan"
            comand = New OleDb.OleDbCommand(sql, EodConnection)

            i = comand.ExecuteNonQuery

            ' Because the Try catches everything, EodConnection is closed even when ListBoxoScan
            ' throws.
            Try
                ProgressBar1.Value = 0
                ' Any exception from ListBoxoScan is caught here and shown in a message.
                ListBoxoScan()

            Catch exp As Exception
                MsgBox(exp.Message, MsgBoxStyle.Exclamation, "Market Today")
            End Try
            EodConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Lists codes whose macdhistogram is positive while macdhistogramtwo is negative, on the
    ''' latest dse date. The company and sector tables are read from eod.mdb in the startup folder
    ''' through an inline database path in the FROM clause.
    ''' </summary>
    Private Sub macdbuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles macdbuy.Click
        Dim sCommand As String

        'Formating'
        sCommand = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, company.secid, sector.bseg, sector.pelimit from ((tascan inner join dse on tascan.code = dse.code) inner join ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) on tascan.code = company.cname) inner join ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[sector]) on company.secid=sector.secid where macdhistogram>0 and macdhistogramtwo<0 and dt=(select max(dt) from dse) order by tascan.code asc"

        'SCAN DATA'
        Call FillMACDScan(sCommand) 'ListBox

        'MAKE LISTBOX'
        Call FormatListBuy()
    End Sub

    ''' <summary>
    ''' Same query as macdbuy with the histogram signs reversed: macdhistogram negative and
    ''' macdhistogramtwo positive. The result is formatted by FormatListSell.
    ''' </summary>
    Private Sub MACDSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MACDSell.Click
        Dim sCommand As String

        'Formating'
        sCommand = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, company.secid, sector.bseg, sector.pelimit from ((tascan inner join dse on tascan.code = dse.code) inner join ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) on tascan.code = company.cname) inner join ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[sector]) on company.secid=sector.secid where macdhistogram<0 and macdhistogramtwo>0 and dt=(select max(dt) from dse) order by tascan.code asc"

        'SCAN DATA'
        Call FillMACDScan(sCommand) 'ListBox

        'MAKE LISTBOX'
        Call FormatListSell()
    End Sub

    ''' <summary>
    ''' Lists codes whose rsi lies within the two bounds entered, inclusive, on the latest dse date.
    ''' Unlike the MACD queries, this one omits sector.pelimit and uses FillScan and FormatList.
    ''' </summary>
    Private Sub cmdRSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRSI.Click
        Dim sCommand, x, z As String
        ' Val plus invariant formatting puts only numbers into the SQL, always with a dot for
        ' decimals. For example "30.5" stays "30.5" even under a comma-decimal culture, and
        ' non-numeric text becomes "0".
        x = Val(rsi1.Text).ToString(CultureInfo.InvariantCulture)
        z = Val(rsi2.Text).ToString(CultureInfo.InvariantCulture)


        'Formating'
        sCommand = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, company.secid, sector.bseg from ((tascan inner join dse on tascan.code = dse.code) inner join ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) on tascan.code = company.cname) inner join ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[sector]) on company.secid=sector.secid where rsi between " & x & " and " & z & " and dt=(select max(dt) from dse) order by tascan.code asc"

        'SCAN DATA'
        Call FillScan(sCommand) 'ListBox

        'MAKE LISTBOX'
        Call FormatList()
    End Sub
End Class
