' Fills a stock-review form: equity companies, sectors and the latest trading date come from
' eod.mdb, and ranked daily lists and price histories come from the dse table in arcdata.mdb.
' Startup fills ListBox1, and each change of its selection runs the loader for the active tab. The
' ranking buttons build a date-filtered query for FillListViewTop, and picking a row there fills
' and charts the sidebar. LoadData and LoadData2 fill the shared Data array, and LoadChart and
' LoadChart2 plot whatever Data then holds, so they must run after them. GetJDate turns each
' stored date into the chart's Julian value, and every connection helper hands back an already
' open connection that the caller must close.
Partial Public Class TradeReview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds an ACE OLEDB connection to eod.mdb in the executable's folder and opens it before
    ''' returning, so callers get a live connection and must close it themselves. A missing file or
    ''' provider makes Open throw here, inside the caller. The password option is appended to the
    ''' file path, so it follows Data Source in the same string.
    ''' </summary>
    Private Function GetEodConnection() As OleDb.OleDbConnection
        Dim cnString As String
        Dim strDbPath As String

        strDbPath = Application.StartupPath
        strDbPath = strDbPath + "\eod.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        cnString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strDbPath
        Dim cn As OleDb.OleDbConnection
        cn = New OleDb.OleDbConnection(cnString)
        cn.Open()
        Return cn
    End Function
    ''' <summary>
    ''' Same pattern as GetEodConnection, but for arcdata.mdb, which holds the dse rows read by the
    ''' ranking lists and both chart loaders.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDb.OleDbConnection
        Dim cnString As String
        Dim strDbPath As String

        strDbPath = Application.StartupPath
        strDbPath = strDbPath + "\arcdata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        cnString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strDbPath
        Dim cn As OleDb.OleDbConnection
        cn = New OleDb.OleDbConnection(cnString)
        cn.Open()
        Return cn
    End Function
    ''' <summary>
    ''' Same pattern as GetEodConnection, opening ardb.mdb from the executable's folder.
    ''' </summary>
    Private Function GetFpDbConnection() As OleDb.OleDbConnection
        Dim cnString As String
        Dim strDbPath As String

        strDbPath = Application.StartupPath
        strDbPath = strDbPath + "\ardb.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        cnString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strDbPath
        Dim cn As OleDb.OleDbConnection
        cn = New OleDb.OleDbConnection(cnString)
        cn.Open()
        Return cn
    End Function
    ''' <summary>
    ''' Same pattern as GetEodConnection, opening pfsdb.mdb from the executable's folder.
    ''' </summary>
    Private Function GetPfsDBConnection() As OleDb.OleDbConnection
        Dim cnString As String
        Dim strDbPath As String

        strDbPath = Application.StartupPath
        strDbPath = strDbPath + "\pfsdb.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        cnString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strDbPath
        Dim cn As OleDb.OleDbConnection
        cn = New OleDb.OleDbConnection(cnString)
        cn.Open()
        Return cn
    End Function
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sizes the controls first, so the list heights follow the form size before any data
        ' arrives.
        Call Form_Resize()
        ListBox1.Items.Clear()
        Dim cmd, cmd2, cmd3 As OleDb.OleDbCommand
        Dim rd, rd2, rd3 As OleDb.OleDbDataReader

        ' One connection serves all three readers, and rd and rd2 stay open on it at the same
        ' time. The Finally closes it even when a query or a read throws.
        Dim cn As OleDb.OleDbConnection = GetEodConnection()
        Try
            ' Only companies whose category contains EQ are listed, sorted by name, and that is
            ' the order ListBox1 shows.
            cmd = New OleDb.OleDbCommand("SELECT * FROM Company where category like '%EQ%' ORDER BY Cname", cn)
            ' GROUP BY here just yields each distinct bseg once for Listbox2.
            cmd2 = New OleDb.OleDbCommand("SELECT bseg FROM sector group by bseg", cn)
            rd = cmd.ExecuteReader
            rd2 = cmd2.ExecuteReader
            While rd.Read
                ListBox1.Items.Add(rd("cname"))
            End While
            ' SelectedIndex is -1 when nothing is selected, so this selects item 0. That raises
            ' SelectedIndexChanged, which loads the first company. If no company rows were read,
            ' nothing is selected.
            If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            ' Gives ListBox1 the focus, so the arrow keys move through the companies at once.
            ListBox1.Select()
            While rd2.Read
                Listbox2.Items.Add(rd2("bseg"))
            End While
            ' Rows come back in ascending dt and each one overwrites the picker, so
            ' DateTimePicker2 ends on the latest date in dse. With no rows it keeps its designer
            ' value. The ranking buttons query that date.
            cmd3 = New OleDb.OleDbCommand("SELECT * from dse order by dt asc", cn)
            rd3 = cmd3.ExecuteReader
            While rd3.Read
                DateTimePicker2.Value = rd3("dt")
            End While
        Finally
            cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Places the controls from the current form size. Panel1 and ListBox1 split the form height
    ''' 1.3 to 4.7 sixths, so a 600-pixel form gives 130 and 470, and Panel1 sits right under
    ''' GroupBox1 and ListBox1. The right-hand column stacks Panel2, Panel4 and TabControl1. The
    ''' controls on the tab pages are then sized from TabControl1.
    ''' </summary>
    Private Sub Form_Resize()
        Dim a, b As Integer
        a = 300
        b = 610

        TabControl1.Height = Me.Height - Panel2.Height - Panel4.Height - 10
        Panel1.Height = (Me.Height / 6) * 1.3
        ListBox1.Height = (Me.Height / 6) * 4.7

        GroupBox1.Location = New Point(0, 0)
        ListBox1.Location = New Point(0, GroupBox1.Height)
        Panel1.Location = New Point(0, ListBox1.Height + GroupBox1.Height)
        Panel2.Location = New Point(Panel1.Width + 5, 0)
        Panel4.Location = New Point(Panel1.Width + 5, Panel2.Height)
        TabControl1.Width = Me.Width - ListBox1.Width - 10
        TabControl1.Location = New Point(Panel1.Width + 5, Panel4.Height + Panel2.Height)


        ' The news list gets the top two thirds of the tab area. rtNews gets the remaining third
        ' less 15 pixels and sits directly below it.
        lvnews.Height = (TabControl1.Height / 3) * 2
        lvnews.Width = TabControl1.Width - 15
        lvnews.Location = New Point(0, 0)

        rtNews.Height = (TabControl1.Height / 3) - 15
        rtNews.Width = TabControl1.Width - 15
        rtNews.Location = New Point(0, lvnews.Height)


        ' lvtrd and StockChartX1 both start at the top-left of their tab pages and are sized from
        ' TabControl1 less small margins.
        lvtrd.Width = TabControl1.Width - 10
        lvtrd.Height = TabControl1.Height - Panel2.Height
        lvtrd.Location = New Point(0, 0)
        StockChartX1.Height = TabControl1.Height - 55
        StockChartX1.Width = TabControl1.Width - 10
        StockChartX1.Location = New Point(0, 0)

        lvfp.Height = TabControl1.Height - 20
        lvfp.Width = TabControl1.Width - 50
        lvfp.Location = New Point(0, 0)

    End Sub
    ''' <summary>
    ''' Resets lvtrd to ten empty columns, from Date through Value(Lakh), and adds no rows.
    ''' </summary>
    Sub FillListView()
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()

        lvtrd.Columns.Add("Date", 100, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Open", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("High", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Low", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Close", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Change%", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Trade", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Volume", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Right)
    End Sub
    ''' <summary>
    ''' Runs the given SQL against arcdata.mdb and lists each row in lvtrd with a running serial
    ''' number. The query must return code, dt, op, hp, lp, cp, chp, trd, vol and sval, or the read
    ''' throws. SubItems follow the column order added above, so the code lands in SubItems(1),
    ''' which lvtrd_SelectedIndexChanged reads back.
    ''' </summary>
    Sub FillListViewTop(ByVal Sqlstring As String)
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()

        lvtrd.Columns.Add("Sl", 30, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Date", 100, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Open", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("High", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Low", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Close", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Change%", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Trade", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Volume", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Value(Lakh)", 70, HorizontalAlignment.Right)

        Dim cn As OleDb.OleDbConnection = GetArcdataConnection()
        Dim rd As OleDb.OleDbDataReader
        ' i counts rows from 1 for the Sl column. As a Double holding whole numbers, CStr gives
        ' plain text such as "1".
        Dim i As Double
        Dim cmd5 As New OleDb.OleDbCommand


        cmd5.Connection = cn
        cmd5.CommandText = Sqlstring


        ' A failing query or read is reported in a message. If reading fails partway, rows already
        ' added stay in the list.
        Try
            rd = cmd5.ExecuteReader

            While rd.Read
                i = i + 1
                Dim lvw As New ListViewItem(CStr(i))
                lvw.SubItems.Add(rd("code").ToString)
                ' Shows the date as a two-digit day, an abbreviated month name and a two-digit
                ' year.
                lvw.SubItems.Add(Format(rd("dt"), "dd-MMM-yy"))
                lvw.SubItems.Add(rd("op").ToString)
                lvw.SubItems.Add(rd("hp").ToString)
                lvw.SubItems.Add(rd("lp").ToString)
                lvw.SubItems.Add(rd("cp").ToString)
                lvw.SubItems.Add(rd("chp").ToString)
                lvw.SubItems.Add(rd("trd").ToString)
                lvw.SubItems.Add(rd("vol").ToString)
                lvw.SubItems.Add(rd("sval").ToString)
                lvtrd.Items.Add(lvw)
            End While

            rd.Close()
            cn.Close()
            cn.Dispose()
        Catch ex As System.Data.OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Market Today")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Market Today")
        Finally
            cn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Lists up to 100 rows for the picked date by traded value, highest first. ListBox1 is emptied
    ''' and the detail fields cleared first, so no company view is left that disagrees with lvtrd.
    ''' </summary>
    Private Sub cmdval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdval.Click
        ListBox1.Items.Clear()
        clearfield()
        Dim squery As String
        ' The time part is dropped, so dt matches only values stored at midnight. The date enters
        ' the SQL as a #...# literal in year-month-day form.
        Dim sdate As Date = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        squery = "Select top 100 * from dse where dt = #" & sdate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "# order by sval desc"
        FillListViewTop(squery)
        FormatListTop()
    End Sub

    ''' <summary>
    ''' Same flow for the top 50 by trade count. In Access, TOP also returns rows tied at the
    ''' cut-off, so any of these lists can run past its limit.
    ''' </summary>
    Private Sub cmdtrd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdtrd.Click
        ListBox1.Items.Clear()
        clearfield()
        Dim squery As String
        Dim sdate As Date = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        squery = "Select top 50 * from dse where dt = #" & sdate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "# order by trd desc"
        FillListViewTop(squery)
        FormatListTop()
    End Sub

    ''' <summary>
    ''' Same flow for the top 50 rows of the picked date by volume, highest first.
    ''' </summary>
    Private Sub cmdvol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvol.Click
        ListBox1.Items.Clear()
        clearfield()
        Dim squery As String
        Dim sdate As Date = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        squery = "Select top 50 * from dse where dt = #" & sdate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "# order by vol desc"
        FillListViewTop(squery)
        FormatListTop()
    End Sub

    ''' <summary>
    ''' Same flow for the first 50 codes of the picked date in alphabetical order.
    ''' </summary>
    Private Sub cmdeod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdeod.Click
        ListBox1.Items.Clear()
        clearfield()
        Dim squery As String
        Dim sdate As Date = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        squery = "Select top 50 * from dse where dt = #" & sdate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "# order by code asc"
        FillListViewTop(squery)
        FormatListTop()
    End Sub

    ''' <summary>
    ''' Gainers need chp above zero, largest first, so unchanged stocks never appear.
    ''' </summary>
    Private Sub cmdgainers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdgainers.Click
        ListBox1.Items.Clear()
        clearfield()
        Dim squery As String
        Dim sdate As Date = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        squery = "Select top 50 * from dse where dt = #" & sdate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "# and chp>0 order by chp desc"
        FillListViewTop(squery)
        FormatListTop()
    End Sub

    ''' <summary>
    ''' Losers need chp below zero. Ascending order puts the biggest fall first.
    ''' </summary>
    Private Sub cmdlosers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdlosers.Click
        ListBox1.Items.Clear()
        clearfield()
        Dim squery As String
        Dim sdate As Date = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        squery = "Select top 50 * from dse where dt = #" & sdate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "# and chp<0 order by chp asc"
        FillListViewTop(squery)
        FormatListTop()
    End Sub

    ''' <summary>
    ''' On selecting a ranked row, reloads the sidebar with the company's details and its full price
    ''' history. The code in SubItems(1) is matched against cname, and single quotes are doubled, so
    ''' A'B becomes A''B inside the SQL literal.
    ''' </summary>
    Private Sub lvtrd_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvtrd.SelectedIndexChanged
        If lvtrd.SelectedItems.Count = 0 Then Exit Sub
        sidebar.Close()
        ' The bracketed MS Access prefix lets this query, which reads dse, reach the company table
        ' inside eod.mdb. mp is the close, and ape and pe divide it by aeps and eps, so a close of
        ' 120 with eps 8 gives a pe of 15. The join returns one row for each matching dse row.
        Dim squery As String = ("Select company.*, dse.cp as mp, dse.cp/company.aeps as ape, dse.cp/company.eps as pe from (([MS Access;DATABASE=" & Application.StartupPath + "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN Dse ON Dse.code = Company.cname) where cname = '" & Replace(lvtrd.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
        sidebar.FillTextBox(squery)
        sidebar.Show()
        sidebar.Location = New Point(Me.Width - sidebar.Width, 75)

        ' Empties the sidebar chart before LoadChart2, so series from the previously picked symbol
        ' do not stay on it.
        sidebar.StockChartX2.ClearAllSeries()
        sidebar.StockChartX2.RemoveAllSeries()

        ' If loading fails, a message is shown, the chart stays empty and LoadChart2 is skipped.
        If Not LoadData2("" & lvtrd.SelectedItems(0).SubItems(1).Text & "") Then
            MsgBox("Couldn't load " & lvtrd.SelectedItems(0).SubItems(1).Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Exit Sub
        End If
        LoadChart2("" & lvtrd.SelectedItems(0).SubItems(1).Text & "")
    End Sub
    Private Sub lvtrd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvtrd.KeyDown
        If lvtrd.SelectedItems.Count = 0 Then Exit Sub
        Dim squery As String
        squery = "Select * from company where cname = '" & lvtrd.SelectedItems(0).SubItems(1).Text & "'"
    End Sub
    Private Sub lvtrd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvtrd.KeyDown
        If lvtrd.SelectedItems.Count = 0 Then Exit Sub
        Dim squery As String
        squery = "Select * from company where cname = '" & lvtrd.SelectedItems(0).SubItems(1).Text & "'"

    End Sub
    ''' <summary>
    ''' Reads the dse rows for one code, with dt between DateTimePicker1 and DateTimePicker2 and
    ''' both ends included, into the shared Data array in date order. It returns False if a row
    ''' fails to convert. Both dates are stripped of their time and written as year-month-day
    ''' literals.
    ''' </summary>
    Private Function LoadData(ByRef symbol As String) As Boolean
        Dim sdate As Date = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        Dim edate As Date = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        Dim cmd As OleDb.OleDbCommand
        Dim rd As OleDb.OleDbDataReader
        Dim cn As OleDb.OleDbConnection

        cn = GetArcdataConnection()
        cmd = New OleDb.OleDbCommand("SELECT * FROM dse where code = '" & Replace(symbol, "'", "''") & "' and dt between #" & sdate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "# and #" & edate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "# order by dt asc", cn)
        rd = cmd.ExecuteReader

        On Error GoTo L0
        ' Data always keeps one spare slot. Each row fills the last element and then grows the
        ' array by one, so n rows leave UBound(Data) = n with the last slot empty, and the chart
        ' loops stop at UBound(Data) - 1.
        ReDim Data(0)
        While rd.Read
            Data(UBound(Data, 1)).jDate = GetJDate(rd("dt"))
            Data(UBound(Data, 1)).OpenPrice = CDbl(rd("op"))
            Data(UBound(Data, 1)).HighPrice = CDbl(rd("hp"))
            Data(UBound(Data, 1)).LowPrice = CDbl(rd("lp"))
            Data(UBound(Data, 1)).ClosePrice = CDbl(rd("cp"))
            ' Volume is stored in millions, so 2,500,000 becomes 2.5, which matches the M postfix
            ' set on the chart below.
            Data(UBound(Data, 1)).Volume = CDbl(rd("vol") / 1000000)
            ReDim Preserve Data(UBound(Data) + 1)
        End While

        cn.Close()
        StockChartX1.VolumePostfixLetter = "M"
        Return True
L0:
        cn.Close()
        Return False
    End Function
    ''' <summary>
    ''' Plots Data on StockChartX1, with open, high, low and close on a first panel and volume on a
    ''' second. Each row adds one AppendValue per series at the row's Julian date. Call it only
    ''' after LoadData has filled Data.
    ''' </summary>
    Private Sub LoadChart(ByRef Symbol As String)
        Dim panid As Long

        'use the Symbol property to display the
        'name of the stock on the chart.
        StockChartX1.Symbol = Symbol

        panid = StockChartX1.AddChartPanel()

        'to add data to the panel we specified we just add series
        'to the specified panel.  You can embed other data as a
        'series in lots of manners.  For this demo, the simplest
        'structure will be used.  We will pass the dinamicly
        'created series names for our OHLC data, the OHLC data points
        'will be recognized by the system and drawn on in that format
        'Of course we need to specify the reference to the panel we
        'would like to embed this data in ,in this case PanelID
        StockChartX1.AddSeries(Symbol + ".open", CType(501, STOCKCHARTXLib.SeriesType), panid)
        StockChartX1.AddSeries(Symbol + ".high", CType(501, STOCKCHARTXLib.SeriesType), panid)
        StockChartX1.AddSeries(Symbol + ".low", CType(501, STOCKCHARTXLib.SeriesType), panid)
        StockChartX1.AddSeries(Symbol + ".close", CType(501, STOCKCHARTXLib.SeriesType), panid)
        StockChartX1.SeriesColor(Symbol + ".close") = ColorTranslator.ToOle(Color.Lime)
        panid = StockChartX1.AddChartPanel()
        StockChartX1.AddSeries(Symbol + ".volume", CType(503, STOCKCHARTXLib.SeriesType), panid)
        StockChartX1.SeriesColor(Symbol + ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX1.SeriesWeight(Symbol + ".volume") = 3


        'now we have two panels on the chart
        'it is nice to apportion the right amount of area for
        'one panel or the other.
        StockChartX1.PanelY1(1) = StockChartX1.Height * 0.8

        ' With no rows, UBound(Data) is 0, so the loop body never runs and the series stay empty.
        Dim i As Long
        For i = 0 To UBound(Data) - 1
            StockChartX1.AppendValue(Symbol + ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX1.AppendValue(Symbol + ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX1.AppendValue(Symbol + ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX1.AppendValue(Symbol + ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX1.AppendValue(Symbol + ".volume", Data(i).jDate, Data(i).Volume)
        Next

        'set current bar to middle of database
        currentBar = UBound(Data) / 2 + 1

        'set default formatting colors etc.
        StockChartX1.ThreeDStyle = True
        StockChartX1.UpColor = Color.Lime
        StockChartX1.DownColor = Color.Red
        StockChartX1.DisplayTitles = True
        StockChartX1.ScaleAlignment = 2

        StockChartX1.RightDrawingSpacePixels = 0

        StockChartX1.Update()
    End Sub
    ''' <summary>
    ''' Converts date text into the chart's Julian value through StockChartX1.ToJulianDate.
    ''' Date.Parse reads the text with the current culture. An hour of 0 is sent as 12, so plain
    ''' dates land at 12:00. If parsing or conversion fails, the error goes to the debug output and
    ''' the function returns 0.
    ''' </summary>
    Public Function GetJDate(ByVal szDate As String) As Double

        Dim dt As Date
        Dim iHour As Short
        Dim iMinutes As Short
        Dim iseconds As Short

        On Error GoTo e_Handler

        'get date
        dt = Date.Parse(szDate)
        iHour = dt.Hour
        iMinutes = dt.Minute
        iseconds = dt.Second

        If iHour = 0 Then
            iHour = 12
        End If
        szDate = StockChartX1.ToJulianDate(dt.Year, dt.Month, dt.Day, iHour, iMinutes, iseconds)

        Return szDate

e_Handler:
        Debug.WriteLine("GetJDate Error: " & Err.Description)

    End Function
    ''' <summary>
    ''' Works like LoadData but with no date range: it loads every dse row for the code, oldest
    ''' first, into Data for the sidebar chart. It keeps the same spare-slot layout and stores
    ''' volume in millions.
    ''' </summary>
    Private Function LoadData2(ByRef symbol As String) As Boolean

        Dim cmd As OleDb.OleDbCommand
        Dim rd As OleDb.OleDbDataReader
        Dim cn As OleDb.OleDbConnection
        cn = GetArcdataConnection()
        cmd = New OleDb.OleDbCommand("SELECT * FROM dse where code = '" & Replace(symbol, "'", "''") & "' order by dt asc", cn)


        rd = cmd.ExecuteReader

        On Error GoTo L0
        ReDim Data(0)
        While rd.Read
            Data(UBound(Data, 1)).jDate = GetJDate(rd("dt"))
            Data(UBound(Data, 1)).OpenPrice = CDbl(rd("op"))
            Data(UBound(Data, 1)).HighPrice = CDbl(rd("hp"))
            Data(UBound(Data, 1)).LowPrice = CDbl(rd("lp"))
            Data(UBound(Data, 1)).ClosePrice = CDbl(rd("cp"))
            Data(UBound(Data, 1)).Volume = CDbl(rd("vol") / 1000000)
            ReDim Preserve Data(UBound(Data) + 1)
        End While


        cn.Close()
        sidebar.StockChartX2.VolumePostfixLetter = "M"
        Return True
L0:
        cn.Close()
        Return False
    End Function

    ''' <summary>
    ''' Same as LoadChart, but draws on the sidebar's StockChartX2. lvtrd_SelectedIndexChanged
    ''' clears that chart's series first and calls this only after LoadData2 succeeds.
    ''' </summary>
    Private Sub LoadChart2(ByRef Symbol As String)
        Dim panid As Long

        'use the Symbol property to display the
        'name of the stock on the chart.
        sidebar.StockChartX2.Symbol = Symbol

        panid = sidebar.StockChartX2.AddChartPanel()

        'to add data to the panel we specified we just add series
        'to the specified panel.  You can embed other data as a
        'series in lots of manners.  For this demo, the simplest
        'structure will be used.  We will pass the dinamicly
        'created series names for our OHLC data, the OHLC data points
        'will be recognized by the system and drawn on in that format
        'Of course we need to specify the reference to the panel we
        'would like to embed this data in ,in this case PanelID
        sidebar.StockChartX2.AddSeries(Symbol + ".open", CType(501, STOCKCHARTXLib.SeriesType), panid)
        sidebar.StockChartX2.AddSeries(Symbol + ".high", CType(501, STOCKCHARTXLib.SeriesType), panid)
        sidebar.StockChartX2.AddSeries(Symbol + ".low", CType(501, STOCKCHARTXLib.SeriesType), panid)
        sidebar.StockChartX2.AddSeries(Symbol + ".close", CType(501, STOCKCHARTXLib.SeriesType), panid)
        sidebar.StockChartX2.SeriesColor(Symbol + ".close") = ColorTranslator.ToOle(Color.Lime)
        panid = sidebar.StockChartX2.AddChartPanel()
        sidebar.StockChartX2.AddSeries(Symbol + ".volume", CType(503, STOCKCHARTXLib.SeriesType), panid)
        sidebar.StockChartX2.SeriesColor(Symbol + ".volume") = ColorTranslator.ToOle(Color.Blue)
        sidebar.StockChartX2.SeriesWeight(Symbol + ".volume") = 3


        'now we have two panels on the chart
        'it is nice to apportion the right amount of area for
        'one panel or the other.
        sidebar.StockChartX2.PanelY1(1) = sidebar.StockChartX2.Height * 0.8

        Dim i As Long
        For i = 0 To UBound(Data) - 1
            sidebar.StockChartX2.AppendValue(Symbol + ".open", Data(i).jDate, Data(i).OpenPrice)
            sidebar.StockChartX2.AppendValue(Symbol + ".high", Data(i).jDate, Data(i).HighPrice)
            sidebar.StockChartX2.AppendValue(Symbol + ".low", Data(i).jDate, Data(i).LowPrice)
            sidebar.StockChartX2.AppendValue(Symbol + ".close", Data(i).jDate, Data(i).ClosePrice)
            sidebar.StockChartX2.AppendValue(Symbol + ".volume", Data(i).jDate, Data(i).Volume)
        Next

        'set current bar to middle of database
        currentBar = UBound(Data) / 2 + 1

        'set default formatting colors etc.
        sidebar.StockChartX2.ThreeDStyle = True
        sidebar.StockChartX2.UpColor = Color.Lime
        sidebar.StockChartX2.DownColor = Color.Red
        sidebar.StockChartX2.DisplayTitles = True
        sidebar.StockChartX2.ScaleAlignment = 2

        sidebar.StockChartX2.RightDrawingSpacePixels = 0

        sidebar.StockChartX2.Update()
    End Sub

    ''' <summary>
    ''' Runs whenever the company selection changes, including the selection made at load. Only the
    ''' loader for the active tab runs. The news, price and financial views of other tabs are
    ''' cleared, so they never show the previous company. The company row always loads into the text
    ''' fields last, whatever the tab.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim squery As String
        clearfieldPE()
        clearfieldHL()
        ' When News is not the active tab, rtNews is emptied and FormatNews runs instead of
        ' loading news.
        If TabControl1.SelectedTab.Name.ToString = "TabNews" Then
            News()
        Else
            rtNews.Clear()
            FormatNews()
        End If
        If TabControl1.SelectedTab.Name.ToString = "TabChart" Then
            chart()
        End If

        If TabControl1.SelectedTab.Name.ToString = "TabPERatio" Then
            peratio()
            highlow()

        End If

        ' Leaving any other tab active empties lvtrd, which also drops a ranking list shown there.
        If TabControl1.SelectedTab.Name.ToString = "TabPriceData" Then
            Call pricedata()
        Else
            lvtrd.Items.Clear()
            lvtrd.Columns.Clear()
        End If

        If TabControl1.SelectedTab.Name.ToString = "TabFP" Then
            financialperformance()
        Else
            lvfp.Items.Clear()
            lvfp.Columns.Clear()
        End If

        ' Quotes in the company name are doubled for the SQL literal, as in the sidebar query.
        squery = "Select * from company where cname = '" & Replace(ListBox1.Text, "'", "''") & "'"
        FillTextBox(squery)
    End Sub

End Class
