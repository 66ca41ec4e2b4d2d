' Shows six stock charts in a three-by-two grid, each fed by its own list of company names, and
' remembers which six names were chosen. On load, the form takes a start date from the options
' table in pfsdb.mdb, fills every list from the Company table in eod.mdb, and restores the saved
' names from the multiscripts table. Choosing a name runs the matching LoadDataN, which reads that
' code's bars after the start date from arcdata.mdb into the shared Data array. The matching
' LoadChartN then copies the array into its chart. Because all six loaders overwrite the same
' array, each load must be charted before the next load starts. The update button writes the six
' current names back to multiscripts.
Imports System.Data.OleDb
Public Class multiscriptschart
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Set by every LoadChartN to a point near the middle of the bars just loaded. For example,
    ''' UBound(Data) = 9 gives 9 / 2 + 1 = 5.5, which the implicit conversion to Integer rounds to
    ''' 6.
    ''' </summary>
    Private currentBar As Integer
    ''' <summary>
    ''' One daily bar from the dse table. jDate holds the number returned by the chart's
    ''' ToJulianDate, not a DateTime, because that number is what AppendValue is given as the x
    ''' value.
    ''' </summary>
    Private Structure BarData
        Dim jDate As Double
        Dim OpenPrice As Double
        Dim HighPrice As Double
        Dim LowPrice As Double
        Dim ClosePrice As Double
        Dim Volume As Double
    End Structure

    ''' <summary>
    ''' Working buffer shared by all six LoadData and LoadChart pairs. After a load, entries 0 to
    ''' UBound - 1 hold bars in ascending date order, and the last slot is always an unused zeroed
    ''' entry. A query with no rows leaves a single empty element, so UBound is 0 and the chart
    ''' loops add nothing.
    ''' </summary>
    Private Data() As BarData

    Private m_name As String
    Private m_objectType As Integer
    Private m_record As Integer
    Private m_X As Single
    Private m_Y As Single

    Private Declare Ansi Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer

