' Loads a symbol's daily bars from the dse table into the shared Data array and draws them into
' two chart controls, over two date ranges. StockChartX1 gets price, volume and a full stack of
' indicator panels, and StockChartX2 gets price, volume, MACD and stochastic panels. Each LoadData
' call overwrites Data, so its matching LoadChart must run before the next load. Clicking a row in
' lvindscan fills the report and text views and charts that company through LoadData3 and
' LoadChart3. Button1 sets the date pickers from the newest scan dates in scandse, then empties
' tascan and runs ListBoxoScan.
Imports System.Data.OleDb

Partial Public Class IndicatorsScan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Positions and widths follow Panel3, while heights come from the controls' current sizes.
    ''' Panel2 sits below Panel3 at the same width, and the tab control fills the rest of the form
    ''' to the right, 20 pixels down. For example, a 1000-wide form with a 200-wide Panel3 gives a
    ''' tab control 798 wide, a list view 778 wide and a chart 788 wide.
    ''' </summary>
    Private Sub Form_Resize()
        Panel2.Width = Panel3.Width
        TabControl1.Width = Me.Width - Panel2.Width - 2
        Panel3.Location = New Point(0, 0)
        Panel2.Location = New Point(0, Panel3.Height)
        TabControl1.Location = New Point(Panel3.Width, 20)
        lvindscan.Height = TabControl1.Height - 15
        lvindscan.Width = TabControl1.Width - 20
        StockChartX1.Height = TabControl1.Height - 20
        StockChartX1.Width = TabControl1.Width - 10
        StockChartX1.Location = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' Both charts are cleared first so the new symbol's series are not added beside the old ones.
    ''' The DateTimePicker to DateTimePicker2 range is drawn in StockChartX1, then the
    ''' DateTimePicker to DateTimePicker1 range in StockChartX2. Each LoadChart call must directly
    ''' follow its LoadData call, because both loads write the same Data array.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()
        StockChartX2.ClearAllSeries()
        StockChartX2.RemoveAllSeries()
        ' On failure both charts stay empty, and neither the second load nor getsxval runs.
        If Not LoadData("" & ListBox1.Text & "") Then
            MsgBox("Couldn't load " & ListBox1.Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Exit Sub
        End If

        LoadChart("" & ListBox1.Text & "")
        ' A failure here leaves StockChartX1 drawn but skips StockChartX2 and getsxval.
        If Not LoadData2("" & ListBox1.Text & "") Then
            MsgBox("Couldn't load " & ListBox1.Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Exit Sub
        End If

        LoadChart2("" & ListBox1.Text & "")
        getsxval()
    End Sub

    ''' <summary>
    ''' The company code for every query is the first subitem of the first selected row.
    ''' </summary>
    Private Sub lvindscan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvindscan.Click
        ' Single quotes in the code are doubled so that a code containing an apostrophe stays
        ' inside the SQL string literal.
        Dim FPrSQL As String = "Select * from financialreport where cname = '" & Replace(lvindscan.SelectedItems(0).SubItems(0).Text, "'", "''") & "' order by cname asc"
        Dim qrSQL As String = "Select * from quarterlyreport where cname = '" & Replace(lvindscan.SelectedItems(0).SubItems(0).Text, "'", "''") & "' order by yr desc"
        ' Joins the company table from eod.mdb in the application folder with dse. It yields ape
        ' as closing price over aeps, pe as closing price over eps, and mp as the closing price
        ' itself.
        Dim lnSQL As String = "Select company.*, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, dse.cp as mp from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=<password>].[company]) INNER JOIN Dse ON Dse.code = Company.cname) where cname = '" & Replace(lvindscan.SelectedItems(0).SubItems(0).Text, "'", "''") & "'"
        ' The report and text views are filled before the bars are loaded, so they still update
        ' when LoadData3 fails below.
        FillFP(FPrSQL)
        FillTextBox(lnSQL)
        FillQR(qrSQL)
        ' Only StockChartX1 is cleared here; StockChartX2 keeps whatever the last list-box
        ' selection drew.
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()

        If Not LoadData3("" & lvindscan.SelectedItems(0).SubItems(0).Text & "") Then
            MsgBox("Couldn't load " & lvindscan.SelectedItems(0).SubItems(0).Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Exit Sub
        End If


        ' A ListViewItem's Text is the same as its first subitem's text, so this is the same code
        ' that LoadData3 received.
        LoadChart3("" & lvindscan.SelectedItems(0).Text & "")

    End Sub

#Region "SXSection"
    ''' <summary>
    ''' Reads the bars between the DateTimePicker and DateTimePicker2 dates into Data in ascending
    ''' date order. Any error after the On Error line, including a field that fails to convert
    ''' inside the loop, returns False. In that case Data may hold only part of the bars. Errors
    ''' raised before that line, such as while opening the connection, reach the caller instead.
    ''' </summary>
    Private Function LoadData(ByRef symbol As String) As Boolean
        Dim OleDBcmd As OleDbCommand
        Dim oleDBcnn As OleDbConnection
        Dim oleDBdtr As OleDbDataReader
        ' Only the date part of each picker is kept, so both ends of the BETWEEN range are at
        ' midnight. A row stamped later in the day on tDate falls outside the range.
        Dim fDate As Date = New Date(DateTimePicker.Value.Year, DateTimePicker.Value.Month, DateTimePicker.Value.Day)
        Dim tDate As Date = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        oleDBcnn = GetArcdataConnection()

        ' OleDb parameters are matched by position, not by their @ names, so the three Add calls
        ' must stay in the order of the question marks.
        OleDBcmd = New OleDbCommand("SELECT * FROM dse where code = ? and dt between ? and ? order by dt asc", oleDBcnn)
        OleDBcmd.Parameters.Add("@code", OleDbType.VarWChar).Value = symbol
        OleDBcmd.Parameters.Add("@fdate", OleDbType.Date).Value = fDate
        OleDBcmd.Parameters.Add("@tdate", OleDbType.Date).Value = tDate

        On Error GoTo LoadError
        oleDBdtr = OleDBcmd.ExecuteReader()

        'load bar data in array
        ' Data always ends with one empty slot, because the array grows after each row is filled.
        ' For 3 rows UBound is 3 and slots 0 to 2 hold bars, so readers stop at UBound(Data) - 1.
        ' With no rows, Data(0) stays empty and no bars are drawn.
        ReDim Data(0)
        Do While oleDBdtr.Read()
            ' The date field goes through GetJDate, so each bar is stored with the chart's Julian
            ' value rather than a Date. If parsing fails, that value is 0.
            Data(UBound(Data)).jDate = GetJDate(oleDBdtr("dt"))

            Data(UBound(Data)).OpenPrice = oleDBdtr("op")

            Data(UBound(Data)).HighPrice = oleDBdtr("hp")

            Data(UBound(Data)).LowPrice = oleDBdtr("lp")
            Data(UBound(Data)).ClosePrice = oleDBdtr("cp")
            Data(UBound(Data)).Volume = oleDBdtr("vol")

            ReDim Preserve Data(UBound(Data) + 1)
        Loop

        oleDBcnn.Close()

        Return True
' Return True leaves before this label, so it is reached only through the On Error jump, and both
' exits close the connection.
LoadError:
        oleDBcnn.Close()
        Return False
    End Function

    ''' <summary>
    ''' Builds StockChartX1 from Data: one panel with open, high, low and close series, a volume
    ''' panel, then one panel per indicator. Series names are the symbol plus a suffix, and the
    ''' indicators find their inputs through those names. Any error jumps to ErrHandler and skips
    ''' every later step, including Update, which leaves a partly built chart.
    ''' </summary>
    Private Sub LoadChart(ByRef Symbol As String)
        On Error GoTo ErrHandler
        Dim lRow As Long, i_GraphPanel As Long
        ' Used only as property 4 of the Volume Oscillator, where it is converted to an integer.
        Dim Height As Double = 1.9
        Dim crUp As UInteger
        Dim crDown As UInteger
        Dim crBgnd As UInteger

        ' crUp (red), crDown (green) and crBgnd (white) color the indicator series only. The bar
        ' up and down colors are set separately at the end.
        crUp = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red))
        crBgnd = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.White))

        'assign color visualcode to crDown
        crDown = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Green))

        'assign symbol
        StockChartX1.Symbol = Symbol

        i_GraphPanel = StockChartX1.AddChartPanel()
        StockChartX1.AddSeries("" & Symbol & ".open", CType(501, STOCKCHARTXLib.SeriesType), i_GraphPanel)
        StockChartX1.AddSeries("" & Symbol & ".high", CType(501, STOCKCHARTXLib.SeriesType), i_GraphPanel)
        StockChartX1.AddSeries("" & Symbol & ".low", CType(501, STOCKCHARTXLib.SeriesType), i_GraphPanel)
        StockChartX1.AddSeries("" & Symbol & ".close", CType(501, STOCKCHARTXLib.SeriesType), i_GraphPanel)

        StockChartX1.SeriesColor(Symbol & ".close") = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Lime)

        'add volume chart panel
        i_GraphPanel = StockChartX1.AddChartPanel()
        StockChartX1.AddSeries("" & Symbol & ".volume", CType(503, STOCKCHARTXLib.SeriesType), i_GraphPanel)
        StockChartX1.SeriesColor(Symbol & ".volume") = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Blue)
        StockChartX1.SeriesWeight(Symbol & ".volume") = 3
        'PanelY1
        StockChartX1.PanelY1(1) = StockChartX1.Height * 0.8

        ' Each bar appends the same date to all five series, which keeps them aligned point for
        ' point.
        For lRow = 0 To UBound(Data) - 1


            StockChartX1.AppendValue(Symbol & ".open", Data(lRow).jDate, Data(lRow).OpenPrice)

            StockChartX1.AppendValue(Symbol & ".high", Data(lRow).jDate, Data(lRow).HighPrice)

            StockChartX1.AppendValue(Symbol & ".low", Data(lRow).jDate, Data(lRow).LowPrice)

            StockChartX1.AppendValue(Symbol & ".close", Data(lRow).jDate, Data(lRow).ClosePrice)

            StockChartX1.AppendValue(Symbol & ".volume", Data(lRow).jDate, Data(lRow).Volume)

        Next lRow

        'add indicators
        i_GraphPanel = StockChartX1.AddChartPanel()
        ' The MACD and its histogram share one panel and read their periods from scxp1 to scxp3.
        ' Val turns text such as "12abc" into 12 and blank text into 0. That number is then passed
        ' as a string and converted back by the integer property.
        StockChartX1.AddIndicatorSeries(CType(19, STOCKCHARTXLib.Indicator), "MACD", i_GraphPanel, True)
        StockChartX1.IndPropStr("MACD", 1) = "" & ListBox1.Text & ""
        StockChartX1.IndPropInt("MACD", 2) = "" & Val(scxp1.Text) & ""
        StockChartX1.IndPropInt("MACD", 3) = "" & Val(scxp2.Text) & ""
        StockChartX1.IndPropInt("MACD", 4) = "" & Val(scxp3.Text) & ""
        StockChartX1.SetSeriesUpDownColors("MACD", crDown, crDown)
        ' The histogram takes the same three periods as the MACD, so both follow the same text
        ' boxes.
        StockChartX1.AddIndicatorSeries(CType(62, STOCKCHARTXLib.Indicator), "MACD Histogram", i_GraphPanel, False)
        StockChartX1.IndPropStr("MACD Histogram", 1) = "" & ListBox1.Text & ""
        StockChartX1.IndPropInt("MACD Histogram", 2) = "" & Val(scxp1.Text) & ""
        StockChartX1.IndPropInt("MACD Histogram", 3) = "" & Val(scxp2.Text) & ""
        StockChartX1.IndPropInt("MACD Histogram", 4) = "" & Val(scxp3.Text) & ""

        'add panel for stochastic oscillator
        i_GraphPanel = StockChartX1.AddChartPanel()
        ' The stochastic periods come from scxp5 to scxp7, again through Val, so non-numeric text
        ' becomes 0 instead of raising an error.
        StockChartX1.AddIndicatorSeries(CType(56, STOCKCHARTXLib.Indicator), "Stochastic Oscillator", i_GraphPanel, True)
        StockChartX1.IndPropStr("Stochastic Oscillator", 1) = "" & ListBox1.Text & ""
        StockChartX1.IndPropInt("Stochastic Oscillator", 2) = "" & Val(scxp5.Text) & ""
        StockChartX1.IndPropInt("Stochastic Oscillator", 3) = "" & Val(scxp6.Text) & ""
        StockChartX1.IndPropInt("Stochastic Oscillator", 4) = "" & Val(scxp7.Text) & ""

        StockChartX1.SetSeriesUpDownColors("Stochastic Oscillator", crDown, crDown)

        'add panel for simple moving average(close)
        i_GraphPanel = StockChartX1.AddChartPanel()

        ' These input names use ListBox1.Text rather than Symbol, and they match only because the
        ' list-box handler passes that same text. SMA and RSI read the ".close" series by name,
        ' while most other indicators take the bare symbol.
        StockChartX1.AddIndicatorSeries(CType(0, STOCKCHARTXLib.Indicator), "Simple Moving Average", i_GraphPanel, True)
        StockChartX1.IndPropStr("Simple Moving Average", 1) = "" & ListBox1.Text & ".close"
        ' indperiod.Text is passed without Val. Text that cannot convert to an integer raises an
        ' error, so this panel and every later one, plus Update, are skipped.
        StockChartX1.IndPropInt("Simple Moving Average", 2) = "" & indperiod.Text & ""

        StockChartX1.SetSeriesUpDownColors("Simple Moving Average", crUp, crBgnd)

        'add panel for Relative Strength Index(RSI)

        i_GraphPanel = StockChartX1.AddChartPanel()

        StockChartX1.AddIndicatorSeries(CType(54, STOCKCHARTXLib.Indicator), "Relative Strength Index", i_GraphPanel, True)
        StockChartX1.IndPropStr("Relative Strength Index", 1) = "" & ListBox1.Text & ".close"
        StockChartX1.IndPropInt("Relative Strength Index", 2) = "" & indperiod.Text & ""
        StockChartX1.SetSeriesUpDownColors("Relative Strength Index", crUp, crBgnd)

        'add panel for Williams %R
        i_GraphPanel = StockChartX1.AddChartPanel()

        StockChartX1.AddIndicatorSeries(CType(8, STOCKCHARTXLib.Indicator), "Williams%R", i_GraphPanel, True)
        StockChartX1.IndPropStr("Williams%R", 1) = "" & ListBox1.Text & ""
        StockChartX1.IndPropInt("Williams%R", 2) = "" & indperiod.Text & ""
        StockChartX1.SetSeriesUpDownColors("Williams%R", crUp, crBgnd)

        'add panel for Commodity Channel Index (CCI)
        i_GraphPanel = StockChartX1.AddChartPanel()

        StockChartX1.AddIndicatorSeries(CType(33, STOCKCHARTXLib.Indicator), "Commodity Channel Index", i_GraphPanel, True)
        StockChartX1.IndPropStr("Commodity Channel Index", 1) = "" & ListBox1.Text & ""
        StockChartX1.IndPropInt("Commodity Channel Index", 2) = "" & indperiod.Text & ""
        StockChartX1.SetSeriesUpDownColors("Commodity Channel Index", crUp, crBgnd)

        'add panel for Money Flow Index (MFI)
        i_GraphPanel = StockChartX1.AddChartPanel()

        ' Money Flow Index takes two inputs: the symbol and the symbol's ".volume" series added
        ' above.
        StockChartX1.AddIndicatorSeries(CType(50, STOCKCHARTXLib.Indicator), "Money Flow Index", i_GraphPanel, True)
        StockChartX1.IndPropStr("Money Flow Index", 1) = "" & ListBox1.Text & ""
        StockChartX1.IndPropStr("Money Flow Index", 2) = "" & ListBox1.Text & ".volume"
        StockChartX1.IndPropInt("Money Flow Index", 3) = "" & indperiod.Text & ""
        StockChartX1.SetSeriesUpDownColors("Money Flow Index", crUp, crBgnd)

        'add panel for Volume Oscillator
        i_GraphPanel = StockChartX1.AddChartPanel()

        StockChartX1.AddIndicatorSeries(CType(10, STOCKCHARTXLib.Indicator), "Volume Oscillator", i_GraphPanel, True)
        StockChartX1.IndPropStr("Volume Oscillator", 1) = "" & ListBox1.Text & ".volume"
        ' Property 2 is fixed at 7 and property 3 comes from scxp8. Height (1.9) is rounded to 2
        ' when converted for property 4.
        StockChartX1.IndPropInt("Volume Oscillator", 2) = 7
        StockChartX1.IndPropInt("Volume Oscillator", 3) = "" & scxp8.Text & ""
        StockChartX1.IndPropInt("Volume Oscillator", 4) = Height
        StockChartX1.SetSeriesUpDownColors("Volume Oscillator", crDown, crDown)


        'update chart
        currentBar = (UBound(Data) / 2) + 1

        StockChartX1.ThreeDStyle = True
        StockChartX1.UpColor = Color.Lime
        StockChartX1.DownColor = Color.Red
        StockChartX1.DisplayTitles = True
        StockChartX1.ScaleAlignment = 2
        StockChartX1.Update()

