' Sets up the scanning form. On Load it fills the sector list, the company picker and several
' status fields from local Access databases. It then reads update dates and two key values from
' web pages whose base addresses come from My.Settings, and finally lays out and shows the panels.
' Three helper functions each open and return a connection to one database file in the application
' folder, and callers close it when done. Choosing a company in oScan clears both charts and
' reloads them in order, stopping at the first load that fails; clicking lvindscan does the same
' for the first chart only.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Partial Public Class RealTimeScan
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        Application.EnableVisualStyles()
    End Sub

    ''' <summary>
    ''' Returns an already opened connection, so the caller must close it. The file path is the
    ''' startup folder plus the file name, with the password option appended after a semicolon so it
    ''' becomes part of the same connection string.
    ''' </summary>
    Private Function GetArcDataConnection() As System.Data.OleDb.OleDbConnection

        Dim arcfilename As String = Application.StartupPath

        arcfilename = arcfilename & "\arcdata.mdb" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim strArcDataConnection As String = _
                    "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & arcfilename
        Dim dse As New System.Data.OleDb.OleDbConnection(strArcDataConnection)
        dse.Open()
        Return dse
    End Function
    Private Function GetEodConnection() As System.Data.OleDb.OleDbConnection
        Dim eodfilename As String = Application.StartupPath

        eodfilename = eodfilename & "\eod.mdb" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim strEodConnection As String = _
                    "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & eodfilename
        Dim dse As New System.Data.OleDb.OleDbConnection(strEodConnection)
        dse.Open()
        Return dse
    End Function
    Private Function GetPfsDBConnection() As System.Data.OleDb.OleDbConnection
        Dim pfsfilename As String = Application.StartupPath

        pfsfilename = pfsfilename & "\pfsdb.mdb" & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim strEodConnection As String = _
                    "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & pfsfilename
        Dim dse As New System.Data.OleDb.OleDbConnection(strEodConnection)
        dse.Open()
        Return dse
    End Function

    Private Sub RealTimeScan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Taking TabPage3 out of the TabPages collection hides it from the user while the page
        ' object itself remains.
        Me.TabControl1.TabPages.Remove(TabPage3)

        Me.WindowState = FormWindowState.Maximized


        ListBox1.Items.Clear()

        ' get sector
        Dim dse As OleDb.OleDbConnection = GetEodConnection()

        Dim scomm As New OleDbCommand("SELECT bseg FROM sector ORDER BY bseg asc", dse)
        Dim sreader As OleDbDataReader = scomm.ExecuteReader
        Do While sreader.Read = True


            ListBox1.Items.Add(sreader.Item("bseg"))
        Loop

        dse.Close()

        ' After Clear, SelectedIndex is -1, so this selects the first sector, if the sector table
        ' returned any row.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
        ' These panels stay hidden while the data and web lookups below run, and are shown again
        ' at the end of Load.
        Panel2.Visible = False
        TabControl1.Visible = False
        oScan.Visible = False
        iload.Visible = False
        Me.ProgressBar1.Visible = False
        Me.Label18.Text = ""

        Me.verify1.Text = "8795935265"


        ' Below code is for market today eod + dse info
        ' company tables equitles where scandse is updated

        Dim dseeod2 As OleDb.OleDbConnection = GetEodConnection()

        Dim dcmd As New OleDb.OleDbCommand("SELECT * FROM Company where category like '%eq%' ORDER BY Cname", dseeod2)

        Dim dreader As OleDb.OleDbDataReader = dcmd.ExecuteReader()

        ' Only companies whose category contains "eq" are added, in Cname order, which becomes the
        ' list order in the picker.
        Do While dreader.Read = True

            iload.Items.Add(dreader.Item("cname"))


        Loop

        ' get activation code

        Dim cmdd As New OleDb.OleDbCommand("SELECT * from activation where userid = 'Realtime'", dseeod2)
        Dim vreader As OleDb.OleDbDataReader = cmdd.ExecuteReader()
        ' When several rows match, each one overwrites the text, so the last row read wins.
        Do While vreader.Read = True

            Me.verifyEod.Text = CStr(vreader.Item("activationkey"))

        Loop


        dseeod2.Close()

        ' end of getting activation code


        ' get last update date

        Dim dse2 As OleDb.OleDbConnection = GetArcDataConnection()
        Dim cmd As New OleDb.OleDbCommand("SELECT top 1 dt from scandse order by dt desc", dse2)
        Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader()
        ' TOP 1 with a descending order yields the latest dt. The loop therefore runs at most
        ' once, and an empty table leaves ScanDseDt unchanged.
        Do While reader.Read = True

            ScanDseDt.Value = CDate(reader.Item("dt"))
            ScanDseDt.Refresh()

        Loop
        dse2.Close()

        Me.StockChartX1.RightDrawingSpacePixels() = 0
        StockChartX1.EnumIndicators()
        StockChartX1.EnumPriceStyles()

        Me.StockChartX2.RightDrawingSpacePixels() = 0

        StockChartX2.EnumIndicators()
        StockChartX2.EnumPriceStyles()

        ' Check eod update time

        Try

            ' Get latest update date from dsebd.org.

            Dim iline As String
            Dim doccount1 As String
            iline = ">Last Update<"
            Dim webClient As New System.Net.WebClient
            doccount1 = webClient.DownloadString(My.Settings.ExchangeUrl & "print_Company.php?name=BEXIMCO" & oScan.Text & "")


            Dim pattern2 As String = "[\\\=;_&' %#^`| abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ/:\*\?""'<>|]"
            Dim pattern2_2 As String = "[\\\=;_&'%#^`|/:\*\?""'<>|]"
            Dim r2 As Regex = New Regex(pattern2)
            Dim r22 As Regex = New Regex(pattern2_2)

            Dim eoddata As String

            ' The slice starts 126 characters after the end of the marker and is 24 characters
            ' long.
            eoddata = doccount1.Substring(doccount1.IndexOf(iline) + 126 + iline.Length, 24)


            Me.dt.Text = r22.Replace(eoddata.ToString(), "")

            dt.Text = dt.Text.Replace(Chr(10), "")

            Dim arr1() As String = Nothing
            Dim arrn1 As String = ""

            ' Only the text before the first lowercase "a" is kept, and whatever remains must
            ' convert with CDate on the next step.
            arr1 = dt.Text.Split("a")
            arrn1 = arr1.GetValue(0)


            arr1 = arrn1.Split("a")
            arrn1 = arr1(0)

            Me.dt.Text = arr1(0)


            Me.EqDt.Value = CDate(dt.Text)

            ' other historical data


            Dim iline2 As String

            Dim doccount As String

            iline2 = "Data Update till"

            Dim pattern22_2 As String = "[\\\=;_&' %#^`| /:\*\?""'<>|]"

            Dim r22_2 As Regex = New Regex(pattern22_2)

            Dim webClient1 As New System.Net.WebClient
            doccount = webClient1.DownloadString(My.Settings.QuotesUrl & "update.htm")
            Dim eoddata2 As String

            ' The slice starts 108 characters past the marker and is 13 characters long.
            ' pattern22_2 removes spaces and punctuation but keeps letters.
            eoddata2 = doccount.Substring(doccount.IndexOf(iline2) + 108 + iline2.Length, 13)

            Me.ieod.Text = r22_2.Replace(eoddata2.ToString(), "")
            ' The cleaned text is converted implicitly into the picker's date value; if it cannot
            ' be converted, the error lands in the Catch.
            Me.iEodDt.Value = r22_2.Replace(eoddata2.ToString(), "")

            Dim iline3 As String = "SerialKey1"
            Dim iline4 As String = "SerialKey2"
            Dim webClient3 As New System.Net.WebClient
            Dim pattern3 As String = "[\\\=;_&' %#^`| abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ/:\*\?""'<>|]"
            Dim r23 As Regex = New Regex(pattern3)

            Dim docCount3 As String = webClient3.DownloadString(My.Settings.QuotesUrl & "scp.htm")
            Dim scp1_1 As String
            Dim scp2_1 As String

            ' Both keys use the same rule: 28 characters starting 90 past their marker. Letters,
            ' spaces and the listed punctuation are then stripped, along with line feeds.
            scp1_1 = docCount3.Substring(docCount3.IndexOf(iline3) + 90 + iline3.Length, 28)
            scp2_1 = docCount3.Substring(docCount3.IndexOf(iline4) + 90 + iline4.Length, 28)
            Me.scp1.Text = r23.Replace(scp1_1.ToString(), "")
            Me.scp2.Text = r23.Replace(scp2_1.ToString(), "")

            Me.scp1.Text = Me.scp1.Text.Replace(Chr(10), "")
            Me.scp2.Text = Me.scp2.Text.Replace(Chr(10), "")


        Catch obex As OleDbException
        Catch ex As Exception

        End Try
        ' Form_Resize is not tied to a resize event here, so the layout is computed only once, at
        ' the end of Load.
        Form_Resize()

        Panel2.Visible = True
        TabControl1.Visible = True

        Me.ProgressBar1.Visible = True
        Me.Label18.Text = "Loading Status"
    End Sub

    Private Sub Form_Resize()


        Me.Panel2.Location = New Point(0, 0)


        Me.TabControl1.Width = Me.Width
        ' The tab control fills the form below Panel2. For example, with a form 800 high and
        ' Panel2 100 high, it gets 700 height at y = 100, and StockChartX1 then gets 645.
        Me.TabControl1.Height = Me.Height - Panel2.Height
        Me.TabControl1.Location = New Point(0, Panel2.Height)

        Me.lvindscan.Height = TabControl1.Height - 15
        Me.lvindscan.Width = TabControl1.Width - 20

        Me.StockChartX1.Location = New Point(0, 0)
        Me.StockChartX1.Height = TabControl1.Height - 55
        Me.StockChartX1.Width = TabControl1.Width - 10


        Me.ListBox1.Height = TabControl1.Height


        Me.ListBox1.Location = New Point(0, 0)
        Me.lvperatio.Width = TabControl1.Width - ListBox1.Width - 20
        Me.lvperatio.Height = TabControl1.Height - 60

        Me.lvperatio.Location = New Point(ListBox1.Width, 0)

    End Sub


    ''' <summary>
    ''' Both charts are emptied first so that a failed load does not leave the previous company's
    ''' series showing.
    ''' </summary>
    Private Sub oScan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oScan.SelectedIndexChanged
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()

        StockChartX2.ClearAllSeries()
        StockChartX2.RemoveAllSeries()

        ' If the first load fails, the method exits before LoadData2 runs, so the second chart
        ' stays empty.
        If LoadData(symbol:="" & oScan.Text & "") = False Then ' Load Data
            MsgBox("Couldn't load " & oScan.Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Exit Sub
        End If

        LoadChart(Symbol:="" & oScan.Text & "") ' Load Chart

        If LoadData2(symbol:="" & oScan.Text & "") = False Then ' Load Data
            MsgBox("Couldn't load " & oScan.Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Exit Sub
        End If

        LoadChart2(Symbol:="" & oScan.Text & "") ' Load Chart
        getsxval()
    End Sub

    ''' <summary>
    ''' Although named for selection change, this runs on Click. A click that leaves nothing
    ''' selected makes SelectedItems(0) throw.
    ''' </summary>
    Private Sub lvindscan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvindscan.Click
        Dim sSQL As String

        sSQL = "Select company.*, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, dse.cp as mp " & _
       "from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN Dse ON Dse.code = Company.cname) " & _
       "where cname = '" & Me.lvindscan.SelectedItems(0).SubItems(0).Text & "'"

        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()
        If LoadData3(symbol:="" & Me.lvindscan.SelectedItems(0).SubItems(0).Text & "") = False Then ' Load Data
            MsgBox("Couldn't load " & Me.lvindscan.SelectedItems(0).SubItems(0).Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Exit Sub
        End If

        LoadChart3(Symbol:="" & Me.lvindscan.SelectedItems(0).Text & "")

    End Sub


    Private Function LoadData(ByRef symbol As String) As Boolean '


        Dim dcmd As OleDb.OleDbCommand
        Dim dse As OleDb.OleDbConnection = GetArcDataConnection()
        Dim dreader As OleDb.OleDbDataReader

        ' The time part of each picker is dropped, so the range runs from midnight of the start
        ' day to midnight of the end day.
        Dim sdt1 As Date = New Date(Me.DTP9M.Value.Year, Me.DTP9M.Value.Month, Me.DTP9M.Value.Day)
        Dim edt1 As Date = New Date(Me.LDTP.Value.Year, Me.LDTP.Value.Month, Me.LDTP.Value.Day)

        dcmd = New OleDb.OleDbCommand("SELECT * FROM scandse" & " where code = ?" & _
                                       " and dt between ? and ? order by dt asc", dse)
        ' OleDb binds "?" placeholders by position, not by name, so these parameters must be added
        ' in the order code, start, end.
        dcmd.Parameters.AddWithValue("@code", symbol)
        dcmd.Parameters.Add("@sdt", OleDbType.Date).Value = sdt1
        dcmd.Parameters.Add("@edt", OleDbType.Date).Value = edt1
        dreader = dcmd.ExecuteReader()


        ' The error handler is set after ExecuteReader. Errors while reading rows go to
        ' LoadDataError, while errors in opening or executing the query reach the caller.
        On Error GoTo LoadDataError

        ' Each row fills the current last slot and then grows the array by one. After 3 rows,
        ' UBound(Data) is 3 and slot 3 is left empty.
        ReDim Data(0)

        Do While dreader.Read()



            Data(UBound(Data)).jDate = GetJDate(dreader("dt"))
            Data(UBound(Data)).OpenPrice = dreader("op")
            Data(UBound(Data)).HighPrice = dreader("hp")
            Data(UBound(Data)).LowPrice = dreader("lp")
            Data(UBound(Data)).ClosePrice = dreader("cp")
            Data(UBound(Data)).Volume = dreader("vol")
            ReDim Preserve Data(UBound(Data) + 1)
        Loop
        dse.Close()

        ' Success
        Return True

LoadDataError:

        dse.Close()

        ' Error
        Return False
    End Function


End Class