#End Region

    ''' <summary>
    ''' Opens eod.mdb from the executable's folder through the ACE OLE DB provider. The database
    ''' password is joined onto the Data Source part of the connection string. The connection is
    ''' returned already open, and the caller must close it.
    ''' </summary>
    Private Function GetEodConnection() As System.Data.OleDb.OleDbConnection

        Dim EODfilepath As String = Application.StartupPath
        EODfilepath = EODfilepath & "\eod.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Dim EODconnectionstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & EODfilepath
        Dim EODconnection As New System.Data.OleDb.OleDbConnection(EODconnectionstring)
        EODconnection.Open()

        Return EODconnection

    End Function
    ''' <summary>
    ''' Same pattern as GetEodConnection, for arcdata.mdb, which holds the price history read by the
    ''' LoadData functions.
    ''' </summary>
    Private Function GetArcDataConnection() As System.Data.OleDb.OleDbConnection

        Dim ARCDATAfilepath As String = Application.StartupPath
        ARCDATAfilepath = ARCDATAfilepath & "\arcdata.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Dim ARCDATAconnectionstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & ARCDATAfilepath
        Dim ARCDATAconnection As New System.Data.OleDb.OleDbConnection(ARCDATAconnectionstring)
        ARCDATAconnection.Open()

        Return ARCDATAconnection

    End Function
  
    ''' <summary>
    ''' Same pattern, for pfsdb.mdb, which holds the options date and the saved multiscripts
    ''' selection. It is used both for reading and for updating.
    ''' </summary>
    Private Function GetPfsDBConnection() As System.Data.OleDb.OleDbConnection
        Dim PFSDBfilepath As String = Application.StartupPath
        PFSDBfilepath = PFSDBfilepath & "\pfsdb.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Dim PFSDBconnectionstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & PFSDBfilepath
        Dim PFSDBconnection As New System.Data.OleDb.OleDbConnection(PFSDBconnectionstring)
        PFSDBconnection.Open()

        Return PFSDBconnection
    End Function

    ''' <summary>
    ''' The order of steps matters here. The date picker is set first because every LoadData reads
    ''' it. The lists are filled before the saved names are assigned, so that assigning Text can
    ''' match an existing item. When a saved name matches, the control selects it, and its
    ''' SelectedIndexChanged handler loads that chart while the form is still loading.
    ''' </summary>
    Private Sub multiscriptschart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Maximizing comes before the Form_Resize call at the end of Load, so the grid is laid out
        ' for the maximized size. In the shown code Form_Resize is called only from here.
        Me.WindowState = FormWindowState.Maximized

        ' Only Listbox1 is cleared here; the other five lists are filled without being cleared
        ' first.
        Listbox1.Items.Clear()       'clears list

        Dim PFSconn As OleDbConnection
        PFSconn = GetPfsDBConnection()

        Dim PFScmd As OleDbCommand
        PFScmd = New OleDbCommand(("SELECT dt FROM options"), PFSconn)
        Dim PFSreader As OleDbDataReader = PFScmd.ExecuteReader
        ' Each row read overwrites the picker, so the last row in options wins. With no rows, the
        ' picker keeps the value it already had.
        Do While PFSreader.Read()

            Me.DateTimePicker1.Value = (PFSreader("dt"))

        Loop
        PFSreader.Close()
        PFSconn.Close()

        Dim strSQLModify As String
        strSQLModify = "SELECT * FROM Company ORDER BY Cname asc"
        Dim EODconnection As OleDbConnection
        EODconnection = GetEodConnection()
        Dim EODcommand As New OleDbCommand()
        EODcommand.Connection = EODconnection
        EODcommand.CommandText = strSQLModify
        Dim reader As OleDbDataReader = EODcommand.ExecuteReader()
        ' Every name goes into all six lists in the same alphabetical order, so a given index
        ' refers to the same company in every list.
        Do While reader.Read()
            Listbox1.Items.Add(reader("cname"))
            Listbox2.Items.Add(reader("cname"))
            Listbox3.Items.Add(reader("cname"))
            Listbox4.Items.Add(reader("cname"))
            Listbox5.Items.Add(reader("cname"))
            Listbox6.Items.Add(reader("cname"))
        Loop
        reader.Close()
        EODconnection.Close()

        Dim multiscriptsconn = GetPfsDBConnection()

        Dim multiscriptscommand As New OleDbCommand(("SELECT * FROM multiscripts"), multiscriptsconn)
        Dim multiscriptsreader As OleDbDataReader = multiscriptscommand.ExecuteReader

        ' As with options, each row overwrites the six texts, so the last row wins. Each column
        ' mscript1 to mscript6 belongs to the list with the same number.
        Do While multiscriptsreader.Read()


            Listbox1.Text = multiscriptsreader("mscript1")
            Listbox2.Text = multiscriptsreader("mscript2")
            Listbox3.Text = multiscriptsreader("mscript3")
            Listbox4.Text = multiscriptsreader("mscript4")
            Listbox5.Text = multiscriptsreader("mscript5")
            Listbox6.Text = multiscriptsreader("mscript6")


        Loop

        multiscriptsreader.Close()
        multiscriptsconn.Close()

        Try


        Catch ex As Exception

        End Try
  
        ' The right drawing space and the indicator and price-style enumerations are set on chart
        ' 1 only, and only here. LoadChart2 to LoadChart6 each set RightDrawingSpacePixels on
        ' their own chart instead.
        Me.StockChartX1.RightDrawingSpacePixels = 0
        Me.StockChartX1.EnumIndicators()
        Me.StockChartX1.EnumPriceStyles()
        Form_Resize()

    End Sub
    ''' <summary>
    ''' Lays out the grid: three columns by two rows inside Panel1, which fills the form to the
    ''' right of the lists. For example, a form 1000 by 800 with a 200-wide Listbox1 gives a panel
    ''' 800 by 740. Each chart is then 370 high. The first two columns are 800 / 3, rounded to 267
    ''' wide, and the third is 252 wide. Charts start at x = 0, 267 and 534, and at y = 0 or 370.
    ''' </summary>
    Private Sub Form_Resize()
        '* Resize the chart controls
        Me.Panel1.Height = Me.Height - 60
        Me.Panel1.Width = Me.Width - Listbox1.Width
        Me.StockChartX1.Height = Panel1.Height / 2
        Me.StockChartX3.Height = Panel1.Height / 2
        Me.StockChartX5.Height = Panel1.Height / 2


        Me.StockChartX2.Height = Panel1.Height / 2
        Me.StockChartX4.Height = Panel1.Height / 2
        Me.StockChartX6.Height = Panel1.Height / 2


        Me.StockChartX1.Width = Panel1.Width / 3
        Me.StockChartX3.Width = Panel1.Width / 3
        ' The right-hand column is 15 pixels narrower than the other two.
        Me.StockChartX5.Width = Panel1.Width / 3 - 15


        Me.StockChartX2.Width = Panel1.Width / 3
        Me.StockChartX4.Width = Panel1.Width / 3
        Me.StockChartX6.Width = Panel1.Width / 3 - 15


        Me.StockChartX1.Location = New Point(0, 0)           'Move the STOCKCHARTX1 object to left corner
        Me.StockChartX3.Location = New Point(Me.StockChartX1.Width, 0)
        Me.StockChartX5.Location = New Point(Me.StockChartX1.Width + Me.StockChartX3.Width, 0)


        ' The bottom row's y offset comes from the top chart in the same column. All six charts
        ' are given the same height above, so both rows line up.
        Me.StockChartX2.Location = New Point(0, Me.StockChartX1.Height)           'Move the STOCKCHARTX2 object below STOCKCHARTX1
        Me.StockChartX4.Location = New Point(Me.StockChartX1.Width, Me.StockChartX3.Height)
        Me.StockChartX6.Location = New Point(Me.StockChartX1.Width + Me.StockChartX3.Width, Me.StockChartX5.Height)

    End Sub


    ''' <summary>
    ''' Loads the bars for one company code into Data and returns True, or returns False if reading
    ''' or converting a row fails. The query uses positional ? placeholders, so the parameters must
    ''' be added in the order code, then dt; their names play no part in matching.
    ''' </summary>
    Private Function LoadData(ByRef symbol As String) As Boolean


        Dim ARCDATAconn As OleDbConnection
        ARCDATAconn = GetArcDataConnection()

        ' Dropping the picker's time leaves midnight of the chosen day. With "dt > ?", a row
        ' stamped exactly at that midnight is excluded, and any later row is kept.
        Dim Date1 As DateTime = New DateTime(Me.DateTimePicker1.Value.Year, Me.DateTimePicker1.Value.Month, Me.DateTimePicker1.Value.Day)


        Dim ARCDATAcommand As New OleDbCommand("SELECT * FROM dse where code = ?  and dt > ? order by dt asc", ARCDATAconn)
        ARCDATAcommand.Parameters.AddWithValue("@code", symbol)
        ARCDATAcommand.Parameters.Add("@dt", OleDbType.Date).Value = Date1
        Dim ARCDATAreader As OleDbDataReader = ARCDATAcommand.ExecuteReader
        ' Error handling starts only here. A failure to open the connection or to run the query
        ' happens earlier and leaves this function as an exception rather than returning False.
        On Error GoTo L0

        ' Throws away the previous symbol's bars, whichever chart they came from, and leaves one
        ' empty slot to fill.
        ReDim Data(0)

        ' Each row fills the current last slot and then grows the array by one. For example, three
        ' rows end with Data(0) to Data(2) filled and Data(3) empty. A null in any numeric column
        ' makes the implicit Double conversion fail and jumps to L0, leaving Data partly filled.
        While ARCDATAreader.Read()

            Data(UBound(Data)).jDate = GetJDate(ARCDATAreader("dt"))
            Data(UBound(Data)).OpenPrice = ARCDATAreader("op")
            Data(UBound(Data)).HighPrice = ARCDATAreader("hp")
            Data(UBound(Data)).LowPrice = ARCDATAreader("lp")
            Data(UBound(Data)).ClosePrice = ARCDATAreader("cp")
            Data(UBound(Data)).Volume = ARCDATAreader("vol")
            ReDim Preserve Data(UBound(Data) + 1)


        End While
        ARCDATAconn.Close()


        Return True