' Normal completion also falls through this label, where the trailing statement only changes error
' handling before the Sub ends.
ErrHandler:
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Load Data Array from recordset
    ''' </summary>
    ''' <param name="symbol">Symbol to load</param>
    ''' <returns>True if successful, False if not</returns>
    ''' <remarks></remarks>
    Private Function LoadData2(ByRef symbol As String) As Boolean
        Dim OleDBcmd As OleDbCommand
        Dim oleDBcnn As OleDbConnection
        Dim oleDBdtr As OleDbDataReader
        Dim fDate As Date = New Date(DateTimePicker.Value.Year, DateTimePicker.Value.Month, DateTimePicker.Value.Day)
        ' The range starts at the same DateTimePicker date as LoadData but ends at
        ' DateTimePicker1. Button1 sets DateTimePicker1 to the scan date just before the one in
        ' DateTimePicker2.
        Dim tDate As Date = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)

        'open arc connection
        oleDBcnn = GetArcdataConnection()

        'query to database
        OleDBcmd = New OleDbCommand("SELECT * FROM dse where code = ? and dt between ? and ? order by dt asc", oleDBcnn)
        OleDBcmd.Parameters.Add("@code", OleDbType.VarWChar).Value = symbol
        OleDBcmd.Parameters.Add("@fdate", OleDbType.Date).Value = fDate
        OleDBcmd.Parameters.Add("@tdate", OleDbType.Date).Value = tDate

        On Error GoTo LoadError
        oleDBdtr = OleDBcmd.ExecuteReader()

        'prepare array
        ReDim Data(0)

        'load records
        Do While oleDBdtr.Read()
            Data(UBound(Data)).jDate = GetJDate(oleDBdtr("dt"))

            Data(UBound(Data)).OpenPrice = oleDBdtr("op")

            Data(UBound(Data)).HighPrice = oleDBdtr("hp")

            Data(UBound(Data)).LowPrice = oleDBdtr("lp")
            Data(UBound(Data)).ClosePrice = oleDBdtr("cp")
            Data(UBound(Data)).Volume = oleDBdtr("vol")

            ReDim Preserve Data(UBound(Data) + 1)
        Loop

        oleDBcnn.Close()

        Return True
