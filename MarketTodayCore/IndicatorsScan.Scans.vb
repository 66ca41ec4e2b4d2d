' Runs technical-indicator scans for the form. Each scan button builds an OleDb SQL SELECT in
' Access syntax that joins tascan, dse, company and sector rows for the latest dse date and
' filters on one indicator condition. The query goes to FillMACDScan or FillScan, which rebuild
' the lvindscan list view's columns and add one row per result. A format routine then colors that
' list. FormatListBuy and FormatListSell also derive an interpretation and risk level from hidden
' MACD columns, so they must follow FillMACDScan, whose 23-column layout they index into.
Imports System.Data.OleDb

Partial Public Class IndicatorsScan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the scan date pickers in step with DateTimePicker2. DateTimePicker1 gets the newest
    ''' scandse date strictly earlier than the picked day, and DateTimePicker gets the picked day
    ''' less 220 days. If scandse has no earlier date, the reader yields no row and DateTimePicker1
    ''' keeps its previous value.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        Dim Sql As String
        Dim olecmd As OleDbCommand
        Dim conn As OleDbConnection = GetArcdataConnection()
        Dim dtr As OleDbDataReader
        ' Rebuilding the date from year, month and day drops the time of day, so the strict < in
        ' the query compares whole days.
        Dim pickeddate As Date = New DateTime(Me.DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        ' TOP 1 with descending order picks the closest date before the picked day; the loop below
        ' only ever writes that date.
        Sql = "SELECT top 1 dt from scandse where dt < ? order by dt desc"
        olecmd = New OleDbCommand(Sql, conn)
        ' OleDb placeholders are positional, so the name given here is not matched against the ?
        ' and only the parameter's order counts.
        olecmd.Parameters.Add("@dt", OleDbType.Date).Value = pickeddate
        dtr = olecmd.ExecuteReader
        While dtr.Read
            Me.DateTimePicker1.Value = Format(dtr.Item("dt"), "")
            Me.DateTimePicker1.Refresh()
        End While
        conn.Close()
        ' Runs whatever the query returned: for a picked day N, DateTimePicker becomes day N minus
        ' 220.
        Me.DateTimePicker.Value = pickeddate.AddDays(-220)
        Me.DateTimePicker.Refresh()

    End Sub

    ''' <summary>
    ''' MACD buy scan: keeps codes whose macdhistogram is above zero while macdhistogramtwo is below
    ''' zero on the latest dse date. For example, 0.4 with -0.2 matches, but 0.4 with 0.1 does not.
    ''' Unlike the range scans, this query also selects sector.pelimit, which FillMACDScan reads.
    ''' </summary>
    Private Sub macdbuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles macdbuy.Click
        Dim sqlstring As String
        ' tascan.code is joined to both dse.code and company.cname, and company to sector by
        ' secid. dt=(select max(dt) from dse) limits rows to the newest date in dse, DISTINCTROW
        ' drops duplicate rows the joins produce, and ape is cp divided by aeps.
        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, " & _
            "tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, " & _
            "tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, " & _
            "company.secid, sector.bseg, sector.pelimit from ((tascan inner join dse on tascan.code = dse.code) inner join company on tascan.code = company.cname) " & _
             "inner join sector on company.secid=sector.secid where macdhistogram>0 and macdhistogramtwo<0 and dt=(select max(dt) from dse) order by tascan.code asc"
        ' FillMACDScan must run first because FormatListBuy reads subitems 10 to 22, which only
        ' FillMACDScan creates.
        FillMACDScan(sqlstring)
        FormatListBuy()
    End Sub

    ''' <summary>
    ''' Mirror of the buy scan with the signs swapped: macdhistogram below zero and macdhistogramtwo
    ''' above zero.
    ''' </summary>
    Private Sub MACDSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MACDSell.Click
        Dim sqlstring As String
        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, " & _
            "tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, " & _
            "tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, " & _
            "company.secid, sector.bseg, sector.pelimit from ((tascan inner join dse on tascan.code = dse.code) inner join company on tascan.code = company.cname)" & _
             " inner join sector on company.secid=sector.secid where macdhistogram<0 and macdhistogramtwo>0 and dt=(select max(dt) from dse) order by tascan.code asc"
        FillMACDScan(sqlstring)
        ' FormatListSell writes its own labels and risk levels from the same hidden MACD columns.
        FormatListSell()
    End Sub

    ''' <summary>
    ''' CCI range scan: keeps rows whose cci lies between the two text box values, both ends
    ''' included as with SQL BETWEEN, on the latest dse date.
    ''' </summary>
    Private Sub cmdCCI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCCI.Click
        Dim sqlstring As String
        Dim cci1 As String
        Dim cci2 As String
        ' Val reads the leading number of the text and gives 0 when there is none, so "-100x"
        ' becomes -100 and an empty box becomes 0. Formatting with the invariant culture keeps a
        ' dot as the decimal separator, so 50.5 stays a valid SQL literal under a comma-decimal
        ' locale.
        cci1 = Val(Me.cci1.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        cci2 = Val(Me.cci2.Text).ToString(Globalization.CultureInfo.InvariantCulture)

        ' The two bounds are spliced in as literal text, lower bound first. The select list has no
        ' pelimit, so the result only fits FillScan's ten-column layout.
        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, " & _
            "tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, " & _
            "tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, " & _
            "company.secid, sector.bseg from ((tascan inner join dse on tascan.code = dse.code) inner join company on tascan.code = company.cname)" & _
             " inner join sector on company.secid=sector.secid where cci between " & cci1 & " and " & cci2 & " and dt=(select max(dt) from dse) order by tascan.code asc"
        FillScan(sqlstring)
        FormatList()
    End Sub

    ''' <summary>
    ''' Volume oscillator range scan, built the same way as the CCI scan but filtering on volosc.
    ''' </summary>
    Private Sub cmdvolosc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvolosc.Click
        Dim sqlstring As String
        Dim volosc1 As String
        Dim volosc2 As String
        ' Same Val and invariant formatting as the CCI scan, so a blank box gives a bound of 0.
        volosc1 = Val(Me.volosc1.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        volosc2 = Val(Me.volosc2.Text).ToString(Globalization.CultureInfo.InvariantCulture)

        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, " & _
            "tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, " & _
            "tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, " & _
            "company.secid, sector.bseg from ((tascan inner join dse on tascan.code = dse.code) inner join company on tascan.code = company.cname)" & _
             " inner join sector on company.secid=sector.secid where volosc between " & volosc1 & " and " & volosc2 & " and dt=(select max(dt) from dse) order by tascan.code asc"
        FillScan(sqlstring)
        FormatList()
    End Sub

    ''' <summary>
    ''' MFI range scan on the latest dse date, using FillScan and FormatList.
    ''' </summary>
    Private Sub cmdMFI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMFI.Click
        Dim sqlstring As String
        Dim mfi1 As String
        Dim mfi2 As String
        mfi1 = Val(Me.mfi1.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        mfi2 = Val(Me.mfi2.Text).ToString(Globalization.CultureInfo.InvariantCulture)

        ' Each bound is also wrapped in the SQL val() function, which returns the same number for
        ' the numeric text built above.
        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, " & _
            "tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, " & _
            "tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, " & _
            "company.secid, sector.bseg from ((tascan inner join dse on tascan.code = dse.code) inner join company on tascan.code = company.cname)" & _
             " inner join sector on company.secid=sector.secid where mfi between val(" & mfi1 & ") and val(" & mfi2 & ") and dt=(select max(dt) from dse) order by tascan.code asc"
        FillScan(sqlstring)
        FormatList()
    End Sub

    ''' <summary>
    ''' RSI range scan, built the same way as the CCI scan but filtering on rsi.
    ''' </summary>
    Private Sub cmdRSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRSI.Click
        Dim sqlstring As String
        Dim rsi1 As String
        Dim rsi2 As String
        rsi1 = Val(Me.rsi1.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        rsi2 = Val(Me.rsi2.Text).ToString(Globalization.CultureInfo.InvariantCulture)

        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, " & _
            "tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, " & _
            "tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, " & _
            "company.secid, sector.bseg from ((tascan inner join dse on tascan.code = dse.code) inner join company on tascan.code = company.cname)" & _
             " inner join sector on company.secid=sector.secid where rsi between " & rsi1 & " and " & rsi2 & " and dt=(select max(dt) from dse) order by tascan.code asc"
        FillScan(sqlstring)
        FormatList()
    End Sub

    ''' <summary>
    ''' Williams %R range scan with an extra condition of williamsr below 0.1. Any upper bound above
    ''' 0.1 is effectively cut, so bounds -80 and 5 return values from -80 up to just under 0.1.
    ''' </summary>
    Private Sub cmdwilliamsr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdwilliamsr.Click
        Dim sqlstring As String
        Dim williamsr1 As String
        Dim williamsr2 As String
        williamsr1 = Val(Me.williamsr1.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        williamsr2 = Val(Me.williamsr2.Text).ToString(Globalization.CultureInfo.InvariantCulture)

        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, " & _
            "tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, " & _
            "tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, " & _
            "company.secid, sector.bseg from ((tascan inner join dse on tascan.code = dse.code) inner join company on tascan.code = company.cname)" & _
             " inner join sector on company.secid=sector.secid where williamsr between val(" & williamsr1 & ") and val(" & williamsr2 & ") and williamsr<0.1 and dt=(select max(dt) from dse) order by tascan.code asc"

        FillScan(sqlstring)
        FormatList()
    End Sub

    ''' <summary>
    ''' Rebuilds lvindscan for the MACD scans with 23 columns and adds one row per query result.
    ''' Subitems are added in column order because the format routines address cells by index: 10 is
    ''' macd, 11 macdsignal, 13 macdtwo, 20 pelimit, 21 interpretation and 22 risk level.
    ''' </summary>
    Sub FillMACDScan(ByVal sqlstring As String)
        ' Clearing both items and columns lets this method and FillScan swap layouts on the same
        ' list view.
        Me.lvindscan.Items.Clear()
        Me.lvindscan.Columns.Clear()
        Me.lvindscan.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("Sector", 120, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("Category", 80, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("A.PE", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("SMA", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("RSI", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("Williams%R", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("CCI", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("MFI", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("Vol.Oscillator", 60, HorizontalAlignment.Right)

        ' Zero-width columns are hidden but still hold their subitem text, which the format
        ' routines read.
        Me.lvindscan.Columns.Add("MACD", 0, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("MACDSignal", 0, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("MACDHistogram", 0, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("MACD2", 0, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("MACDSignal2", 0, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("MACDHistogram2", 0, HorizontalAlignment.Left)

        Me.lvindscan.Columns.Add("StochD", 0, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("StochK", 0, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("StochD2", 0, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("StochK2", 0, HorizontalAlignment.Left)


        ' PElimit is hidden too. Interpretation and Risk Level are filled later by the format
        ' routine, not by the query.
        Me.lvindscan.Columns.Add("PElimit", 0, HorizontalAlignment.Center)
        Me.lvindscan.Columns.Add("Interpretation", 150, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("Risk Level", 60, HorizontalAlignment.Center)
        ' Reads from the connection given by GetEodConnection, whereas the date picker handler
        ' uses GetArcdataConnection.
        Dim conn As OleDbConnection = GetEodConnection()
        Dim Dtr As OleDbDataReader = Nothing
        Dim olecmd As New OleDbCommand
        olecmd.Connection = conn
        olecmd.CommandText = sqlstring
        ' ExecuteReader sits inside the Try, so a failing query is reported like a read error.
        ' Any error while reading rows is reported in a message. Rows added before it stay in the
        ' list, and the Finally block closes the reader and connection.
        Try
            Dtr = olecmd.ExecuteReader
            While (Dtr.Read())
                ' Format with an empty format string returns the text unchanged, so these cells
                ' hold each field's ToString, which is blank for a null.
                Dim newitem As ListViewItem = New ListViewItem(Format(Dtr.Item("code").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("bseg").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("category").ToString, ""))
                ' ape is null when cp or aeps is null and then shows as blank; otherwise it is
                ' rounded to two decimals, so 15.678 shows as 15.68. A blank reads as 0 under Val,
                ' so it always fails the PE check's above-zero test and turns yellow.
                If Dtr.Item("ape") Is DBNull.Value Then
                    newitem.SubItems.Add("")
                Else
                    newitem.SubItems.Add(Format(Dtr.Item("ape"), "0.00"))
                End If
                newitem.SubItems.Add(Format(Dtr.Item("sma").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("rsi").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("williamsr").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("cci").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("mfi").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("volosc").ToString, ""))

                ' Values for the hidden MACD and stochastic columns, in the same order as their
                ' headers above.
                newitem.SubItems.Add(Format(Dtr.Item("macd").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("macdsignal").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("macdhistogram").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("macdtwo").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("macdsignaltwo").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("macdhistogramtwo").ToString, ""))

                newitem.SubItems.Add(Format(Dtr.Item("stochD").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("stochK").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("stochD2").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("stochK2").ToString, ""))


                ' The last two subitems are empty placeholders so that indexes 21 and 22 exist for
                ' the format routine to write into.
                newitem.SubItems.Add(Format(Dtr.Item("pelimit").ToString, ""))
                newitem.SubItems.Add("")
                newitem.SubItems.Add("")
                Me.lvindscan.Items.Add(newitem)
            End While
            ' The reader and connection are closed here and again in Finally; closing them a
            ' second time has no further effect.
            Dtr.Close()
            conn.Close()
            conn.Dispose()
        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Dtr stays Nothing when ExecuteReader throws, hence the check before closing it.
            If Dtr IsNot Nothing Then Dtr.Close()
            conn.Close()
            conn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as FillMACDScan, but with only the ten visible columns 0 to 9 and no pelimit, so
    ''' its rows fit FormatList. FormatListBuy or FormatListSell on these rows would index past the
    ''' last subitem.
    ''' </summary>
    Sub FillScan(ByVal sqlstring As String)
        Me.lvindscan.Items.Clear()
        Me.lvindscan.Columns.Clear()
        Me.lvindscan.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("Sector", 160, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("Category", 80, HorizontalAlignment.Left)
        Me.lvindscan.Columns.Add("A.PE", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("SMA", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("RSI", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("Williams%R", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("CCI", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("MFI", 60, HorizontalAlignment.Right)
        Me.lvindscan.Columns.Add("Vol.Oscillator", 60, HorizontalAlignment.Right)

        Dim conn As OleDbConnection = GetEodConnection()
        Dim Dtr As OleDbDataReader = Nothing
        Dim olecmd As New OleDbCommand
        olecmd.Connection = conn
        olecmd.CommandText = sqlstring
        ' A failing query or read error inside the Try is reported in a message, keeping the
        ' rows added so far.
        Try
            Dtr = olecmd.ExecuteReader
            While (Dtr.Read())
                Dim newitem As ListViewItem = New ListViewItem(Format(Dtr.Item("code").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("bseg").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("category").ToString, ""))
                ' Same null-to-blank and two-decimal handling of ape as in FillMACDScan.
                If Dtr.Item("ape") Is DBNull.Value Then
                    newitem.SubItems.Add("")
                Else
                    newitem.SubItems.Add(Format(Dtr.Item("ape"), "0.00"))
                End If

                newitem.SubItems.Add(Format(Dtr.Item("sma").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("rsi").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("williamsr").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("cci").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("mfi").ToString, ""))
                newitem.SubItems.Add(Format(Dtr.Item("volosc").ToString, ""))
                Me.lvindscan.Items.Add(newitem)
            End While
            Dtr.Close()
            conn.Close()
            conn.Dispose()
        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Dtr IsNot Nothing Then Dtr.Close()
            conn.Close()
            conn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes an interpretation and risk level for each MACD buy row from the signs of macd
    ''' (subitem 10) and macdtwo (subitem 13), then colors the PE and indicator cells. The checks
    ''' run in sequence, so a later match replaces the text, risk and color set by an earlier one.
    ''' </summary>
    Private Sub FormatListBuy()
        For r = 0 To Me.lvindscan.Items.Count - 1
            ' With this left on, the item's own style would override the per-subitem colors set
            ' below.
            Me.lvindscan.Items(r).UseItemStyleForSubItems = False
            ' Example: macd -0.3 and macdtwo -0.1 give the below-zero label with risk 1, macd 0.3
            ' and macdtwo -0.1 give the zero-line label with risk 1, and two positives give risk
            ' 3. A zero on either side, or a negative macd with a positive macdtwo, matches none
            ' of the three and leaves Interpretation and Risk Level blank.
            If Val(Me.lvindscan.Items(r).SubItems(10).Text) < 0 And Val(Me.lvindscan.Items(r).SubItems(13).Text) < 0 Then
                Me.lvindscan.Items(r).SubItems(21).Text = "Buy(Below MACD 0 Line)"
                Me.lvindscan.Items(r).SubItems(22).Text = "1"
                Me.lvindscan.Items(r).SubItems(21).BackColor = Color.LightGreen
            End If

            If Val(Me.lvindscan.Items(r).SubItems(10).Text) > 0 And Val(Me.lvindscan.Items(r).SubItems(13).Text) < 0 Then
                Me.lvindscan.Items(r).SubItems(21).Text = "Buy(MACD 0 Line)"
                Me.lvindscan.Items(r).SubItems(22).Text = "1"
                Me.lvindscan.Items(r).SubItems(21).BackColor = Color.Cornsilk
            End If
            If Val(Me.lvindscan.Items(r).SubItems(10).Text) > 0 And Val(Me.lvindscan.Items(r).SubItems(13).Text) > 0 Then
                Me.lvindscan.Items(r).SubItems(21).Text = "Buy(Above MACD 0 Line)"
                Me.lvindscan.Items(r).SubItems(22).Text = "3"
                Me.lvindscan.Items(r).SubItems(21).BackColor = Color.OrangeRed
            End If


            ' When subitem 11, macdsignal, equals -987654321 exactly, this replaces whatever the
            ' sign checks wrote with the histogram label and risk 2.
            If Val(Me.lvindscan.Items(r).SubItems(11).Text) = -987654321 Then
                Me.lvindscan.Items(r).SubItems(21).Text = "Buy(MACDHistogram Line)"
                Me.lvindscan.Items(r).SubItems(22).Text = "2"
                Me.lvindscan.Items(r).SubItems(21).BackColor = Color.Cornsilk
            End If

            ' PE check: an A.PE above zero and no higher than the sector pelimit turns the script,
            ' A.PE and PElimit cells green; anything else turns them yellow. For example, A.PE
            ' 12.50 with limit 15 is green, while 18.00 with limit 15, or a blank A.PE, is yellow.
            If (Val(Me.lvindscan.Items(r).SubItems(3).Text) <= Val(Me.lvindscan.Items(r).SubItems(20).Text)) And (Val(Me.lvindscan.Items(r).SubItems(3).Text) > 0) Then
                Me.lvindscan.Items(r).SubItems(0).BackColor = Color.LightGreen
                Me.lvindscan.Items(r).SubItems(3).BackColor = Color.LightGreen
                Me.lvindscan.Items(r).SubItems(20).BackColor = Color.LightGreen
            Else
                Me.lvindscan.Items(r).SubItems(0).BackColor = Color.Yellow
                Me.lvindscan.Items(r).SubItems(3).BackColor = Color.Yellow
                Me.lvindscan.Items(r).SubItems(20).BackColor = Color.Yellow
            End If
            ' Indicator columns 4 to 9 get fixed text colors whatever the signal.
            Me.lvindscan.Items(r).SubItems(4).ForeColor = Drawing.Color.SaddleBrown
            Me.lvindscan.Items(r).SubItems(5).ForeColor = Drawing.Color.Chocolate
            Me.lvindscan.Items(r).SubItems(6).ForeColor = Drawing.Color.CadetBlue
            Me.lvindscan.Items(r).SubItems(7).ForeColor = Drawing.Color.Chocolate
            Me.lvindscan.Items(r).SubItems(8).ForeColor = Drawing.Color.CadetBlue
            Me.lvindscan.Items(r).SubItems(9).ForeColor = Drawing.Color.Chocolate
        Next
    End Sub
    ''' <summary>
    ''' Colors only the ten columns FillScan creates and writes no interpretation, giving each
    ''' column a fixed text color; it is the formatter for every non-MACD scan.
    ''' </summary>
    Private Sub FormatList()
        For r = 0 To Me.lvindscan.Items.Count - 1
            Me.lvindscan.Items(r).UseItemStyleForSubItems = False

            Me.lvindscan.Items(r).SubItems(0).ForeColor = Drawing.Color.Chocolate
            Me.lvindscan.Items(r).SubItems(1).ForeColor = Drawing.Color.SteelBlue
            Me.lvindscan.Items(r).SubItems(2).ForeColor = Drawing.Color.Chocolate
            Me.lvindscan.Items(r).SubItems(3).ForeColor = Drawing.Color.CadetBlue
            Me.lvindscan.Items(r).SubItems(4).ForeColor = Drawing.Color.Chocolate
            Me.lvindscan.Items(r).SubItems(5).ForeColor = Drawing.Color.CadetBlue
            Me.lvindscan.Items(r).SubItems(6).ForeColor = Drawing.Color.Chocolate
            Me.lvindscan.Items(r).SubItems(7).ForeColor = Drawing.Color.Chocolate
            Me.lvindscan.Items(r).SubItems(8).ForeColor = Drawing.Color.CadetBlue
            Me.lvindscan.Items(r).SubItems(9).ForeColor = Drawing.Color.CadetBlue
        Next
    End Sub

    ''' <summary>
    ''' Sell counterpart of FormatListBuy, using the same columns and the same rule that the last
    ''' match wins. Unlike the buy version, it also labels a negative macd with a positive macdtwo,
    ''' giving it the below-zero label and risk 1. A positive macd with a negative macdtwo rates
    ''' risk 2 here instead of 1.
    ''' </summary>
    Private Sub FormatListSell()
        For r = 0 To Me.lvindscan.Items.Count - 1
            Me.lvindscan.Items(r).UseItemStyleForSubItems = False
            ' Example: macd -0.2 with macdtwo 0.1, and macd -0.2 with macdtwo -0.1, both give
            ' Sell(Below MACD 0 Line) with risk 1; macd 0.2 with macdtwo 0.1 gives risk 3. A zero
            ' in either value still leaves the row unlabeled.
            If Val(Me.lvindscan.Items(r).SubItems(10).Text) < 0 And Val(Me.lvindscan.Items(r).SubItems(13).Text) < 0 Then
                Me.lvindscan.Items(r).SubItems(21).Text = "Sell(Below MACD 0 Line)"
                Me.lvindscan.Items(r).SubItems(22).Text = "1"
                Me.lvindscan.Items(r).SubItems(21).BackColor = Color.LightGreen
            End If
            If Val(Me.lvindscan.Items(r).SubItems(10).Text) < 0 And Val(Me.lvindscan.Items(r).SubItems(13).Text) > 0 Then
                Me.lvindscan.Items(r).SubItems(21).Text = "Sell(Below MACD 0 Line)"
                Me.lvindscan.Items(r).SubItems(22).Text = "1"
                Me.lvindscan.Items(r).SubItems(21).BackColor = Color.LightGreen
            End If
            If Val(Me.lvindscan.Items(r).SubItems(10).Text) > 0 And Val(Me.lvindscan.Items(r).SubItems(13).Text) < 0 Then
                Me.lvindscan.Items(r).SubItems(21).Text = "Sell(MACD 0 Line)"
                Me.lvindscan.Items(r).SubItems(22).Text = "2"
                Me.lvindscan.Items(r).SubItems(21).BackColor = Color.Cornsilk
            End If
            If Val(Me.lvindscan.Items(r).SubItems(10).Text) > 0 And Val(Me.lvindscan.Items(r).SubItems(13).Text) > 0 Then
                Me.lvindscan.Items(r).SubItems(21).Text = "Sell(Above MACD 0 Line)"
                Me.lvindscan.Items(r).SubItems(22).Text = "3"
                Me.lvindscan.Items(r).SubItems(21).BackColor = Color.OrangeRed
            End If


            ' The same exact-value test on macdsignal as in the buy routine replaces the earlier
            ' label with risk 2.
            If Val(Me.lvindscan.Items(r).SubItems(11).Text) = -987654321 Then
                Me.lvindscan.Items(r).SubItems(21).Text = "Sell(MACD Histogram)"
                Me.lvindscan.Items(r).SubItems(22).Text = "2"
                Me.lvindscan.Items(r).SubItems(21).BackColor = Color.Cornsilk
            End If
            ' PE coloring identical to FormatListBuy's.
            If (Val(Me.lvindscan.Items(r).SubItems(3).Text) <= Val(Me.lvindscan.Items(r).SubItems(20).Text)) And (Val(Me.lvindscan.Items(r).SubItems(3).Text) > 0) Then
                Me.lvindscan.Items(r).SubItems(0).BackColor = Color.LightGreen
                Me.lvindscan.Items(r).SubItems(3).BackColor = Color.LightGreen
                Me.lvindscan.Items(r).SubItems(20).BackColor = Color.LightGreen
            Else
                Me.lvindscan.Items(r).SubItems(0).BackColor = Color.Yellow
                Me.lvindscan.Items(r).SubItems(3).BackColor = Color.Yellow
                Me.lvindscan.Items(r).SubItems(20).BackColor = Color.Yellow
            End If
            Me.lvindscan.Items(r).SubItems(4).ForeColor = Drawing.Color.SaddleBrown
            Me.lvindscan.Items(r).SubItems(5).ForeColor = Drawing.Color.Chocolate
            Me.lvindscan.Items(r).SubItems(6).ForeColor = Drawing.Color.CadetBlue
            Me.lvindscan.Items(r).SubItems(7).ForeColor = Drawing.Color.Chocolate
            Me.lvindscan.Items(r).SubItems(8).ForeColor = Drawing.Color.CadetBlue
            Me.lvindscan.Items(r).SubItems(9).ForeColor = Drawing.Color.Chocolate
        Next
    End Sub

    ''' <summary>
    ''' Stochastic buy scan: keeps rows where stochK is above stochD while stochK2 is below stochD2
    ''' on the latest dse date, so K 60, D 55, K2 40, D2 45 matches. Results go through FillScan and
    ''' FormatList, so no interpretation is shown.
    ''' </summary>
    Private Sub cmdStochOscBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStochOscBuy.Click
        Dim sqlstring As String
        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, " & _
            "tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, " & _
            "tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, " & _
            "company.secid, sector.bseg from ((tascan inner join dse on tascan.code = dse.code) inner join company on tascan.code = company.cname)" & _
             " inner join sector on company.secid=sector.secid where stochK>stochD and stochK2<stochD2 and dt=(select max(dt) from dse) order by tascan.code asc"

        FillScan(sqlstring)
        FormatList()
    End Sub

    ''' <summary>
    ''' Reverse of the buy scan: stochK below stochD while stochK2 is above stochD2. An equal K and
    ''' D in either pair matches neither scan.
    ''' </summary>
    Private Sub cmdStochSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStochSell.Click
        Dim sqlstring As String
        sqlstring = "SELECT distinctrow tascan.code, tascan.rsi, tascan.sma, tascan.williamsr, " & _
            "tascan.cci, tascan.mfi, tascan.volosc, tascan.macd, tascan.macdsignal, tascan.macdhistogram, tascan.macdtwo, tascan.macdhistogramtwo, tascan.macdsignaltwo, " & _
            "tascan.stochD, tascan.stochK, tascan.stochD2, tascan.stochK2, company.category, company.aeps, dse.cp, dse.cp/company.aeps as ape, " & _
            "company.secid, sector.bseg from ((tascan inner join dse on tascan.code = dse.code) inner join company on tascan.code = company.cname)" & _
            " inner join sector on company.secid=sector.secid where stochK<stochD and stochK2>stochD2 and dt=(select max(dt) from dse) order by tascan.code asc"

        FillScan(sqlstring)
        FormatList()
    End Sub

End Class