' Failure path: the connection is closed and False makes the caller show a message instead of
' drawing the chart.
L0:
        ARCDATAconn.Close()
        Return False


    End Function
    ''' <summary>
    ''' Identical to LoadData and fills the same shared Data array. ListBox2's handler relies on
    ''' calling LoadChart2 straight after it, before any other load replaces the array.
    ''' </summary>
    Private Function LoadData2(ByRef symbol As String) As Boolean


        Dim ARCDATAconn As OleDbConnection
        ARCDATAconn = GetArcDataConnection()

        Dim Date1 As DateTime = New DateTime(Me.DateTimePicker1.Value.Year, Me.DateTimePicker1.Value.Month, Me.DateTimePicker1.Value.Day)


        Dim ARCDATAcommand As New OleDbCommand("SELECT * FROM dse where code = ?  and dt > ? order by dt asc", ARCDATAconn)
        ARCDATAcommand.Parameters.AddWithValue("@code", symbol)
        ARCDATAcommand.Parameters.Add("@dt", OleDbType.Date).Value = Date1
        Dim ARCDATAreader As OleDbDataReader = ARCDATAcommand.ExecuteReader
        On Error GoTo L0

        ReDim Data(0)

        While ARCDATAreader.Read()

            Data(UBound(Data)).jDate = GetJDate(ARCDATAreader("dt"))
            Data(UBound(Data)).OpenPrice = ARCDATAreader("op")
            Data(UBound(Data)).HighPrice = ARCDATAreader("hp")
            Data(UBound(Data)).LowPrice = ARCDATAreader("lp")
            Data(UBound(Data)).ClosePrice = ARCDATAreader("cp")
            Data(UBound(Data)).Volume = ARCDATAreader("vol")
            ReDim Preserve Data(UBound(Data) + 1)


        End While
        ARCDATAconn.Close()


        Return True