LoadError:
        oleDBcnn.Close()
        Return False
    End Function

    ''' <summary>
    ''' Load the Chart with Data
    ''' </summary>
    ''' <param name="Symbol">Symbol to display</param>
    ''' <remarks></remarks>
    Private Sub LoadChart2(ByRef Symbol As String)
        ' Uses the same price and volume layout and the same input names as LoadChart, but only
        ' the MACD and stochastic panels. The remaining indicators appear only on StockChartX1.
        On Error GoTo ErrHandler
        Dim lRow As Long, i_GraphPanel As Long
        Dim crUp As UInteger
        Dim crDown As UInteger
        Dim crBgnd As UInteger

        crUp = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red))
        crBgnd = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.White))

        'assign color visualbasic to crDown
        crDown = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Green))

        StockChartX2.Symbol = Symbol

        i_GraphPanel = StockChartX2.AddChartPanel()
        StockChartX2.AddSeries("" & Symbol & ".open", CType(501, STOCKCHARTXLib.SeriesType), i_GraphPanel)
        StockChartX2.AddSeries("" & Symbol & ".high", CType(501, STOCKCHARTXLib.SeriesType), i_GraphPanel)
        StockChartX2.AddSeries("" & Symbol & ".low", CType(501, STOCKCHARTXLib.SeriesType), i_GraphPanel)
        StockChartX2.AddSeries("" & Symbol & ".close", CType(501, STOCKCHARTXLib.SeriesType), i_GraphPanel)
        StockChartX2.SeriesColor(Symbol & ".close") = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Lime)


        i_GraphPanel = StockChartX2.AddChartPanel()
        StockChartX2.AddSeries("" & Symbol & ".volume", CType(503, STOCKCHARTXLib.SeriesType), i_GraphPanel)

        StockChartX2.SeriesColor(Symbol & ".volume") = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Blue)
        StockChartX2.SeriesWeight(Symbol & ".volume") = 3

        StockChartX2.PanelY1(1) = StockChartX2.Height * 0.8

        For lRow = 0 To UBound(Data) - 1


            StockChartX2.AppendValue(Symbol & ".open", Data(lRow).jDate, Data(lRow).OpenPrice)

            StockChartX2.AppendValue(Symbol & ".high", Data(lRow).jDate, Data(lRow).HighPrice)

            StockChartX2.AppendValue(Symbol & ".low", Data(lRow).jDate, Data(lRow).LowPrice)

            StockChartX2.AppendValue(Symbol & ".close", Data(lRow).jDate, Data(lRow).ClosePrice)

            StockChartX2.AppendValue(Symbol & ".volume", Data(lRow).jDate, Data(lRow).Volume)

        Next lRow

        'add indicators
        i_GraphPanel = StockChartX2.AddChartPanel()
        StockChartX2.AddIndicatorSeries(CType(19, STOCKCHARTXLib.Indicator), "MACD", i_GraphPanel, True)
        StockChartX2.IndPropStr("MACD", 1) = "" & ListBox1.Text & ""
        StockChartX2.IndPropInt("MACD", 2) = "" & Val(scxp1.Text) & ""
        StockChartX2.IndPropInt("MACD", 3) = "" & Val(scxp2.Text) & ""
        StockChartX2.IndPropInt("MACD", 4) = "" & Val(scxp3.Text) & ""
        StockChartX2.SetSeriesUpDownColors("MACD", crDown, crDown)
        StockChartX2.AddIndicatorSeries(CType(62, STOCKCHARTXLib.Indicator), "MACD Histogram", i_GraphPanel, False)
        StockChartX2.IndPropStr("MACD Histogram", 1) = "" & ListBox1.Text & ""
        StockChartX2.IndPropInt("MACD Histogram", 2) = "" & Val(scxp1.Text) & ""
        StockChartX2.IndPropInt("MACD Histogram", 3) = "" & Val(scxp2.Text) & ""
        StockChartX2.IndPropInt("MACD Histogram", 4) = "" & Val(scxp3.Text) & ""

        'add panel for stochastic oscillator
        i_GraphPanel = StockChartX2.AddChartPanel()
        StockChartX2.AddIndicatorSeries(CType(56, STOCKCHARTXLib.Indicator), "Stochastic Oscillator", i_GraphPanel, True)
        StockChartX2.IndPropStr("Stochastic Oscillator", 1) = "" & ListBox1.Text & ""
        StockChartX2.IndPropInt("Stochastic Oscillator", 2) = "" & Val(scxp5.Text) & ""
        StockChartX2.IndPropInt("Stochastic Oscillator", 3) = "" & Val(scxp6.Text) & ""
        StockChartX2.IndPropInt("Stochastic Oscillator", 4) = "" & Val(scxp7.Text) & ""
        StockChartX2.SetSeriesUpDownColors("Stochastic Oscillator", crDown, crDown)

        'update chart
        currentBar = (UBound(Data) / 2) + 1
        StockChartX2.ThreeDStyle = True
        StockChartX2.UpColor = Color.Lime
        StockChartX2.DownColor = Color.Red
        StockChartX2.DisplayTitles = True
        StockChartX2.ScaleAlignment = 2
        StockChartX2.Update()

ErrHandler:
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Converts a date string to a Julian value through StockChartX1, even when the bars are for
    ''' StockChartX2. The string is parsed with the current culture. On a parse error the message
    ''' goes to debug output, and the Function ends without Return, so it yields 0.
    ''' </summary>
    Public Function GetJDate(ByVal szDate As String) As Double

        On Error GoTo ErrHandler

        Dim dt As Date

        dt = Date.Parse(szDate)

        Dim hour As Short = CShort(dt.Hour)
        Dim minute As Short = CShort(dt.Minute)
        Dim second As Short = CShort(dt.Second)

        ' A midnight time is converted as hour 12, so date-only values map to noon of their day;
        ' minutes and seconds stay as parsed.
        If hour = 0 Then
            hour = 12
        End If

        ' The Julian value is stored back into the String parameter and then read out with CDbl,
        ' so it round-trips through the current culture's number format.
        szDate = StockChartX1.ToJulianDate(dt.Year, dt.Month, dt.Day, hour, minute, second)

        Return CDbl(szDate)

