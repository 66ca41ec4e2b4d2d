' Lists equity companies from eod.mdb and, for the selected one, shows its news and a candlestick
' and volume chart built from arcdata.mdb. Load fills the list and selects the first entry. The
' list's SelectedIndexChanged handler then queries news between two date pickers through FillNews,
' reads price bars into the shared Data array through LoadData, and draws them with LoadChart.
' While LoadData reads, GetJDate turns each row date into the chart's Julian value. Clicking or
' keying in the news list copies the chosen story into the rich text box.
Imports System.Data.OleDb

Public Class ChartwNews

    Private Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer


    ''' <summary>
    ''' Opens arcdata.mdb from the startup folder through the ACE OLE DB provider and returns it
    ''' already open, so each caller must close it; FillNews reads news and LoadData reads price
    ''' rows from it.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDbConnection
        Dim sConnect As String
        Dim c As OleDbConnection
        Dim apppath As String
        apppath = Application.StartupPath
        apppath &= "\arcdata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        sConnect = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & apppath
        c = New OleDbConnection(sConnect)
        c.Open()
        GetArcdataConnection = c
    End Function

    ''' <summary>
    ''' Same as GetArcdataConnection but opens eod.mdb, which holds the Company table used only to
    ''' fill the list.
    ''' </summary>
    Private Function GetEodConnection() As OleDbConnection
        Dim sConnect As String
        Dim c As OleDbConnection
        Dim apppath As String
        apppath = Application.StartupPath
        apppath &= "\eod.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        sConnect = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & apppath
        c = New OleDbConnection(sConnect)
        c.Open()
        GetEodConnection = c
    End Function


    Private Sub ChartwNews_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        ListBox1.Items.Clear()

        Dim c As OleDbConnection = GetEodConnection()
        ' Execute SQL statement
        Dim com As New OleDbCommand("SELECT * FROM Company where category like '%EQ%' ORDER BY Cname", c)
        ' The LIKE pattern keeps companies whose category contains EQ anywhere, sorted by name,
        ' and each cname becomes the list text that every later news and price query is keyed on.
        Dim r As OleDbDataReader = com.ExecuteReader()

        Do While r.Read()

            ' Add new row to listbox
            ListBox1.Items.Add(r.Item("cname"))
        Loop

        ' SelectedIndex is -1 after Clear, so this selects the first company and raises
        ' SelectedIndexChanged, which loads its chart and news, if there is any company row.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1

        c.Close()

        StockChartX1.RightDrawingSpacePixels = 0

        ListBox1.Select()

        ' Form_Resize has no Handles clause, so the layout is computed here once, from the
        ' maximized size set at the top of Load.
        Form_Resize()

    End Sub



    Private Sub StockChartX1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX1.DoubleClickEvent
        StockChartX1.ZoomUserDefined()
    End Sub



    ''' <summary>
    ''' Each new company selection rebuilds both views: news first, then the chart, so a chart
    ''' failure still leaves that company's news shown.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        rtNews.Clear()
        Try


            ' Only the date parts are kept, so both bounds fall at midnight, and the query takes
            ' rows after midnight of the first picked day through midnight of the second.
            Dim dt1 As New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
            Dim dt2 As New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

            ' Single quotes in the name are doubled so it stays one SQL literal, and the dates go
            ' in as Access #...# literals whose text is whatever CStr gives under the current
            ' culture.
            Dim sqlstring As String = "Select * from news where code = '" + ListBox1.Text.Replace("'", "''") + "' and dt > #" + CStr(dt1) + "# and dt <= #" + CStr(dt2) + "# order by dt desc"
            Call FillNews(sqlstring)

            ' Clearing and removing every series and panel lets LoadChart add its own panels and
            ' series again for the new symbol without leftovers from the last one.
            StockChartX1.ClearAllSeries()
            StockChartX1.RemoveAllSeries()

            ' When LoadData returns False the handler exits before LoadChart, so the chart stays
            ' empty for this company.
            If Not LoadData("" + ListBox1.Text + "") Then
                MsgBox("Couldn't load " + ListBox1.Text + "", MsgBoxStyle.Exclamation, "Market Today")
                Exit Sub
            End If
            LoadChart("" + ListBox1.Text + "")


        Catch ex As OleDbException
            MsgBox("Error: " & ex.ToString)

        Catch ex As Exception
            MsgBox("Error: " & ex.ToString)
        End Try

        ' Focus goes back to the list, so arrow keys keep stepping through companies, and each
        ' step runs this handler again.
        ListBox1.Focus()
    End Sub


    Private Sub Form_Resize()

        ListBox1.Height = Me.Height
        ListBox1.Location = New Point(0, 0)

        ' The chart takes 2.2/4 of the form height and the news group 1.8/4; for an 800 pixel form
        ' that is 440 and 360.
        StockChartX1.Height = Me.Height / 4 * 2.2
        GroupBox3.Height = Me.Height / 4 * 1.8

        StockChartX1.Width = Me.Width - ListBox1.Width - 15
        GroupBox3.Width = Me.Width - ListBox1.Width

        StockChartX1.Location = New Point(ListBox1.Width, 0)
        GroupBox3.Location = New Point(ListBox1.Width, StockChartX1.Height)

        'chart --------------------------------------
        GroupBox3.Width = StockChartX1.Width

        ' Inside the group the list gets 1.55/3 and the text box 1.45/3 of its height, stacked
        ' with no gap; a 360 pixel group gives 186 and 174.
        lvnews.Height = (GroupBox3.Height / 3) * 1.55
        rtNews.Height = (GroupBox3.Height / 3) * 1.45

        lvnews.Width = GroupBox3.Width - 15
        rtNews.Width = GroupBox3.Width - 15

        lvnews.Location = New Point(0, 0)
        rtNews.Location = New Point(0, lvnews.Height)

    End Sub


    ''' <summary>
    ''' Rebuilds the columns on every call and runs the caller's SQL against arcdata.mdb; the Script
    ''' column has width 0, so the code is kept but not seen.
    ''' </summary>
    Public Sub FillNews(ByVal sqlstring As String)
        lvnews.Items.Clear()
        lvnews.Columns.Clear()

        lvnews.Columns.Add("Date", 65, HorizontalAlignment.Left)
        lvnews.Columns.Add("Script", 0, HorizontalAlignment.Left)
        lvnews.Columns.Add("News", 1500, HorizontalAlignment.Left)

        Dim connect As OleDbConnection = GetArcdataConnection()
        Dim comm As New OleDbCommand
        comm.Connection = connect
        comm.CommandText = sqlstring
        Dim reader As OleDbDataReader = comm.ExecuteReader()

        Dim item As ListViewItem

        Try
            While reader.Read

                ' Each row shows its date as day, short month name and two-digit year, and the
                ' full story goes in the third column for the click and key handlers to read.
                item = New ListViewItem(Format(reader.Item("dt"), "dd-MMM-yy"))
                item.SubItems.Add(Format(reader.Item("code").ToString, ""))
                item.SubItems.Add(reader.Item("news").ToString)

                lvnews.Items.Add(item)
            End While

            reader.Close()
            connect.Close()
            connect.Dispose()

        Catch oleException As OleDbException
            ' Any error while reading ends the method quietly, keeping whatever rows were already
            ' added to the list.
            Exit Sub

        Catch ex As Exception
            Exit Sub
        End Try

    End Sub


    '-----------------------------------------------------
    Private Function LoadData(ByRef symbol As String) As Boolean

        Dim com As OleDbCommand

        Dim c As OleDbConnection = GetArcdataConnection()

        Dim sqlstring As String
        ' The code is bound as a parameter, and rows come oldest first, so bars go into the chart
        ' in time order.
        sqlstring = "SELECT * FROM dse where code = ? order by dt asc"

        ' Execute SQL statement
        com = New OleDbCommand(sqlstring, c)
        com.Parameters.AddWithValue("code", symbol)
        Dim r As OleDbDataReader = com.ExecuteReader()

        ' The handler is set only after ExecuteReader, so open and query errors surface as
        ' exceptions to the caller's Try, while errors while reading rows make the function return
        ' False.
        On Error GoTo ErrorHandler
        Erase Data
        ' Data always keeps one spare slot past the last bar: each row fills the top slot and then
        ' grows the array by one, so n rows leave UBound at n and zero rows leave one empty slot.
        ReDim Data(0)

        While (r.Read())


            Data(UBound(Data)).jDate = GetJDate(r.Item("dt"))
            Data(UBound(Data)).OpenPrice = r.Item("op")
            Data(UBound(Data)).HighPrice = r.Item("hp")
            Data(UBound(Data)).LowPrice = r.Item("lp")
            Data(UBound(Data)).ClosePrice = r.Item("cp")
            Data(UBound(Data)).Volume = r.Item("vol")
            ReDim Preserve Data(UBound(Data) + 1)
        End While
        c.Close()
        LoadData = True
        Exit Function
ErrorHandler:
        LoadData = False
    End Function


    Private Sub LoadChart(ByRef Symbol As String)
        Dim panel As Long
        Dim x As Long

        StockChartX1.Symbol = Symbol

        ' Add a chart panel to display price data
        panel = StockChartX1.AddChartPanel()

        ' Add open, high, low and close series to the price panel
        StockChartX1.AddSeries(Symbol & ".open", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.AddSeries(Symbol & ".high", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.AddSeries(Symbol & ".low", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.AddSeries(Symbol & ".close", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)

        ' Add a chart panel to display volume
        panel = StockChartX1.AddChartPanel()
        ' Add the volume series and set the format
        StockChartX1.AddSeries(Symbol & ".volume", STOCKCHARTXLib.SeriesType.stVolumeChart, panel)
        StockChartX1.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.OrangeRed)
        StockChartX1.SeriesWeight(Symbol & ".volume") = 3

        ' Set the size of the volume panel
        StockChartX1.PanelY1(1) = StockChartX1.Height * 0.8

        ' Loop through the data and load the primary and secondary series
        ' with each open, high, low, close and vol bar.
        For x = 0 To UBound(Data) - 1
            ' The loop stops at UBound minus 1 to skip the spare slot; for 3 rows UBound is 3 and
            ' x runs 0 to 2.
            StockChartX1.AppendValue(Symbol & ".open", Data(x).jDate, Data(x).OpenPrice)
            StockChartX1.AppendValue(Symbol & ".high", Data(x).jDate, Data(x).HighPrice)
            StockChartX1.AppendValue(Symbol & ".low", Data(x).jDate, Data(x).LowPrice)
            StockChartX1.AppendValue(Symbol & ".close", Data(x).jDate, Data(x).ClosePrice)
            StockChartX1.AppendValue(Symbol & ".volume", Data(x).jDate, Data(x).Volume)

        Next

        ' Integer assignment rounds halves to even: 3 rows give 1.5 + 1 = 2.5, stored as 2, and 5
        ' rows give 3.5, stored as 4.
        currentBar = UBound(Data) / 2 + 1


        StockChartX1.ThreeDStyle = True

        StockChartX1.UpColor = Color.Lime
        StockChartX1.DownColor = Color.Red
        StockChartX1.DisplayTitles = True
        StockChartX1.ScaleAlignment = STOCKCHARTXLib.ScaleAlignmentType.scAlignRight
        StockChartX1.BackGradientTop = Color.DarkSlateGray
        StockChartX1.Update()

    End Sub

    ''' <summary>
    ''' One price bar, dated by the chart's Julian value, not by a Date.
    ''' </summary>
    Private Structure BarData

        Dim jDate As Double
        Dim OpenPrice As Double
        Dim HighPrice As Double
        Dim LowPrice As Double
        Dim ClosePrice As Double
        Dim Volume As Double
    End Structure

    Dim currentBar As Integer
    ''' <summary>
    ''' Filled by LoadData and read by LoadChart; the two must run in that order for each symbol.
    ''' </summary>
    Dim Data() As BarData
    Private m_name As String
    Private m_objectType As Integer
    Private m_record As Integer
    Private m_X As Single
    Private m_Y As Single

    ''' <summary>
    ''' A parsed hour of 0 is moved to 12, so a date-only value maps to noon of that day; if parsing
    ''' fails, the error goes to the debug output and 0 is returned.
    ''' </summary>
    Public Function GetJDate(ByVal szDate As String) As Double
        Dim obTime As DateTime
        Dim hr As Short
        Dim min As Short
        Dim sec As Short

        On Error GoTo ErrorHandler
        obTime = DateTime.Parse(szDate)
        hr = obTime.Hour
        min = obTime.Minute
        sec = obTime.Second
        If hr = 0 Then
            hr = 12
        End If
        szDate = StockChartX1.ToJulianDate(obTime.Year, obTime.Month, obTime.Day, hr, min, sec)
        GetJDate = szDate
        Exit Function
ErrorHandler:
        Debug.WriteLine("GetJDate Error: " + Err().Description)
    End Function

    ''' <summary>
    ''' The click and both key handlers do the same thing: they copy the selected story's News
    ''' column into the rich text box.
    ''' </summary>
    Private Sub lvnews_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvnews.Click
        If lvnews.SelectedItems.Count > 0 Then
            rtNews.Text = lvnews.SelectedItems(0).SubItems(2).Text
        End If
    End Sub

    Private Sub lvnews_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvnews.KeyDown
        If lvnews.SelectedItems.Count > 0 Then
            rtNews.Text = lvnews.SelectedItems(0).SubItems(2).Text
        End If
    End Sub

    Private Sub lvnews_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvnews.KeyUp
        If lvnews.SelectedItems.Count > 0 Then
            rtNews.Text = lvnews.SelectedItems(0).SubItems(2).Text
        End If
    End Sub

    Private Sub lvnews_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvnews.SelectedIndexChanged

    End Sub

    Private Sub StockChartX1_SelectSeries(ByVal sender As System.Object, ByVal e As AxSTOCKCHARTXLib._DStockChartXEvents_SelectSeriesEvent) Handles StockChartX1.SelectSeries

    End Sub

End Class