L0:
        ARCDATAconn.Close()
        Return False


    End Function
    ''' <summary>
    ''' Identical to LoadData; it serves chart 3 through ListBox3's handler and the shared Data
    ''' array.
    ''' </summary>
    Private Function LoadData3(ByRef symbol As String) As Boolean


        Dim ARCDATAconn As OleDbConnection
        ARCDATAconn = GetArcDataConnection()


        Dim Date1 As DateTime = New DateTime(Me.DateTimePicker1.Value.Year, Me.DateTimePicker1.Value.Month, Me.DateTimePicker1.Value.Day)
        Dim ARCDATAcommand As New OleDbCommand("SELECT * FROM dse where code = ?  and dt > ? order by dt asc", ARCDATAconn)
        ARCDATAcommand.Parameters.AddWithValue("@code", symbol)
        ARCDATAcommand.Parameters.Add("@dt", OleDbType.Date).Value = Date1
        Dim ARCDATAreader As OleDbDataReader = ARCDATAcommand.ExecuteReader
        On Error GoTo L0

        ReDim Data(0)

        While ARCDATAreader.Read()

            Data(UBound(Data)).jDate = GetJDate(ARCDATAreader("dt"))
            Data(UBound(Data)).OpenPrice = ARCDATAreader("op")
            Data(UBound(Data)).HighPrice = ARCDATAreader("hp")
            Data(UBound(Data)).LowPrice = ARCDATAreader("lp")
            Data(UBound(Data)).ClosePrice = ARCDATAreader("cp")
            Data(UBound(Data)).Volume = ARCDATAreader("vol")
            ReDim Preserve Data(UBound(Data) + 1)


        End While
        ARCDATAconn.Close()


        Return True
L0:
        ARCDATAconn.Close()
        Return False


    End Function
    ''' <summary>
    ''' Identical to LoadData; it serves chart 4 through ListBox4's handler and the shared Data
    ''' array.
    ''' </summary>
    Private Function LoadData4(ByRef symbol As String) As Boolean


        Dim ARCDATAconn As OleDbConnection
        ARCDATAconn = GetArcDataConnection()


        Dim Date1 As DateTime = New DateTime(Me.DateTimePicker1.Value.Year, Me.DateTimePicker1.Value.Month, Me.DateTimePicker1.Value.Day)

        Dim ARCDATAcommand As New OleDbCommand("SELECT * FROM dse where code = ?  and dt > ? order by dt asc", ARCDATAconn)
        ARCDATAcommand.Parameters.AddWithValue("@code", symbol)
        ARCDATAcommand.Parameters.Add("@dt", OleDbType.Date).Value = Date1
        Dim ARCDATAreader As OleDbDataReader = ARCDATAcommand.ExecuteReader
        On Error GoTo L0

        ReDim Data(0)

        While ARCDATAreader.Read()

            Data(UBound(Data)).jDate = GetJDate(ARCDATAreader("dt"))
            Data(UBound(Data)).OpenPrice = ARCDATAreader("op")
            Data(UBound(Data)).HighPrice = ARCDATAreader("hp")
            Data(UBound(Data)).LowPrice = ARCDATAreader("lp")
            Data(UBound(Data)).ClosePrice = ARCDATAreader("cp")
            Data(UBound(Data)).Volume = ARCDATAreader("vol")
            ReDim Preserve Data(UBound(Data) + 1)


        End While
        ARCDATAconn.Close()


        Return True
L0:
        ARCDATAconn.Close()
        Return False


    End Function
    ''' <summary>
    ''' Identical to LoadData; it serves chart 5 through ListBox5's handler and the shared Data
    ''' array.
    ''' </summary>
    Private Function LoadData5(ByRef symbol As String) As Boolean


        Dim ARCDATAconn As OleDbConnection
        ARCDATAconn = GetArcDataConnection()

        Dim Date1 As DateTime = New DateTime(Me.DateTimePicker1.Value.Year, Me.DateTimePicker1.Value.Month, Me.DateTimePicker1.Value.Day)
        Dim ARCDATAcommand As New OleDbCommand("SELECT * FROM dse where code = ?  and dt > ? order by dt asc", ARCDATAconn)
        ARCDATAcommand.Parameters.AddWithValue("@code", symbol)
        ARCDATAcommand.Parameters.Add("@dt", OleDbType.Date).Value = Date1
        Dim ARCDATAreader As OleDbDataReader = ARCDATAcommand.ExecuteReader
        On Error GoTo L0

        ReDim Data(0)

        While ARCDATAreader.Read()

            Data(UBound(Data)).jDate = GetJDate(ARCDATAreader("dt"))
            Data(UBound(Data)).OpenPrice = ARCDATAreader("op")
            Data(UBound(Data)).HighPrice = ARCDATAreader("hp")
            Data(UBound(Data)).LowPrice = ARCDATAreader("lp")
            Data(UBound(Data)).ClosePrice = ARCDATAreader("cp")
            Data(UBound(Data)).Volume = ARCDATAreader("vol")
            ReDim Preserve Data(UBound(Data) + 1)


        End While
        ARCDATAconn.Close()


        Return True
