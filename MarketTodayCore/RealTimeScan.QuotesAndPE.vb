' Loads stored quote rows for a symbol into the shared Data array and draws them as candles and
' volume. It also scrapes a company's quote page into the form's text boxes and appends the
' figures as a scandse row, and lists a sector's valuation ratios from a joined query. LoadData3
' must run before LoadChart3, because the chart reads Data only up to its last filled slot.
' Choosing a company in iload runs the scrape and insert. Choosing a sector in ListBox1 runs
' FillPE and then FormatListPE, which colours rows by the A.PE column. Option Compare Text makes
' string comparisons in this file ignore case.
Option Compare Text
Imports AxSTOCKCHARTXLib
Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Partial Public Class RealTimeScan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Data with one row per stored bar for symbol, oldest first, and always leaves one empty
    ''' slot at the end: for three rows UBound(Data) is 3 and slots 0 to 2 hold data. It returns
    ''' True after all rows are read. An error raised once the handler is set, including a DBNull
    ''' value assigned to a price field, jumps to L0, closes the connection and returns False,
    ''' leaving Data partly filled.
    ''' </summary>
    Private Function LoadData3(ByRef symbol As String) As Boolean
        Dim con As OleDbConnection = GetArcDataConnection()
        Dim cmd As New OleDbCommand("SELECT * FROM scandse where code = ? order by dt asc", con)
        ' A Nothing symbol is sent as an empty string, so it matches only rows whose code is
        ' empty.
        cmd.Parameters.AddWithValue("@code", If(symbol, ""))
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        On Error GoTo L0

        ' Starts with a single slot; each row fills the last slot and then grows the array by one,
        ' so the trailing slot stays blank and readers must stop at UBound(Data) - 1.
        ReDim Data(0)

        While reader.Read
            Data(UBound(Data)).jDate = GetJDate(reader("dt"))
            Data(UBound(Data)).OpenPrice = reader("op")
            Data(UBound(Data)).HighPrice = reader("hp")
            Data(UBound(Data)).LowPrice = reader("lp")
            Data(UBound(Data)).ClosePrice = reader("cp")
            Data(UBound(Data)).Volume = reader("vol")
            ReDim Preserve Data(UBound(Data) + 1)
        End While

        con.Close()
        Return True
L0:
        con.Close()
        Return False
    End Function
    ''' <summary>
    ''' Builds a price panel with four candle series and a second panel for volume, then appends
    ''' every filled Data slot to all five series. The series are keyed by the symbol plus the
    ''' suffixes .open, .high, .low, .close and .volume, and the same keys must be used when
    ''' appending values and setting colours.
    ''' </summary>
    Private Sub LoadChart3(ByRef Symbol As String)
        StockChartX1.Symbol = Symbol

        Dim panel As Long = StockChartX1.AddChartPanel()
        StockChartX1.AddSeries(Symbol & ".open", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.AddSeries(Symbol & ".high", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.AddSeries(Symbol & ".low", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.AddSeries(Symbol & ".close", STOCKCHARTXLib.SeriesType.stCandleChart, panel)



        ' ColorTranslator.ToOle converts the .NET colour to the OLE colour value that the ActiveX
        ' property takes.
        StockChartX1.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(System.Drawing.Color.Lime)

        panel = StockChartX1.AddChartPanel()

        'Add Volume
        StockChartX1.AddSeries(Symbol & ".volume", STOCKCHARTXLib.SeriesType.stVolumeChart, panel)

        StockChartX1.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(System.Drawing.Color.Blue)
        StockChartX1.SeriesWeight(Symbol & ".volume") = 3

        ' Places the top of panel 1 at 80 percent of the control height, for example 400 for a
        ' control 500 pixels high.
        StockChartX1.PanelY1(1) = StockChartX1.Height * 0.8

        Dim i As Long
        ' Stops at UBound(Data) - 1 so the blank trailing slot is not plotted; with three rows
        ' plus the blank slot, i runs from 0 to 2.
        For i = 0 To UBound(Data) - 1
            StockChartX1.AppendValue(Symbol & ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX1.AppendValue(Symbol & ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX1.AppendValue(Symbol & ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX1.AppendValue(Symbol & ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX1.AppendValue(Symbol & ".volume", Data(i).jDate, Data(i).Volume)
        Next

        ' Sets currentBar to roughly the middle bar; because / is floating division, UBound 10
        ' gives 6 and UBound 9 gives 5.5 before any conversion to currentBar's type.
        currentBar = (UBound(Data) / 2) + 1

        StockChartX1.ThreeDStyle = True
        StockChartX1.UpColor = Color.Lime
        StockChartX1.DownColor = Color.Red
        StockChartX1.DisplayTitles = True
        StockChartX1.ScaleAlignment = STOCKCHARTXLib.ScaleAlignmentType.scAlignRight
        StockChartX1.RightDrawingSpacePixels = 0

        ' Redraws the chart once all series, values and style settings are in place.
        StockChartX1.Update()
    End Sub
    ''' <summary>
    ''' Runs only when dt holds text and both scp/verify pairs match under Val. Because Val turns
    ''' non-numeric text into 0, two non-numeric values compare as equal. It then refuses to
    ''' continue while ScanDseDt is earlier than iEodDt or EqDt equals iEodDt. Otherwise it loads
    ''' the newest stored scandse date into ScanDseDt and clears the iload selection. When EqDt is
    ''' later than iEodDt, it also deletes the rows stored for EqDt's day and calls ListBoxiLoad.
    ''' </summary>
    Private Sub btnXml_Click(sender As System.Object, e As System.EventArgs) Handles btnXml.Click
        If dt.Text = "" Then
            ' Style 48 + 0 is the exclamation icon with only an OK button.
            MsgBox("Please check Internet Connection", 48 + 0, "Market Today 7.0")
        ElseIf Val(scp1.Text) <> Val(verify1.Text) Then
            MsgBox("Unauthorized", 48 + 0, "Market Today 7.0")
        ElseIf Val(scp2.Text) <> Val(verifyEod.Text) Then
            MsgBox("Unauthorized", 48 + 0, "Market Today 7.0")

        Else


            ' These comparisons use the pickers' full date and time values, not just the day.
            If ScanDseDt.Value < iEodDt.Value Then
                MsgBox("Please make sure that you have updated EOD Data before attempting to realtime Scan", MsgBoxStyle.Exclamation, "Market Today 7 Pro")
                Exit Sub
            ElseIf EqDt.Value = iEodDt.Value Then
                MsgBox("Please try after sometimes", MsgBoxStyle.Exclamation, "Market Today 7 Pro")
                Exit Sub

            Else
                Dim sdcon As OleDbConnection = GetArcDataConnection()
                ' TOP 1 with a descending order returns only the latest stored date; on an empty
                ' table the loop never runs and ScanDseDt keeps its current value.
                Dim sdcom As New OleDbCommand("SELECT top 1 dt from scandse order by dt desc", sdcon)

                Dim dreader As OleDbDataReader = sdcom.ExecuteReader()

                While dreader.Read

                    ScanDseDt.Value = dreader("dt")
                    ScanDseDt.Refresh()

                End While

                dreader.Close()
                sdcon.Close()
                sdcon.Dispose()

                If iload.Items.Count > 0 Then
                    ' Count - (Count + 1) is always -1, for example 5 - 6, which leaves iload with
                    ' no selection.
                    iload.SelectedIndex = iload.Items.Count - (iload.Items.Count + 1)
                End If

                If EqDt.Value > iEodDt.Value Then

                    Dim my_conn As OleDbConnection = GetArcDataConnection()
                    ' The time part is dropped, so the delete matches only rows whose dt equals
                    ' midnight of EqDt's day.
                    Dim dt As Date = New Date(EqDt.Value.Year, EqDt.Value.Month, EqDt.Value.Day)
                    Dim dq1 As String = "delete * from scandse where dt = ?"
                    Dim my_command As OleDbCommand = New OleDbCommand(dq1, my_conn)
                    my_command.Parameters.AddWithValue("@dt", dt)
                    Dim numAffected As Integer = my_command.ExecuteNonQuery()
                    Try

                        ProgressBar1.Value = 0
                        ListBoxiLoad()

                        my_conn.Close()


                    Catch myerror As OleDbException
                        MsgBox(myerror.Message, MsgBoxStyle.Exclamation, "Market Today 7 Pro")
                    Catch err As Exception
                        MsgBox(err.Message, MsgBoxStyle.Exclamation, "Market Today 7 Pro")
                    Finally
                        ' Finally closes the connection on every path; a second Close after the
                        ' one in the Try block is allowed by OleDbConnection.
                        my_conn.Close()
                    End Try
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Downloads the quote page for the company in iload.Text. Each figure is found by its label
    ''' and taken as a fixed-length slice at a fixed offset after it, and the slice is stripped down
    ''' to digits and punctuation. The day's range is split into low and high, and EqDt is set from
    ''' the page's update text. When the high is above zero, the figures are inserted as a new
    ''' scandse row; any exception during the insert is caught and discarded.
    ''' </summary>
    Private Sub iload_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iload.SelectedIndexChanged

        op.Clear()
        high.Clear()
        low.Clear()
        hl.Clear()

        ycp.Clear()

        ltp.Clear()
        trd.Clear()

        vol.Clear()

        CPInterval.Clear()

        chp.Clear()

        Dim ldate As Date = New Date(EqDt.Value.Year, EqDt.Value.Month, EqDt.Value.Day)
        Dim ldate1 As Date = New Date(ScanDseDt.Value.Year, ScanDseDt.Value.Month, ScanDseDt.Value.Day)

        ' Wrapping each label in > and < makes IndexOf match it only as the whole text of an
        ' element, not as part of longer text.
        Dim mcname As String = ">" & "Last Trade" & "<"
        Dim mcp As String = ">" & "Open Price" & "<"
        Dim mclose As String = ">" & "Yesterday Close" & "<"
        Dim ttrd As String = ">" & "Total Trade" & "<"
        Dim volz As String = ">" & "Volume" & "<"
        Dim rangehl As String = ">" & "Day's Range" & "<"
        Dim day As String = ">" & "Last Update" & "<"

        Dim chgzz As String = ">" & "Change" & "<"

        Dim WC1 As New System.Net.WebClient
        Dim WC2 As New System.Net.WebClient

        Dim str1 As String

        ' The company code from iload.Text is appended to the page address as the name query
        ' value.
        str1 = WC1.DownloadString(My.Settings.ExchangeUrl & "print_Company.php?name=" & iload.Text & "")


        ' pattern1 removes letters, spaces and the listed symbols, keeping digits, dots, commas
        ' and hyphens; pattern removes only the symbols and keeps letters and spaces for the
        ' update text.
        Dim pattern1 = "[\\\=;_&' %#^`| abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ/:\*\?""'<>|]"
        Dim pattern = "[\\\=;_&'%#^`|/:\*\?""'<>|]"

        ' Each slice begins a fixed number of characters past the end of its label; if a label is
        ' missing, IndexOf returns -1, and Substring throws if a slice runs past the end of the
        ' page.
        Dim finstr4 As String = str1.Substring(str1.IndexOf(mcname) + 142 + mcname.Length, 8)
        Dim finstr5 As String = str1.Substring(str1.IndexOf(mcp) + 142 + mcp.Length, 8)
        Dim finstr6 As String = str1.Substring(str1.IndexOf(mclose) + 142 + mclose.Length, 8)
        Dim finstr7 As String = str1.Substring(str1.IndexOf(ttrd) + 142 + ttrd.Length, 8)
        Dim finstr8 As String = str1.Substring(str1.IndexOf(volz) + 142 + volz.Length, 8)

        Dim fin As String = str1.Substring(str1.IndexOf(rangehl) + 142 + rangehl.Length, 20)
        Dim fin1 As String = str1.Substring(str1.IndexOf(day) + 126 + day.Length, 24)
        Dim finstrCh As String = str1.Substring(str1.IndexOf(chgzz) + 570 + chgzz.Length, 13)
        Dim rgx1 As New Regex(pattern1)
        Dim rgx As New Regex(pattern)

        ' The numeric figures use the stricter pattern1; only the update text uses pattern, so its
        ' words survive.
        ltp.Text = rgx1.Replace(finstr4, "")
        op.Text = rgx1.Replace(finstr5, "")
        ycp.Text = rgx1.Replace(finstr6, "")
        trd.Text = rgx1.Replace(finstr7, "")
        vol.Text = rgx1.Replace(finstr8, "")

        hl.Text = rgx1.Replace(fin, "")
        dt.Text = rgx.Replace(fin1, "")
        chp.Text = rgx1.Replace(finstrCh, "")

        ' Neither pattern removes line feeds, so they are stripped from each field separately.
        ltp.Text = ltp.Text.Replace(vbLf, "")
        op.Text = op.Text.Replace(vbLf, "")
        ycp.Text = ycp.Text.Replace(vbLf, "")
        trd.Text = trd.Text.Replace(vbLf, "")

        vol.Text = vol.Text.Replace(vbLf, "")

        hl.Text = hl.Text.Replace(vbLf, "")
        dt.Text = dt.Text.Replace(vbLf, "")
        chp.Text = chp.Text.Replace(vbLf, "")

        Dim tst As String() = Nothing
        Dim open_p As String = ""

        ' Keeps only the text before the first lowercase a; the second split on the same character
        ' finds none and returns the same value.
        open_p = dt.Text.Split("a"c).GetValue(0)
        tst = (open_p.Split("a"c))
        open_p = tst(0)
        dt.Text = tst(0)

        Dim tst1 As String() = Nothing
        Dim high_p As String = ""

        ' hl holds the range as low-high: for 10.5-12.3, index 0 gives the low 10.5 and index 1
        ' gives the high 12.3. A range without a hyphen makes GetValue(1) throw.
        high_p = hl.Text.Split("-"c).GetValue(1)
        tst1 = (high_p.Split("-"c))
        high_p = tst1(0)
        high.Text = tst1(0)

        Dim tst2 As String() = Nothing
        Dim low_P As String = ""

        low_P = hl.Text.Split("-"c).GetValue(0)
        tst2 = (low_P.Split("-"c))
        low_P = tst2(0)
        low.Text = tst2(0)

        ' sval is volume times the day's low, both read with Val; for example, 200 and 12.5 give
        ' 2500.
        sval.Text = Val(vol.Text) * Val(low.Text)

        ''EQUITY DATE
        EqDt.Value = CDate(dt.Text)

        ' EqDt now holds the page's update time, which btnXml_Click compares with iEodDt and uses
        ' to choose which day's rows to delete.
        EqDt.Refresh()
        Dim conn As OleDbConnection = GetArcDataConnection()

        Try

            ' high.Text is converted to a number for this test; a zero high skips the insert, and
            ' non-numeric text raises an exception that the Catch swallows.
            If high.Text > 0 Then

                ' The positional VALUES list relies on scandse's column order being code, dt, op,
                ' hp, lp, cp, chp, trd, vol, sval; OleDb binds ? markers by position, so the
                ' parameter names serve only as labels.
                Dim sinsert As String = "INSERT INTO scandse VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                Dim cmd As OleDbCommand = New OleDbCommand(sinsert, conn)
                cmd.Parameters.AddWithValue("@code", iload.Text)
                ' Dates and numbers are passed as strings, and the database converts them to the
                ' column types.
                cmd.Parameters.AddWithValue("@dt", dt.Text)
                cmd.Parameters.AddWithValue("@op", op.Text)
                cmd.Parameters.AddWithValue("@hp", high.Text)
                cmd.Parameters.AddWithValue("@lp", low.Text)
                cmd.Parameters.AddWithValue("@cp", ltp.Text)
                cmd.Parameters.AddWithValue("@chp", chp.Text)
                cmd.Parameters.AddWithValue("@trd", trd.Text)
                cmd.Parameters.AddWithValue("@vol", vol.Text)
                cmd.Parameters.AddWithValue("@sval", sval.Text)

                Dim numAffected As Integer = cmd.ExecuteNonQuery()

            End If



        Catch er As Exception


        Finally
            conn.Close()
        End Try
    End Sub
    Private Sub btnXml_Click_1(sender As System.Object, e As System.EventArgs) Handles btnXml.Click

    End Sub
    Private Sub btnupdate_Click(sender As System.Object, e As System.EventArgs) Handles btnupdate.Click

    End Sub

#Region "StockChart events"

    Private Sub StockChartX1_DoubleClick(eventSender As System.Object, eventArgs As System.EventArgs) Handles StockChartX1.DoubleClickEvent
        StockChartX1.ZoomUserDefined()
    End Sub

#End Region

    ''' <summary>
    ''' Lists the latest-date scandse rows for the sector whose bseg equals the selected ListBox1
    ''' text. The company and sector tables come from eod.mdb in the application folder. Single
    ''' quotes are doubled so a value such as A'B stays inside the SQL literal.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim sqlstring1 As String
        ' Ratios are computed in SQL. pe is cp/eps, so cp 50 with eps 5 gives 10. mktcap is
        ' securities*cp/10000000, so 20000000 shares at 50 give 100. Half-year and quarterly EPS
        ' are scaled to a year (hyeps*2, q1eps*4, q3eps/3*4), and ape8 to ape40 are aeps times
        ' fixed multiples. Rows with null eps are excluded, and rows are ordered by cp/aeps
        ' ascending.
        sqlstring1 = "SELECT scandse.*, company.*, scandse.cp as dcp, ((company.securities*(company.sppub/100))*scandse.cp)/10000000 as pubmktcap, (company.securities*scandse.cp)/10000000 as mktcap, dcp/company.eps as pe, dcp/company.aeps as ape, dcp/(company.hyeps*2) as hype, company.hyeps*2 as fhyeps, company.q1eps*4 as fq1eps, (company.q3eps/3)*4 as fq3eps, dcp/(company.q1eps*4) as q1pe, dcp/((company.q3eps/3)*4) as q3pe, dcp/company.nav as mpnav, dcp/company.nocf as mpnocf, aeps*8 as ape8, aeps*10 as ape10, aeps*12 as ape12, aeps*15 as ape15, aeps*25 as ape25, aeps*20 as ape20, aeps*40 as ape40 from ((scandse inner join ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) ON scandse.code = Company.cname) " & _
                    " inner join ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[sector]) on company.secid = sector.secid) where sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "' and company.eps is not null and scandse.dt=(select max(scandse.dt) from scandse) order by scandse.cp/company.aeps asc"

        ' FormatListPE must follow FillPE because it colours the rows that FillPE has just added.
        FillPE(sqlstring1)
        FormatListPE()

    End Sub
    ''' <summary>
    ''' Rebuilds lvperatio's columns and rows from sqlstring, which must return the fields read
    ''' below by name. Sub-items are added in the same order as the columns, so adding or moving a
    ''' column means changing both lists and the indexes in FormatListPE. Null ratios show as empty
    ''' cells. On a read error, the message is shown and the rows loaded so far are still coloured.
    ''' </summary>
    Public Sub FillPE(ByVal sqlstring As String)
        lvperatio.Items.Clear()
        lvperatio.Columns.Clear()
        lvperatio.Columns.Add("Script", 90, HorizontalAlignment.Left)
        lvperatio.Columns.Add("LTP/Close", 70, HorizontalAlignment.Right)
        lvperatio.Columns.Add("Ch%", 40, HorizontalAlignment.Right)
        lvperatio.Columns.Add("A.PE", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("PE", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("High", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("Low", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("Trade", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("Volume", 60, HorizontalAlignment.Right)
        lvperatio.Columns.Add("A.EPS", 50, HorizontalAlignment.Right)

        lvperatio.Columns.Add("EPS", 50, HorizontalAlignment.Right)

        lvperatio.Columns.Add("YEND", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("MP/NAV", 50, HorizontalAlignment.Right)

        lvperatio.Columns.Add("8APE", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("10APE", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("12APE", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("15APE", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("20APE", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("25APE", 50, HorizontalAlignment.Right)
        lvperatio.Columns.Add("40APE", 50, HorizontalAlignment.Right)

        lvperatio.Columns.Add("MCap", 60, HorizontalAlignment.Right)

        Dim conn As OleDbConnection = GetArcDataConnection()


        Dim c As New OleDbCommand
        Dim dr As OleDbDataReader
        c.Connection = conn
        c.CommandText = sqlstring
        dr = c.ExecuteReader

        Try
            While dr.Read
                Dim item As New ListViewItem(Format(dr("cname").ToString, ""))
                item.SubItems.Add(dr("dcp").ToString)
                ' Format with 0.0 rounds to one decimal, so 2.36 shows as 2.4.
                item.SubItems.Add(Format((dr("chp")), "0.0"))
                ' A null ratio, which SQL arithmetic yields when an input such as aeps is null,
                ' becomes an empty cell; FormatListPE then skips that row for the A.PE test.
                If dr("ape") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("ape"), "0.00"))
                End If
                If dr("pe") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("pe"), "0.00"))
                End If
                item.SubItems.Add(dr("hp").ToString)
                item.SubItems.Add(dr("lp").ToString)
                item.SubItems.Add(dr("trd").ToString)

                item.SubItems.Add(dr("vol").ToString)
                If dr("aeps") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("aeps"), "0.00"))
                End If
                If dr("eps") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("eps"), "0.00"))
                End If
                If dr("yend") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(dr("yend").ToString)
                End If

                If dr("mpnav") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("mpnav"), "0.00"))
                End If

                If dr("ape8") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("ape8"), "0.00"))
                End If
                If dr("ape10") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("ape10"), "0.00"))
                End If
                If dr("ape12") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("ape12"), "0.00"))
                End If
                If dr("ape15") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("ape15"), "0.00"))
                End If
                If dr("ape20") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("ape20"), "0.00"))
                End If
                If dr("ape25") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("ape25"), "0.00"))
                End If
                If dr("ape40") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("ape40"), "0.00"))
                End If
                If dr("mktcap") Is DBNull.Value Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(Format(dr("mktcap"), "0.00"))
                End If
                lvperatio.Items.Add(item)
            End While
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Market Today 7 Pro")
            FormatListPE()
        Finally
            dr.Close()
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Colours each row by its A.PE sub-item at index 3: green for positive, red for negative and
    ''' blue for zero. Sub-items 4 to 15 get fixed colours in all three cases, and sub-items after
    ''' 15 keep their default colour. A row whose A.PE is empty keeps the default colours.
    ''' </summary>
    Private Sub FormatListPE()
        For i As Integer = 0 To lvperatio.Items.Count - 1 ' row
            ' Turning off UseItemStyleForSubItems is required for a sub-item's ForeColor to show;
            ' otherwise the item's own style paints every cell.
            lvperatio.Items(i).UseItemStyleForSubItems = False
            ' An empty A.PE would make CDbl throw, so the row is skipped once its style flag is
            ' set.
            If lvperatio.Items(i).SubItems(3).Text = "" Then Continue For
            ' The three tests are separate Ifs on the same value, and exactly one of them matches
            ' any number.
            If CDbl(lvperatio.Items(i).SubItems(3).Text) > 0 Then '' Positive PE
                lvperatio.Items(i).SubItems(0).ForeColor = Color.Green
                lvperatio.Items(i).SubItems(1).ForeColor = Color.Green
                lvperatio.Items(i).SubItems(2).ForeColor = Color.Green
                lvperatio.Items(i).SubItems(3).ForeColor = Color.Green
                lvperatio.Items(i).SubItems(4).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(5).ForeColor = Color.CadetBlue
                lvperatio.Items(i).SubItems(6).ForeColor = Color.SeaGreen


                lvperatio.Items(i).SubItems(7).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(8).ForeColor = Color.CadetBlue
                lvperatio.Items(i).SubItems(9).ForeColor = Color.Blue
                lvperatio.Items(i).SubItems(10).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(11).ForeColor = Color.CadetBlue


                lvperatio.Items(i).SubItems(12).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(13).ForeColor = Color.Blue
                lvperatio.Items(i).SubItems(14).ForeColor = Color.CadetBlue
                lvperatio.Items(i).SubItems(15).ForeColor = Color.Chocolate

            End If
            If CDbl(lvperatio.Items(i).SubItems(3).Text) < 0 Then   '' Negative PE
                lvperatio.Items(i).SubItems(0).ForeColor = Color.Red
                lvperatio.Items(i).SubItems(1).ForeColor = Color.Red
                lvperatio.Items(i).SubItems(2).ForeColor = Color.Red
                lvperatio.Items(i).SubItems(3).ForeColor = Color.Red
                lvperatio.Items(i).SubItems(4).ForeColor = Color.Chocolate

                lvperatio.Items(i).SubItems(5).ForeColor = Color.CadetBlue

                lvperatio.Items(i).SubItems(6).ForeColor = Color.CadetBlue

                lvperatio.Items(i).SubItems(7).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(8).ForeColor = Color.CadetBlue
                lvperatio.Items(i).SubItems(9).ForeColor = Color.Blue
                lvperatio.Items(i).SubItems(10).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(11).ForeColor = Color.CadetBlue

                lvperatio.Items(i).SubItems(12).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(13).ForeColor = Color.Blue
                lvperatio.Items(i).SubItems(14).ForeColor = Color.CadetBlue
                lvperatio.Items(i).SubItems(15).ForeColor = Color.Chocolate

            End If
            ' The zero case differs from the positive case only in the blue text for the first
            ' four cells and the SkyBlue for sub-item 6.
            If CDbl(lvperatio.Items(i).SubItems(3).Text) = 0 Then
                lvperatio.Items(i).SubItems(0).ForeColor = Color.Blue
                lvperatio.Items(i).SubItems(1).ForeColor = Color.Blue
                lvperatio.Items(i).SubItems(2).ForeColor = Color.Blue
                lvperatio.Items(i).SubItems(3).ForeColor = Color.Blue

                lvperatio.Items(i).SubItems(4).ForeColor = Color.Chocolate

                lvperatio.Items(i).SubItems(5).ForeColor = Color.CadetBlue


                lvperatio.Items(i).SubItems(6).ForeColor = Color.SkyBlue



                lvperatio.Items(i).SubItems(7).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(8).ForeColor = Color.CadetBlue
                lvperatio.Items(i).SubItems(9).ForeColor = Color.Blue
                lvperatio.Items(i).SubItems(10).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(11).ForeColor = Color.CadetBlue

                lvperatio.Items(i).SubItems(12).ForeColor = Color.Chocolate
                lvperatio.Items(i).SubItems(13).ForeColor = Color.Blue
                lvperatio.Items(i).SubItems(14).ForeColor = Color.CadetBlue
                lvperatio.Items(i).SubItems(15).ForeColor = Color.Chocolate

            End If



        Next


    End Sub


End Class