ErrHandler:
        Debug.WriteLine("GetJDate Error: " & Err.Description)
    End Function

#End Region

    ''' <summary>
    ''' Prepares a new scan and sets the pickers that LoadData and LoadData2 later read as their
    ''' ranges. Only ListBoxoScan runs inside the Try, so a database error in the earlier steps
    ''' reaches the caller instead of a message box.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim EeodcnnSX As OleDbConnection = GetEodConnection()
        Dim EeodcmdSX As OleDbCommand
        EeodcmdSX = New OleDbCommand("SELECT * FROM Company ORDER BY Cname", EeodcnnSX)
        Dim EeoddtrSX As OleDbDataReader = EeodcmdSX.ExecuteReader

        Do While EeoddtrSX.Read()
        Loop

        EeodcnnSX.Close()

        Dim arccnnSX As OleDbConnection = GetArcdataConnection()
        Dim arcCmdSX As OleDbCommand
        ' The inner query selects the latest dt, and the outer TOP 1 returns that single date.
        arcCmdSX = New OleDbCommand("SELECT top 1 dt from scandse where dt in (select top 1 dt from scandse group by dt order by dt desc) order by dt asc", arccnnSX)
        Dim arcdtrSX As OleDbDataReader = arcCmdSX.ExecuteReader
        ' Format with an empty pattern gives the value's default string, which is converted back
        ' to a Date for the picker. If scandse has no rows, DateTimePicker2 keeps its current
        ' value, and the next query uses that value.
        Do While arcdtrSX.Read()
            DateTimePicker2.Value = Format(arcdtrSX("dt"), "")
            DateTimePicker2.Refresh()
        Loop
        arccnnSX.Close()

        Dim arccnn1SX As OleDbConnection = GetArcdataConnection()
        Dim arcCmd1SX As OleDbCommand, fdate As Date
        ' fdate is DateTimePicker2's date at midnight, so the next query finds the latest scan
        ' date strictly before it.
        fdate = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        arcCmd1SX = New OleDbCommand("SELECT top 1 dt from scandse where dt < ? order by dt desc", arccnn1SX)
        arcCmd1SX.Parameters.Add("@dt", OleDbType.Date).Value = fdate
        Dim arcdtr1SX As OleDbDataReader = arcCmd1SX.ExecuteReader

        ' With no earlier scan date the loop body never runs, and DateTimePicker1 keeps its
        ' previous value.
        Do While arcdtr1SX.Read()
            DateTimePicker1.Value = Format(arcdtr1SX("dt"), "")
            DateTimePicker1.Refresh()
        Loop
        arccnn1SX.Close()
        ' The start of both chart ranges is 180 days before the newest scan date.
        DateTimePicker.Value = fdate.AddDays(-180)
        DateTimePicker.Refresh()

        Dim eodcnn As OleDbConnection = GetEodConnection()
        Dim ecmd As OleDbCommand, sqleod As String, success As Integer
        ' Removes every tascan row before ListBoxoScan runs.
        sqleod = "delete * from tascan"
        ecmd = New OleDbCommand(sqleod, eodcnn)

        success = ecmd.ExecuteNonQuery()
        eodcnn.Close()

        ' Exceptions from ListBoxoScan are shown to the user in a message.
        Try
            ListBoxoScan()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Market Today")
        End Try
    End Sub
End Class