L0:
        ARCDATAconn.Close()
        Return False


    End Function
    ''' <summary>
    ''' Identical to LoadData; it serves chart 6 through ListBox6's handler and the shared Data
    ''' array.
    ''' </summary>
    Private Function LoadData6(ByRef symbol As String) As Boolean


        Dim ARCDATAconn As OleDbConnection
        ARCDATAconn = GetArcDataConnection()

        Dim Date1 As DateTime = New DateTime(Me.DateTimePicker1.Value.Year, Me.DateTimePicker1.Value.Month, Me.DateTimePicker1.Value.Day)
   
        Dim ARCDATAcommand As New OleDbCommand("SELECT * FROM dse where code = ?  and dt > ? order by dt asc", ARCDATAconn)
        ARCDATAcommand.Parameters.AddWithValue("@code", symbol)
        ARCDATAcommand.Parameters.Add("@dt", OleDbType.Date).Value = Date1
        Dim ARCDATAreader As OleDbDataReader = ARCDATAcommand.ExecuteReader
        On Error GoTo L0

        ReDim Data(0)

        While ARCDATAreader.Read()

            Data(UBound(Data)).jDate = GetJDate(ARCDATAreader("dt"))
            Data(UBound(Data)).OpenPrice = ARCDATAreader("op")
            Data(UBound(Data)).HighPrice = ARCDATAreader("hp")
            Data(UBound(Data)).LowPrice = ARCDATAreader("lp")
            Data(UBound(Data)).ClosePrice = ARCDATAreader("cp")
            Data(UBound(Data)).Volume = ARCDATAreader("vol")
            ReDim Preserve Data(UBound(Data) + 1)


        End While
        ARCDATAconn.Close()


        Return True
