' Fills and colours the lvindscan list view with technical-indicator scan results, and stores the
' latest chart indicator values in the tascan table. A scan handler builds a SELECT that joins
' tascan with dse and with the company and sector tables in eod.mdb. It passes that query to
' FillScan, whose ten-column layout FormatList then colours. FillMACDScan builds a
' twenty-three-column layout whose hidden MACD, stochastic and PElimit columns are read back by
' FormatListBuy or FormatListSell. getsxval writes one tascan row for the code in oScan.Text from
' StockChartX1 and StockChartX2, two timers step oScan and iload through their items one per tick,
' and column clicks re-sort the list.
Imports System.Data.OleDb

Partial Public Class RealTimeScan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the Williams %R scan using the lower and upper bounds typed into williamsr1 and
    ''' williamsr2, and shows the hits in the ten-column layout.
    ''' </summary>
    Private Sub cmdwilliamsr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdwilliamsr.Click

        Dim sqlstring As String
        Dim wr1, wr2 As String

        ' Val reads only the leading numeric part of the text and gives 0 for non-numeric input,
        ' so "-80abc" becomes -80 and "abc" becomes 0. Str then turns the number back into text,
        ' with a leading space for non-negative values ("-80" or " 0"), before it is spliced into
        ' the query.
        wr1 = Str(Val(williamsr1.Text))
        wr2 = Str(Val(williamsr2.Text))

        ' The bracketed MS Access prefix pulls company and sector from eod.mdb into the same
        ' query. Rows are kept only when williamsr lies between the two bounds and is below 0.1,
        ' and only for the latest dt in dse. The ape column is dse.cp divided by company.aeps.
        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, tascan.cci, tascan.mfi, " & _
            "tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, " & _
            "tascan.macdsignaltwo, tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, " & _
            "dse.cp, dse.cp/company.aeps as ape, company.secid, sector.bseg from ((tascan inner join dse on tascan.code = dse.code) inner join " & _
            "([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) on tascan.code = company.cname) " & _
            "inner join ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[sector]) " & _
            "on company.secid=sector.secid where williamsr between val(" & wr1 & ") and val(" & wr2 & ") and williamsr<0.1 " & _
            "and dt=(select max(dt) from dse) order by tascan.code asc"

        ' FormatList colours subitems 0 to 9, which matches the ten columns FillScan creates, so
        ' these two must be called in this order.
        FillScan(sqlstring)
        FormatList()


    End Sub
    ''' <summary>
    ''' Rebuilds lvindscan with twenty-three columns and adds one row per reader record. The query
    ''' passed in must return every field read below, including pelimit, which the Williams query
    ''' does not select. A missing field makes Item throw, the generic Catch shows its message, and
    ''' the rows added before it stay in the list.
    ''' </summary>
    Public Sub FillMACDScan(ByVal sqlstring As String)

        lvindscan.Items.Clear()
        lvindscan.Columns.Clear()
        lvindscan.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvindscan.Columns.Add("Sector", 120, HorizontalAlignment.Left)
        lvindscan.Columns.Add("Category", 80, HorizontalAlignment.Left)
        lvindscan.Columns.Add("A.PE", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("SMA", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("RSI", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("Williams%R", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("CCI", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("MFI", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("Vol.Oscillator", 60, HorizontalAlignment.Right)
        ' Zero-width columns are hidden but still hold their values. FormatListBuy and
        ' FormatListSell read them by position: MACD is index 10, MACDSignal 11 and MACD2 13.
        lvindscan.Columns.Add("MACD", 0, HorizontalAlignment.Left)
        lvindscan.Columns.Add("MACDSignal", 0, HorizontalAlignment.Left)
        lvindscan.Columns.Add("MACDHistogram", 0, HorizontalAlignment.Left)
        lvindscan.Columns.Add("MACD2", 0, HorizontalAlignment.Left)
        lvindscan.Columns.Add("MACDSignal2", 0, HorizontalAlignment.Left)
        lvindscan.Columns.Add("MACDHistogram2", 0, HorizontalAlignment.Left)
        lvindscan.Columns.Add("StochD", 0, HorizontalAlignment.Left)
        lvindscan.Columns.Add("StochK", 0, HorizontalAlignment.Left)
        lvindscan.Columns.Add("StochD2", 0, HorizontalAlignment.Left)
        lvindscan.Columns.Add("StochK2", 0, HorizontalAlignment.Left)
        ' PElimit sits at index 20 and is compared with A.PE at index 3 when rows are coloured.
        lvindscan.Columns.Add("PElimit", 0, HorizontalAlignment.Center)
        lvindscan.Columns.Add("Interpretation", 150, HorizontalAlignment.Left)
        lvindscan.Columns.Add("Risk Level", 60, HorizontalAlignment.Center)

        ' The connection comes from GetEodConnection and is closed and disposed in Finally,
        ' whether reading succeeds or fails.
        Dim sqlconnection As OleDbConnection = GetEodConnection()

        Dim oreader As OleDbDataReader = Nothing
        Dim cmd As New OleDbCommand
        Dim litem As ListViewItem
        cmd.Connection = sqlconnection
        cmd.CommandText = sqlstring
        Try
            oreader = cmd.ExecuteReader
            Do While oreader.Read
                ' Format with a single string argument returns the text unchanged, so each cell
                ' shows the field's ToString value.
                litem = New ListViewItem(Format(oreader.Item("code").ToString))
                litem.SubItems.Add(Format(oreader.Item("bseg").ToString))
                litem.SubItems.Add(Format(oreader.Item("category").ToString))
                ' A null ape shows as an empty cell. Otherwise it is rounded to two decimals, so
                ' 12.346 shows as "12.35".
                If oreader.Item("ape") Is DBNull.Value Then
                    litem.SubItems.Add("")
                Else
                    litem.SubItems.Add(Format(oreader.Item("ape"), "0.00"))

                End If
                litem.SubItems.Add(Format(oreader.Item("sma").ToString))
                litem.SubItems.Add(Format(oreader.Item("rsi").ToString))
                litem.SubItems.Add(Format(oreader.Item("williamsr").ToString))
                litem.SubItems.Add(Format(oreader.Item("cci").ToString))
                litem.SubItems.Add(Format(oreader.Item("mfi").ToString))
                litem.SubItems.Add(Format(oreader.Item("volosc").ToString))
                litem.SubItems.Add(Format(oreader.Item("macd").ToString))
                litem.SubItems.Add(Format(oreader.Item("macdsignal").ToString))
                litem.SubItems.Add(Format(oreader.Item("macdhistogram").ToString))
                litem.SubItems.Add(Format(oreader.Item("macdtwo").ToString))
                litem.SubItems.Add(Format(oreader.Item("macdsignaltwo").ToString))
                litem.SubItems.Add(Format(oreader.Item("macdhistogramtwo").ToString))
                litem.SubItems.Add(Format(oreader.Item("stochD").ToString))
                litem.SubItems.Add(Format(oreader.Item("stochK").ToString))
                litem.SubItems.Add(Format(oreader.Item("stochD2").ToString))
                litem.SubItems.Add(Format(oreader.Item("stochK2").ToString))
                litem.SubItems.Add(Format(oreader.Item("pelimit").ToString))
                ' The two empty cells reserve indices 21 (Interpretation) and 22 (Risk Level), so
                ' the later formatting passes can assign their Text without running out of range.
                litem.SubItems.Add("")
                litem.SubItems.Add("")
                lvindscan.Items.Add(litem)

            Loop

        Catch edb As OleDbException
            MsgBox(edb.Message)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' oreader is still Nothing if ExecuteReader threw, so it is closed only when it
            ' exists.
            If oreader IsNot Nothing Then oreader.Close()
            sqlconnection.Close()
            sqlconnection.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Same read loop as FillMACDScan but with only the first ten columns, so the query needs code,
    ''' bseg, category, ape, sma, rsi, williamsr, cci, mfi and volosc.
    ''' </summary>
    Public Sub FillScan(ByVal sqlstring As String)

        lvindscan.Items.Clear()
        lvindscan.Columns.Clear()
        lvindscan.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvindscan.Columns.Add("Sector", 160, HorizontalAlignment.Left)
        lvindscan.Columns.Add("Category", 80, HorizontalAlignment.Left)
        lvindscan.Columns.Add("A.PE", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("SMA", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("RSI", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("Williams%R", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("CCI", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("MFI", 60, HorizontalAlignment.Right)
        lvindscan.Columns.Add("Vol.Oscillator", 60, HorizontalAlignment.Right)

        Dim sqlconnection As OleDbConnection = GetEodConnection()

        Dim oreader As OleDbDataReader = Nothing
        Dim cmd As New OleDbCommand
        Dim litem As ListViewItem
        cmd.Connection = sqlconnection
        cmd.CommandText = sqlstring
        Try
            oreader = cmd.ExecuteReader
            Do While oreader.Read
                litem = New ListViewItem(Format(oreader.Item("code").ToString))
                litem.SubItems.Add(Format(oreader.Item("bseg").ToString))
                litem.SubItems.Add(Format(oreader.Item("category").ToString))
                If oreader.Item("ape") Is DBNull.Value Then
                    litem.SubItems.Add("")
                Else
                    litem.SubItems.Add(Format(oreader.Item("ape"), "0.00"))
                End If
                litem.SubItems.Add(Format(oreader.Item("sma").ToString))
                litem.SubItems.Add(Format(oreader.Item("rsi").ToString))
                litem.SubItems.Add(Format(oreader.Item("williamsr").ToString))
                litem.SubItems.Add(Format(oreader.Item("cci").ToString))
                litem.SubItems.Add(Format(oreader.Item("mfi").ToString))
                litem.SubItems.Add(Format(oreader.Item("volosc").ToString))
                lvindscan.Items.Add(litem)

            Loop

        Catch edb As OleDbException
            MsgBox(edb.Message)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If oreader IsNot Nothing Then oreader.Close()
            sqlconnection.Close()
            sqlconnection.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Labels each row of the FillMACDScan layout with a buy interpretation and risk level from the
    ''' signs of MACD (index 10) and MACD2 (index 13), then colours the PE and indicator cells. With
    ''' the ten-column layout, index 10 does not exist, so this pass only fits FillMACDScan output.
    ''' </summary>
    Private Sub FormatListBuy()
        Dim i As Integer


        For i = 0 To lvindscan.Items.Count - 1
            ' Per-subitem colours take effect only when the item's own style is not applied to all
            ' subitems.
            lvindscan.Items(i).UseItemStyleForSubItems = False
            ' The checks run in sequence and a later match overwrites an earlier one. For example,
            ' MACD 0.5 with MACD2 -0.2 matches only the second check and gives "Buy(MACD 0 Line)"
            ' with risk 1. MACD negative with MACD2 positive, or either equal to 0, matches none
            ' of the three sign checks and leaves the cells empty.
            If Val(lvindscan.Items(i).SubItems(10).Text) < 0 And Val(lvindscan.Items(i).SubItems(13).Text) < 0 Then
                lvindscan.Items(i).SubItems(21).Text = "Buy(Below MACD 0 Line)"
                lvindscan.Items(i).SubItems(22).Text = "1"
                lvindscan.Items(i).SubItems(21).BackColor = Color.LightGreen
            End If
            If Val(lvindscan.Items(i).SubItems(10).Text) > 0 And Val(lvindscan.Items(i).SubItems(13).Text) < 0 Then
                lvindscan.Items(i).SubItems(21).Text = "Buy(MACD 0 Line)"
                lvindscan.Items(i).SubItems(22).Text = "1"
                lvindscan.Items(i).SubItems(21).BackColor = Color.Cornsilk
            End If
            If Val(lvindscan.Items(i).SubItems(10).Text) > 0 And Val(lvindscan.Items(i).SubItems(13).Text) > 0 Then
                lvindscan.Items(i).SubItems(21).Text = "Buy(Above MACD 0 Line)"
                lvindscan.Items(i).SubItems(22).Text = "3"
                lvindscan.Items(i).SubItems(21).BackColor = Color.OrangeRed
            End If
            ' When MACDSignal equals this fixed constant, this check runs last and replaces any
            ' label set above with risk level 2.
            If Val(lvindscan.Items(i).SubItems(11).Text) = -987654321 Then
                lvindscan.Items(i).SubItems(21).Text = "Buy(MACDHistogram Line)"
                lvindscan.Items(i).SubItems(22).Text = "2"
                lvindscan.Items(i).SubItems(21).BackColor = Color.Cornsilk
            End If
            ' Green marks a positive A.PE at or below PElimit, and every other case is yellow. An
            ' A.PE of "12.50" against a limit of "15" is green, while an empty A.PE gives Val 0
            ' and is yellow.
            If (Val(lvindscan.Items(i).SubItems(3).Text) <= Val(lvindscan.Items(i).SubItems(20).Text)) And Val(lvindscan.Items(i).SubItems(3).Text) > 0 Then
                lvindscan.Items(i).SubItems(0).BackColor = Color.LightGreen
                lvindscan.Items(i).SubItems(3).BackColor = Color.LightGreen
                lvindscan.Items(i).SubItems(20).BackColor = Color.LightGreen
            Else
                lvindscan.Items(i).SubItems(0).BackColor = Color.Yellow
                lvindscan.Items(i).SubItems(3).BackColor = Color.Yellow
                lvindscan.Items(i).SubItems(20).BackColor = Color.Yellow
            End If

            ' Fixed text colours for the SMA to Vol.Oscillator cells (indices 4 to 9).
            lvindscan.Items(i).SubItems(4).ForeColor = Color.SaddleBrown
            lvindscan.Items(i).SubItems(5).ForeColor = Color.Chocolate
            lvindscan.Items(i).SubItems(6).ForeColor = Color.CadetBlue
            lvindscan.Items(i).SubItems(7).ForeColor = Color.Chocolate
            lvindscan.Items(i).SubItems(8).ForeColor = Color.CadetBlue
            lvindscan.Items(i).SubItems(9).ForeColor = Color.Chocolate

        Next i

    End Sub
    ''' <summary>
    ''' Sets fixed text colours on the ten cells that FillScan creates, with no conditions on the
    ''' values.
    ''' </summary>
    Private Sub FormatList()
        Dim i As Integer

        For i = 0 To lvindscan.Items.Count - 1
            lvindscan.Items(i).UseItemStyleForSubItems = False

            lvindscan.Items(i).SubItems(0).ForeColor = Color.Chocolate
            lvindscan.Items(i).SubItems(1).ForeColor = Color.SteelBlue
            lvindscan.Items(i).SubItems(2).ForeColor = Color.Chocolate
            lvindscan.Items(i).SubItems(3).ForeColor = Color.CadetBlue
            lvindscan.Items(i).SubItems(4).ForeColor = Color.Chocolate
            lvindscan.Items(i).SubItems(5).ForeColor = Color.CadetBlue
            lvindscan.Items(i).SubItems(6).ForeColor = Color.Chocolate
            lvindscan.Items(i).SubItems(7).ForeColor = Color.Chocolate
            lvindscan.Items(i).SubItems(8).ForeColor = Color.CadetBlue
            lvindscan.Items(i).SubItems(9).ForeColor = Color.CadetBlue

        Next i

    End Sub
    ''' <summary>
    ''' The same pass as FormatListBuy, but with sell labels and a different risk table. MACD
    ''' negative is risk 1 whatever the sign of MACD2. MACD positive with MACD2 negative is risk 2,
    ''' and both positive is risk 3.
    ''' </summary>
    Private Sub FormatListSell()
        Dim i As Integer


        For i = 0 To lvindscan.Items.Count - 1
            lvindscan.Items(i).UseItemStyleForSubItems = False
            If Val(lvindscan.Items(i).SubItems(10).Text) < 0 And Val(lvindscan.Items(i).SubItems(13).Text) < 0 Then
                lvindscan.Items(i).SubItems(21).Text = "Sell(Below MACD 0 Line)"
                lvindscan.Items(i).SubItems(22).Text = "1"
                lvindscan.Items(i).SubItems(21).BackColor = Color.LightGreen
            End If
            ' This case has no counterpart in FormatListBuy, so in the sell pass every row with a
            ' negative MACD and a non-zero MACD2 gets a label.
            If Val(lvindscan.Items(i).SubItems(10).Text) < 0 And Val(lvindscan.Items(i).SubItems(13).Text) > 0 Then
                lvindscan.Items(i).SubItems(21).Text = "Sell(Below MACD 0 Line)"
                lvindscan.Items(i).SubItems(22).Text = "1"
                lvindscan.Items(i).SubItems(21).BackColor = Color.LightGreen
            End If
            If Val(lvindscan.Items(i).SubItems(10).Text) > 0 And Val(lvindscan.Items(i).SubItems(13).Text) < 0 Then
                lvindscan.Items(i).SubItems(21).Text = "Sell(MACD 0 Line)"
                lvindscan.Items(i).SubItems(22).Text = "2"
                lvindscan.Items(i).SubItems(21).BackColor = Color.Cornsilk
            End If
            If Val(lvindscan.Items(i).SubItems(10).Text) > 0 And Val(lvindscan.Items(i).SubItems(13).Text) > 0 Then
                lvindscan.Items(i).SubItems(21).Text = "Sell(Above MACD 0 Line)"
                lvindscan.Items(i).SubItems(22).Text = "3"
                lvindscan.Items(i).SubItems(21).BackColor = Color.OrangeRed
            End If
            ' As in the buy pass, this constant check comes last and overrides the sign-based
            ' label with risk 2.
            If Val(lvindscan.Items(i).SubItems(11).Text) = -987654321 Then
                lvindscan.Items(i).SubItems(21).Text = "Sell(MACD Histogram)"
                lvindscan.Items(i).SubItems(22).Text = "2"
                lvindscan.Items(i).SubItems(21).BackColor = Color.Cornsilk
            End If
            ' Same A.PE against PElimit colouring as in FormatListBuy: green when A.PE is positive
            ' and within the limit, yellow otherwise.
            If (Val(lvindscan.Items(i).SubItems(3).Text) <= Val(lvindscan.Items(i).SubItems(20).Text)) And Val(lvindscan.Items(i).SubItems(3).Text) > 0 Then
                lvindscan.Items(i).SubItems(0).BackColor = Color.LightGreen
                lvindscan.Items(i).SubItems(3).BackColor = Color.LightGreen
                lvindscan.Items(i).SubItems(20).BackColor = Color.LightGreen
            Else
                lvindscan.Items(i).SubItems(0).BackColor = Color.Yellow
                lvindscan.Items(i).SubItems(3).BackColor = Color.Yellow
                lvindscan.Items(i).SubItems(20).BackColor = Color.Yellow
            End If

            lvindscan.Items(i).SubItems(4).ForeColor = Color.SaddleBrown
            lvindscan.Items(i).SubItems(5).ForeColor = Color.Chocolate
            lvindscan.Items(i).SubItems(6).ForeColor = Color.CadetBlue
            lvindscan.Items(i).SubItems(7).ForeColor = Color.Chocolate
            lvindscan.Items(i).SubItems(8).ForeColor = Color.CadetBlue
            lvindscan.Items(i).SubItems(9).ForeColor = Color.Chocolate

        Next i

    End Sub
    ''' <summary>
    ''' Reads the current indicator values from both chart controls and inserts them as one tascan
    ''' row keyed by oScan.Text.
    ''' </summary>
    Private Sub getsxval()

        Dim macdhbr, macdbr, macdsignalbr, stochseldi, stochsellk As Decimal
        Dim macdhar, macdar, macdsignalar, stochadi, stochadk As Decimal
        Dim sma, willr, rsi, mfi, cci, vos As Decimal

        ' Each named indicator series is read at the index given by the chart's RecordCount. The
        ' StockChartX2 values fill the second MACD and stochastic fields of the row.
        macdhbr = StockChartX2.GetValue("MACD Histogram", StockChartX2.RecordCount)
        macdbr = StockChartX2.GetValue("MACD", StockChartX2.RecordCount)
        macdsignalbr = StockChartX2.GetValue("MACD Signal", StockChartX2.RecordCount)
        stochseldi = StockChartX2.GetValue("Stochastic Oscillator", StockChartX2.RecordCount)
        stochsellk = StockChartX2.GetValue("Stochastic Oscillator %K", StockChartX2.RecordCount)

        macdhar = StockChartX1.GetValue("MACD Histogram", StockChartX1.RecordCount)
        macdar = StockChartX1.GetValue("MACD", StockChartX1.RecordCount)
        macdsignalar = StockChartX1.GetValue("MACD Signal", StockChartX1.RecordCount)
        stochadi = StockChartX1.GetValue("Stochastic Oscillator", StockChartX1.RecordCount)
        stochadk = StockChartX1.GetValue("Stochastic Oscillator %K", StockChartX1.RecordCount)

        ' Only StockChartX1 supplies SMA, Williams %R, RSI, MFI, CCI and the volume oscillator.
        sma = StockChartX1.GetValue("Simple Moving Average", StockChartX1.RecordCount)
        willr = StockChartX1.GetValue("Williams%R", StockChartX1.RecordCount)
        rsi = StockChartX1.GetValue("Relative Strength Index", StockChartX1.RecordCount)
        mfi = StockChartX1.GetValue("Money Flow Index", StockChartX1.RecordCount)
        cci = StockChartX1.GetValue("Commodity Channel Index", StockChartX1.RecordCount)
        vos = StockChartX1.GetValue("Volume Oscillator", StockChartX1.RecordCount)

        Dim sqlconnection As OleDbConnection = GetEodConnection()

        Dim stitle As String
        Dim nRowsAffected As Integer
        Dim cmd As OleDbCommand

        Try

            ' VALUES is positional, so this order must match tascan's column order: code, sma,
            ' rsi, williamsr, cci, mfi, volosc, the three MACD fields, the three second MACD
            ' fields, then stochD, stochK, stochD2 and stochK2.
            stitle = "INSERT INTO tascan VALUES(?, " & _
            SqlNum(sma) & ", " & SqlNum(rsi) & ", " & SqlNum(willr) & ", " & SqlNum(cci) & ", " & SqlNum(mfi) & ", " & SqlNum(vos) & ", " & SqlNum(macdar) & ", " & SqlNum(macdsignalar) & ", " & SqlNum(macdhar) & ", " & _
            SqlNum(macdbr) & ", " & SqlNum(macdsignalbr) & ", " & SqlNum(macdhbr) & ", " & SqlNum(stochadi) & ", " & SqlNum(stochadk) & ", " & SqlNum(stochseldi) & ", " & SqlNum(stochsellk) & ")"

            cmd = New OleDbCommand(stitle, sqlconnection)
            ' OleDb binds parameters by position, not by name, so this value fills the single ?
            ' placeholder.
            cmd.Parameters.AddWithValue("@code", oScan.Text)
            nRowsAffected = cmd.ExecuteNonQuery

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            sqlconnection.Close()
            sqlconnection.Dispose()
        End Try


    End Sub
    ''' <summary>
    ''' Formats a number with two decimals and a dot separator in every culture, so the VALUES list
    ''' stays comma-separated. For example, -0.456 becomes "-0.46".
    ''' </summary>
    Private Function SqlNum(ByVal value As Decimal) As String
        Return value.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' Starts the oScan stepping, which then runs one item per Timer1 tick.
    ''' </summary>
    Private Sub ListBoxoScan()

        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Each tick selects the next oScan item and advances ProgressBar1 by one step. With 5 items,
    ''' the fifth tick brings Value to 5, which equals Maximum, so the label changes to "Loading
    ''' finished" and the bar resets to 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            ProgressBar1.Refresh()
            ' Once the last item is selected, this increment throws and the empty Catch absorbs
            ' it, so the progress code below is skipped on those ticks.
            oScan.SelectedIndex += 1
            ProgressBar1.Maximum = oScan.Items.Count
            ProgressBar1.Step = 1

            If ProgressBar1.Value < oScan.Items.Count Then
                Label18.Text = "Please wait while loading......"
                ProgressBar1.PerformStep()
            End If
            If ProgressBar1.Value = ProgressBar1.Maximum Then
                Label18.Text = "Loading finished"
                ProgressBar1.Value = 0
            End If


        Catch edb As OleDbException
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Starts the iload stepping, which then runs one item per Timer2 tick.
    ''' </summary>
    Private Sub ListBoxiLoad()

        Timer2.Enabled = True

    End Sub
    ''' <summary>
    ''' Same stepping as Timer1_Tick, but over iload. Both timers share ProgressBar1 and Label18, so
    ''' running them together mixes their progress.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Try

            ProgressBar1.Refresh()
            iload.SelectedIndex += 1
            ProgressBar1.Maximum = iload.Items.Count
            ProgressBar1.Step = 1

            If ProgressBar1.Value < iload.Items.Count Then
                Label18.Text = "Please wait while loading......"
                ProgressBar1.PerformStep()
            End If
            If ProgressBar1.Value = ProgressBar1.Maximum Then
                Label18.Text = "Loading finished"
                ProgressBar1.Value = 0
            End If


        Catch edb As OleDbException
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sorts the list by the clicked column. The sort direction is stored in the header text
    ''' itself: "&gt; " marks ascending and "&lt; " marks descending. For example, clicking RSI
    ''' three times shows "&gt; RSI", then "&lt; RSI", then "&gt; RSI".
    ''' </summary>
    Private Sub lvindscan_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lvindscan.ColumnClick

        Dim clickedCol As ColumnHeader = Me.lvindscan.Columns(e.Column)
        Dim newSortingOrder As System.Windows.Forms.SortOrder

        If Me.m_SortingColumn Is Nothing Then
            newSortingOrder = SortOrder.Ascending
        Else
            If clickedCol.Equals(m_SortingColumn) Then
                ' Clicking the column that is already sorted reverses its direction, while a
                ' different column always starts ascending.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    newSortingOrder = SortOrder.Descending
                Else
                    newSortingOrder = SortOrder.Ascending

                End If


            Else
                newSortingOrder = SortOrder.Ascending
            End If

            ' Removes the two-character marker from the previously sorted header before a marker
            ' is placed on the clicked one, so only one header carries a marker at a time.
            Me.m_SortingColumn.Text = _
            Me.m_SortingColumn.Text.Substring(2)

        End If

        Me.m_SortingColumn = clickedCol


        If newSortingOrder = SortOrder.Ascending Then

            Me.m_SortingColumn.Text = "> " & Me.m_SortingColumn.Text

        Else

            Me.m_SortingColumn.Text = "< " & Me.m_SortingColumn.Text

        End If
        ' A new sorter is built with the column index and direction, and Sort applies it at once.
        Me.lvindscan.ListViewItemSorter = New clsListviewSorter(e.Column, newSortingOrder)
        Me.lvindscan.Sort()

    End Sub
    ''' <summary>
    ''' Cancels any width change on the first column.
    ''' </summary>
    Private Sub lvindscan_ColumnWidthChanging(ByVal sender As Object, ByVal e As ColumnWidthChangingEventArgs)
        If e.ColumnIndex = 0 Then
            e.Cancel = True  ' Prevent column width change
        End If
    End Sub
    ''' <summary>
    ''' Puts the first column back to a width of 10 whenever it ends up at any other width.
    ''' </summary>
    Private Sub lvindscan_ColumnWidthChanged(ByVal sender As Object, ByVal e As ColumnWidthChangedEventArgs)
        ' Set to fixed number, column width
        If ((e.ColumnIndex = 0) AndAlso (lvindscan.Columns(e.ColumnIndex).Width <> 10)) Then
            lvindscan.Columns(e.ColumnIndex).Width = 10
        End If
    End Sub
    Private Sub cmdStochOscBuy_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint


    End Sub
End Class