L0:
        ARCDATAconn.Close()
        Return False


    End Function
    ''' <summary>
    ''' Empties chart 1 before loading, so a failed load leaves an empty chart rather than the
    ''' previous company. The symbol passed along is the list's current text, and the same text
    ''' names the series in LoadChart.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox1.SelectedIndexChanged

        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()

        If LoadData("" & Listbox1.Text & "") = False Then

            MsgBox("Couldn't load " & Listbox1.Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else

            LoadChart("" & Listbox1.Text & "")
        End If

    End Sub

    ''' <summary>
    ''' Same flow as ListBox1_SelectedIndexChanged, for chart 2 through LoadData2 and LoadChart2.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox2.SelectedIndexChanged
        StockChartX2.ClearAllSeries()
        StockChartX2.RemoveAllSeries()

        If LoadData2("" & Listbox2.Text & "") = False Then

            MsgBox("Couldn't load " & Listbox2.Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else

            LoadChart2("" & Listbox2.Text & "")
        End If

    End Sub

    ''' <summary>
    ''' Same flow, for chart 3 through LoadData3 and LoadChart3.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox3.SelectedIndexChanged
        StockChartX3.ClearAllSeries()
        StockChartX3.RemoveAllSeries()

        If LoadData3("" & Listbox3.Text & "") = False Then

            MsgBox("Couldn't load " & Listbox3.Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else

            LoadChart3("" & Listbox3.Text & "")
        End If

    End Sub
    ''' <summary>
    ''' Same flow, for chart 4 through LoadData4 and LoadChart4.
    ''' </summary>
    Private Sub ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox4.SelectedIndexChanged
        StockChartX4.ClearAllSeries()
        StockChartX4.RemoveAllSeries()

        If LoadData4("" & Listbox4.Text & "") = False Then

            MsgBox("Couldn't load " & Listbox4.Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else

            LoadChart4("" & Listbox4.Text & "")
        End If

    End Sub
    ''' <summary>
    ''' Same flow, for chart 5 through LoadData5 and LoadChart5.
    ''' </summary>
    Private Sub ListBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox5.SelectedIndexChanged
        StockChartX5.ClearAllSeries()
        StockChartX5.RemoveAllSeries()

        If LoadData5("" & Listbox5.Text & "") = False Then

            MsgBox("Couldn't load " & Listbox5.Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else

            LoadChart5("" & Listbox5.Text & "")
        End If

    End Sub
    ''' <summary>
    ''' Same flow, for chart 6 through LoadData6 and LoadChart6.
    ''' </summary>
    Private Sub ListBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox6.SelectedIndexChanged
        StockChartX6.ClearAllSeries()
        StockChartX6.RemoveAllSeries()

        If LoadData6("" & Listbox6.Text & "") = False Then

            MsgBox("Couldn't load " & Listbox6.Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else

            LoadChart6("" & Listbox6.Text & "")
        End If

    End Sub

    ''' <summary>
    ''' Builds chart 1 from whatever is currently in Data, so it must run right after LoadData.
    ''' Open, high, low and close go into the first new panel, and volume goes into a second panel.
    ''' Every series name is the symbol plus a suffix, and AppendValue must use exactly the same
    ''' names.
    ''' </summary>
    Private Sub LoadChart(ByRef Symbol As String)
        Dim num As Long

        '* Assign a symbol name to the StockChartX1 object
        StockChartX1.Symbol = Symbol
        '* Create a new chart panel
        num = StockChartX1.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX1.AddSeries(Symbol & ".open", 501, num)
        StockChartX1.AddSeries(Symbol & ".high", 501, num)
        StockChartX1.AddSeries(Symbol & ".low", 501, num)
        StockChartX1.AddSeries(Symbol & ".close", 501, num)
        StockChartX1.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)
        '* Create another chart panel
        num = StockChartX1.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX1.AddSeries(Symbol & ".volume", 503, num)
        StockChartX1.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX1.SeriesWeight(Symbol & ".volume") = 3
        '* Adjust the chart panel heights (80% -- top panel, 20% -- bottom panel)
        StockChartX1.PanelY1(1) = Me.StockChartX1.Height * 0.8

        Dim i As Long

        ' Stops at UBound - 1 to skip the trailing empty slot. If no rows were loaded, the loop
        ' does not run and the chart has series but no points.
        For i = 0 To UBound(Data) - 1
            StockChartX1.AppendValue(Symbol & ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX1.AppendValue(Symbol & ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX1.AppendValue(Symbol & ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX1.AppendValue(Symbol & ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX1.AppendValue(Symbol & ".volume", Data(i).jDate, Data(i).Volume)
        Next

        currentBar = UBound(Data) / 2 + 1

        StockChartX1.ThreeDStyle = True
        StockChartX1.UpColor = Color.Lime
        StockChartX1.DownColor = Color.Red
        StockChartX1.DisplayTitles = True         '// Display the symbols' names
        StockChartX1.ScaleAlignment = 2
        StockChartX1.Update()
    End Sub

    ''' <summary>
    ''' Same construction as LoadChart, for chart 2, and it also zeroes chart 2's right drawing
    ''' space.
    ''' </summary>
    Private Sub LoadChart2(ByRef Symbol As String)
        Dim num As Long
        '* Assign a symbol name to the StockChartX2 object
        StockChartX2.Symbol = Symbol
        '* Create a new chart panel
        num = StockChartX2.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX2.AddSeries(Symbol & ".open", 501, num)
        StockChartX2.AddSeries(Symbol & ".high", 501, num)
        StockChartX2.AddSeries(Symbol & ".low", 501, num)
        StockChartX2.AddSeries(Symbol & ".close", 501, num)
        StockChartX2.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)
        '* Create another chart panel
        num = StockChartX2.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX2.AddSeries(Symbol & ".volume", 503, num)
        StockChartX2.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX2.SeriesWeight(Symbol & ".volume") = 3
        '* Adjust the chart panel heights (80% -- top panel, 20% -- bottom panel)
        StockChartX2.PanelY1(1) = Me.StockChartX2.Height * 0.8

        Dim i As Long
        For i = 0 To UBound(Data) - 1
            StockChartX2.AppendValue(Symbol & ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX2.AppendValue(Symbol & ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX2.AppendValue(Symbol & ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX2.AppendValue(Symbol & ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX2.AppendValue(Symbol & ".volume", Data(i).jDate, Data(i).Volume)
        Next
        currentBar = UBound(Data) / 2 + 1

        StockChartX2.ThreeDStyle = True
        StockChartX2.UpColor = Color.Lime
        StockChartX2.DownColor = Color.Red
        StockChartX2.DisplayTitles = True
        ' //Display the symbols' names
        StockChartX2.ScaleAlignment = 2
        StockChartX2.RightDrawingSpacePixels = 0
        StockChartX2.Update()

    End Sub
    ''' <summary>
    ''' Same construction as LoadChart2, for chart 3.
    ''' </summary>
    Private Sub LoadChart3(ByRef Symbol As String)
        Dim num As Long
        '* Assign a symbol name to the StockChartX3 object
        StockChartX3.Symbol = Symbol
        '* Create a new chart panel
        num = StockChartX3.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX3.AddSeries(Symbol & ".open", 501, num)
        StockChartX3.AddSeries(Symbol & ".high", 501, num)
        StockChartX3.AddSeries(Symbol & ".low", 501, num)
        StockChartX3.AddSeries(Symbol & ".close", 501, num)
        StockChartX3.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)
        '* Create another chart panel
        num = StockChartX3.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX3.AddSeries(Symbol & ".volume", 503, num)
        StockChartX3.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX3.SeriesWeight(Symbol & ".volume") = 3
        '* Adjust the chart panel heights (80% -- top panel, 20% -- bottom panel)
        StockChartX3.PanelY1(1) = Me.StockChartX3.Height * 0.8
        Dim i As Long
        For i = 0 To UBound(Data) - 1
            StockChartX3.AppendValue(Symbol & ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX3.AppendValue(Symbol & ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX3.AppendValue(Symbol & ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX3.AppendValue(Symbol & ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX3.AppendValue(Symbol & ".volume", Data(i).jDate, Data(i).Volume)
        Next
        currentBar = UBound(Data) / 2 + 1

        StockChartX3.ThreeDStyle = True
        StockChartX3.UpColor = Color.Lime
        StockChartX3.DownColor = Color.Red
        StockChartX3.DisplayTitles = True
        ' //Display the symbols' names
        StockChartX3.ScaleAlignment = 2
        StockChartX3.RightDrawingSpacePixels = 0
        StockChartX3.Update()

    End Sub
    ''' <summary>
    ''' Same construction as LoadChart2, for chart 4.
    ''' </summary>
    Private Sub LoadChart4(ByRef Symbol As String)
        Dim num As Long

        '* Assign a symbol name to the StockChartX4 object
        StockChartX4.Symbol = Symbol
        '* Create a new chart panel
        num = StockChartX4.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX4.AddSeries(Symbol & ".open", 501, num)
        StockChartX4.AddSeries(Symbol & ".high", 501, num)
        StockChartX4.AddSeries(Symbol & ".low", 501, num)
        StockChartX4.AddSeries(Symbol & ".close", 501, num)
        StockChartX4.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)
        '* Create another chart panel
        num = StockChartX4.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX4.AddSeries(Symbol & ".volume", 503, num)
        StockChartX4.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX4.SeriesWeight(Symbol & ".volume") = 3
        '* Adjust the chart panel heights (80% -- top panel, 20% -- bottom panel)
        StockChartX4.PanelY1(1) = Me.StockChartX2.Height * 0.8
        Dim i As Long
        For i = 0 To UBound(Data) - 1
            StockChartX4.AppendValue(Symbol & ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX4.AppendValue(Symbol & ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX4.AppendValue(Symbol & ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX4.AppendValue(Symbol & ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX4.AppendValue(Symbol & ".volume", Data(i).jDate, Data(i).Volume)
        Next
        currentBar = UBound(Data) / 2 + 1

        StockChartX4.ThreeDStyle = True
        StockChartX4.UpColor = Color.Lime
        StockChartX4.DownColor = Color.Red
        StockChartX4.DisplayTitles = True
        ' //Display the symbols' names
        StockChartX4.ScaleAlignment = 2
        StockChartX4.RightDrawingSpacePixels = 0
        StockChartX4.Update()

    End Sub
    ''' <summary>
    ''' Same construction as LoadChart2, for chart 5.
    ''' </summary>
    Private Sub LoadChart5(ByRef Symbol As String)
        Dim num As Long

        '* Assign a symbol name to the StockChartX5 object
        StockChartX5.Symbol = Symbol
        '* Create a new chart panel
        num = StockChartX5.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX5.AddSeries(Symbol & ".open", 501, num)
        StockChartX5.AddSeries(Symbol & ".high", 501, num)
        StockChartX5.AddSeries(Symbol & ".low", 501, num)
        StockChartX5.AddSeries(Symbol & ".close", 501, num)
        StockChartX5.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)
        '* Create another chart panel
        num = StockChartX5.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX5.AddSeries(Symbol & ".volume", 503, num)
        StockChartX5.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX5.SeriesWeight(Symbol & ".volume") = 3
        '* Adjust the chart panel heights (80% -- top panel, 20% -- bottom panel)
        StockChartX5.PanelY1(1) = Me.StockChartX5.Height * 0.8
        Dim i As Long
        For i = 0 To UBound(Data) - 1
            StockChartX5.AppendValue(Symbol & ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX5.AppendValue(Symbol & ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX5.AppendValue(Symbol & ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX5.AppendValue(Symbol & ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX5.AppendValue(Symbol & ".volume", Data(i).jDate, Data(i).Volume)
        Next
        currentBar = UBound(Data) / 2 + 1

        StockChartX5.ThreeDStyle = True
        StockChartX5.UpColor = Color.Lime
        StockChartX5.DownColor = Color.Red
        StockChartX5.DisplayTitles = True
        ' //Display the symbols' names
        StockChartX5.ScaleAlignment = 2
        StockChartX5.RightDrawingSpacePixels = 0
        StockChartX5.Update()
    End Sub
    ''' <summary>
    ''' Same construction as LoadChart2, for chart 6.
    ''' </summary>
    Private Sub LoadChart6(ByRef Symbol As String)
        Dim num As Long

        '* Assign a symbol name to the StockChartX6 object
        StockChartX6.Symbol = Symbol
        '* Create a new chart panel
        num = StockChartX6.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX6.AddSeries(Symbol & ".open", 501, num)
        StockChartX6.AddSeries(Symbol & ".high", 501, num)
        StockChartX6.AddSeries(Symbol & ".low", 501, num)
        StockChartX6.AddSeries(Symbol & ".close", 501, num)
        StockChartX6.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)
        '* Create another chart panel
        num = StockChartX6.AddChartPanel()
        '* Add series into the new chart panel
        StockChartX6.AddSeries(Symbol & ".volume", 503, num)
        StockChartX6.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX6.SeriesWeight(Symbol & ".volume") = 3
        '* Adjust the chart panel heights (80% -- top panel, 20% -- bottom panel)
        StockChartX6.PanelY1(1) = Me.StockChartX6.Height * 0.8
        Dim i As Long
        For i = 0 To UBound(Data) - 1
            StockChartX6.AppendValue(Symbol & ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX6.AppendValue(Symbol & ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX6.AppendValue(Symbol & ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX6.AppendValue(Symbol & ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX6.AppendValue(Symbol & ".volume", Data(i).jDate, Data(i).Volume)
        Next
        currentBar = UBound(Data) / 2 + 1

        StockChartX6.ThreeDStyle = True
        StockChartX6.UpColor = Color.Lime
        StockChartX6.DownColor = Color.Red
        StockChartX6.DisplayTitles = True
        ' //Display the symbols' names
        StockChartX6.ScaleAlignment = 2
        StockChartX6.RightDrawingSpacePixels = 0
        StockChartX6.Update()
    End Sub
    ''' <summary>
    ''' Turns a date value into the chart's numeric date. The value comes in as text and is parsed
    ''' with DateTime.Parse under the current culture. An hour of 0 becomes 12, so date-only values
    ''' at midnight are placed at noon, while a time such as 09:30 is kept. The result is stored in
    ''' the string parameter and converted back to Double on return. On any error the message goes
    ''' to debug output and the function returns 0.
    ''' </summary>
    Function GetJDate(ByVal szDate As String) As Double
        On Error GoTo L0

        ' //Convert a string to a julian date

        Dim dt As Date = DateTime.Parse(szDate)
        Dim nHour As Short
        Dim nMinute As Short
        Dim nSecond As Short
        nHour = dt.Hour
        nMinute = dt.Minute
        nSecond = dt.Second
        If nHour = 0 Then nHour = 12

        szDate = StockChartX1.ToJulianDate(dt.Year, dt.Month, dt.Day, nHour, nMinute, nSecond)
        ' This second conversion overwrites the first, so the value returned comes from
        ' StockChartX2.
        szDate = StockChartX2.ToJulianDate(dt.Year, dt.Month, dt.Day, nHour, nMinute, nSecond)

        Return szDate
L0:
        Debug.WriteLine("GetJDate Error: " & Err.Description)
    End Function


    ''' <summary>
    ''' Listbox1's SelectedIndexChanged event also has the handler ListBox1_SelectedIndexChanged.
    ''' This one is empty, so only that other handler changes the chart.
    ''' </summary>
    Private Sub Listbox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Empty second handler for Listbox2; ListBox2_SelectedIndexChanged does the loading.
    ''' </summary>
    Private Sub Listbox2_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Despite its name, this empty handler is attached to Listbox3; ListBox3_SelectedIndexChanged
    ''' does the loading.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox3.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Empty second handler for Listbox4; ListBox4_SelectedIndexChanged does the loading.
    ''' </summary>
    Private Sub Listbox4_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox4.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Empty second handler for Listbox5; ListBox5_SelectedIndexChanged does the loading.
    ''' </summary>
    Private Sub Listbox5_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox5.SelectedIndexChanged

    End Sub

    Private Sub btUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUpdate.Click

        ' Any failure is caught and its description is shown to the user.
        Try
            Dim Savemultiscriptsconn As OleDbConnection
            Savemultiscriptsconn = GetPfsDBConnection()
            Dim Savemultiscriptscmd As OleDbCommand
            ' The UPDATE has no WHERE clause, so the six names are written to every row in
            ' multiscripts. That keeps them in line with Load, which reads the last row. The six
            ' parameters fill the placeholders by position, so they must stay in column order.
            Savemultiscriptscmd = New OleDbCommand(("Update multiscripts set mscript1 = ?, mscript2 = ?, mscript3 = ?, mscript4 = ?, mscript5 = ?, mscript6 = ?"), Savemultiscriptsconn)
            Savemultiscriptscmd.Parameters.AddWithValue("@mscript1", Listbox1.Text)
            Savemultiscriptscmd.Parameters.AddWithValue("@mscript2", Listbox2.Text)
            Savemultiscriptscmd.Parameters.AddWithValue("@mscript3", Listbox3.Text)
            Savemultiscriptscmd.Parameters.AddWithValue("@mscript4", Listbox4.Text)
            Savemultiscriptscmd.Parameters.AddWithValue("@mscript5", Listbox5.Text)
            Savemultiscriptscmd.Parameters.AddWithValue("@mscript6", Listbox6.Text)
            ' Running the update through ExecuteReader still applies it. The reader is closed at
            ' once because the update returns no rows to read.
            Dim Savemultiscriptsreader As OleDbDataReader = Savemultiscriptscmd.ExecuteReader
            Savemultiscriptsreader.Close()
            Savemultiscriptsconn.Close()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error:")
        End Try

    End Sub

    ''' <summary>
    ''' A double-click zooms only the chart that was clicked; each of the six charts has its own
    ''' handler calling ZoomUserDefined.
    ''' </summary>
    Private Sub StockChartX1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX1.DoubleClickEvent
        StockChartX1.ZoomUserDefined()
    End Sub

    Private Sub StockChartX2_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX2.DoubleClickEvent
        StockChartX2.ZoomUserDefined()
    End Sub

    Private Sub StockChartX3_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX3.DoubleClickEvent
        StockChartX3.ZoomUserDefined()
    End Sub

    Private Sub StockChartX4_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX4.DoubleClickEvent
        StockChartX4.ZoomUserDefined()
    End Sub

    Private Sub StockChartX5_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX5.DoubleClickEvent
        StockChartX5.ZoomUserDefined()
    End Sub

    Private Sub StockChartX6_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX6.DoubleClickEvent
        StockChartX6.ZoomUserDefined()
    End Sub
End Class
