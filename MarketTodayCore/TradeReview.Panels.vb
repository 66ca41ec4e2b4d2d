Imports System.Runtime.InteropServices

''' <summary>
''' The members TradeReview calls and no file held, written after its sibling forms (sidebar,
''' CompanyNews, pricedata, Company). Each tab filler reads the company selected in ListBox1.
''' </summary>
Partial Public Class TradeReview

    ''' <summary>
    ''' Sequential layout keeps the six Double fields in declared order, 8 bytes each, so one bar is
    ''' 48 bytes with no padding between fields.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Structure BarData
        Dim jDate As Double
        Dim OpenPrice As Double
        Dim HighPrice As Double
        Dim LowPrice As Double
        Dim ClosePrice As Double
        Dim Volume As Double
    End Structure

    ''' <summary>
    ''' Fills the company fields above the tabs. Fields left null in the table stay empty.
    ''' </summary>
    Sub FillTextBox(ByVal Sqlstring As String)
        ' Clearing first matters because the three date fields below are only written when their
        ' column is not null, so without it a previous company's dates would stay on screen.
        clearfield()
        ' ExecuteReader is called on this connection with no Open call here, so GetEodConnection
        ' must hand back an already opened connection.
        Dim cn As OleDb.OleDbConnection = GetEodConnection()
        ' The caller passes the whole SQL text, which is run as given with no parameters. Whatever
        ' columns the loop reads must be in its select list.
        Dim rd As OleDb.OleDbDataReader = New OleDb.OleDbCommand(Sqlstring, cn).ExecuteReader
        ' If the query returns several rows, each overwrites the fields, so the last row read is
        ' what stays shown.
        While rd.Read
            ' ToString on a null column gives an empty string, which is how null fields end up
            ' blank.
            fname.Text = rd("fname").ToString
            category.Text = rd("category").ToString
            fv.Text = rd("fv").ToString
            mktlot.Text = rd("mktlot").ToString
            auc.Text = rd("auc").ToString
            puc.Text = rd("puc").ToString
            securities.Text = rd("securities").ToString
            spdir.Text = rd("spdir").ToString
            spfrgn.Text = rd("spfrgn").ToString
            spins.Text = rd("spins").ToString
            spgovt.Text = rd("spgovt").ToString
            sppub.Text = rd("sppub").ToString
            q1eps.Text = rd("q1eps").ToString
            lq1eps.Text = rd("lq1eps").ToString
            q1end.Text = rd("q1end").ToString
            hyeps.Text = rd("hyeps").ToString
            lhyeps.Text = rd("lhyeps").ToString
            hyend.Text = rd("hyend").ToString
            q3eps.Text = rd("q3eps").ToString
            lq3eps.Text = rd("lq3eps").ToString
            q3end.Text = rd("q3end").ToString
            eps.Text = rd("eps").ToString
            lyeps.Text = rd("lyeps").ToString
            yend.Text = rd("yend").ToString
            nav.Text = rd("nav").ToString
            ' The cashdiv box is filled from the fcashdiv column, not a column named cashdiv.
            cashdiv.Text = rd("fcashdiv").ToString
            stockdiv.Text = rd("stockdiv").ToString
            If Not IsDBNull(rd("fdecdt")) Then fdecdt.Text = Format(rd("fdecdt"), "dd-MMM-yy")
            If Not IsDBNull(rd("frecdt")) Then frecdt.Text = Format(rd("frecdt"), "dd-MMM-yy")
            If Not IsDBNull(rd("agm")) Then agm.Text = Format(rd("agm"), "dd-MMM-yy")
        End While
        cn.Close()
    End Sub

    Private Sub clearfield()
        fname.Clear()
        category.Clear()
        fv.Clear()
        mktlot.Clear()
        auc.Clear()
        puc.Clear()
        securities.Clear()
        spdir.Clear()
        spfrgn.Clear()
        spins.Clear()
        spgovt.Clear()
        sppub.Clear()
        q1eps.Clear()
        lq1eps.Clear()
        q1end.Clear()
        hyeps.Clear()
        lhyeps.Clear()
        hyend.Clear()
        q3eps.Clear()
        lq3eps.Clear()
        q3end.Clear()
        eps.Clear()
        lyeps.Clear()
        yend.Clear()
        nav.Clear()
        cashdiv.Clear()
        stockdiv.Clear()
        fdecdt.Clear()
        frecdt.Clear()
        agm.Clear()
    End Sub

    Private Sub clearfieldPE()
        mp.Clear()
        pe.Clear()
        ape.Clear()
        eps2.Clear()
        aeps.Clear()
    End Sub

    Private Sub clearfieldHL()
        high.Clear()
        low.Clear()
    End Sub

    ''' <summary>
    ''' The P/E tab: the latest close in eod.mdb over the last audited EPS (pe) and over the
    ''' annualized EPS (ape). A close of 120 with eps 8 gives 15.00.
    ''' </summary>
    Private Sub peratio()
        Dim cn As OleDb.OleDbConnection = GetEodConnection()
        ' Company rows match price rows by dse.code = company.cname. Both ratios are computed
        ' inside the query, and a null EPS gives a null ratio. With close 120 and aeps 6, ape is
        ' 20.00.
        Dim cmd As New OleDb.OleDbCommand("Select company.eps, company.aeps, dse.cp as mp, dse.cp/company.aeps as ape, dse.cp/company.eps as pe from company INNER JOIN dse ON dse.code = company.cname where cname = ?", cn)
        ' OleDb binds "?" markers by position, so this one value fills the single marker in the
        ' where clause.
        cmd.Parameters.AddWithValue("?", ListBox1.Text)
        Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader
        While rd.Read
            mp.Text = rd("mp").ToString
            eps2.Text = rd("eps").ToString
            aeps.Text = rd("aeps").ToString
            ' The null checks skip Format when a ratio came back null, leaving pe or ape as
            ' clearfieldPE left it.
            If Not IsDBNull(rd("pe")) Then pe.Text = Format(rd("pe"), "0.00")
            If Not IsDBNull(rd("ape")) Then ape.Text = Format(rd("ape"), "0.00")
        End While
        cn.Close()
    End Sub

    ''' <summary>
    ''' The highest high and lowest low between the Beginning and End dates.
    ''' </summary>
    Private Sub highlow()
        Dim cn As OleDb.OleDbConnection = GetArcdataConnection()
        ' Rows with zero high or low are excluded, so a zero does not become the minimum. For
        ' highs 150 and 162 and lows 140 and 0, the boxes show 162 and 140.
        Dim cmd As New OleDb.OleDbCommand("SELECT max(hp) as Highest, min(lp) as Lowest FROM dse where code = ? and dt between ? and ? and lp>0 and hp>0", cn)
        cmd.Parameters.AddWithValue("?", ListBox1.Text)
        ' Parameters must be added in the order of the markers: code, then beginning date, then
        ' end date. Date strips the time of day. BETWEEN includes both end dates.
        cmd.Parameters.AddWithValue("?", DateTimePicker1.Value.Date)
        cmd.Parameters.AddWithValue("?", DateTimePicker2.Value.Date)
        Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader
        ' The aggregate query returns one row even when no price row matches. Max and min are then
        ' null, and both boxes show empty.
        While rd.Read
            high.Text = rd("Highest").ToString
            low.Text = rd("Lowest").ToString
        End While
        cn.Close()
    End Sub

    ''' <summary>
    ''' The price data tab: the company's prices between the two dates, newest first, in the
    ''' columns FillListView sets up.
    ''' </summary>
    Private Sub pricedata()
        ' FillListView runs first so the list has its columns before rows are added. Each
        ' SubItems.Add below must follow that column order: date, code, open, high, low, close,
        ' change, trades, volume, value.
        FillListView()
        Dim cn As OleDb.OleDbConnection = GetArcdataConnection()
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM dse where code = ? and dt between ? and ? order by dt desc", cn)
        cmd.Parameters.AddWithValue("?", ListBox1.Text)
        cmd.Parameters.AddWithValue("?", DateTimePicker1.Value.Date)
        cmd.Parameters.AddWithValue("?", DateTimePicker2.Value.Date)
        Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader
        While rd.Read
            Dim lvw As New ListViewItem(Format(rd("dt"), "dd-MMM-yy"))
            lvw.SubItems.Add(rd("code").ToString)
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
        cn.Close()
    End Sub

    ''' <summary>
    ''' Top lists: losers in red, unchanged in blue; gainers keep the list's green.
    ''' </summary>
    Private Sub FormatListTop()
        ' SubItems(7) is the eighth column of whatever list is currently loaded. Val reads leading
        ' numeric text, so "-1.5" turns the row red, and text with no number reads as 0 and turns
        ' it SteelBlue.
        For Each lvw As ListViewItem In lvtrd.Items
            If Val(lvw.SubItems(7).Text) < 0 Then lvw.ForeColor = Color.Red
            If Val(lvw.SubItems(7).Text) = 0 Then lvw.ForeColor = Color.SteelBlue
        Next
    End Sub

    ''' <summary>
    ''' Empties the news list and sets up its columns. The lvnews handler reads SubItems(2) as the
    ''' news text.
    ''' </summary>
    Private Sub FormatNews()
        ' Clearing items and columns together lets this run before each reload without the columns
        ' piling up.
        lvnews.Items.Clear()
        lvnews.Columns.Clear()
        lvnews.Columns.Add("Date", 90, HorizontalAlignment.Left)
        lvnews.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvnews.Columns.Add("News", 1000, HorizontalAlignment.Left)
    End Sub

    Private Sub News()
        FormatNews()
        ' The detail box is emptied so text from the previous company's news is not left showing.
        rtNews.Clear()
        Dim cn As OleDb.OleDbConnection = GetArcdataConnection()
        Dim cmd As New OleDb.OleDbCommand("Select * from news where code = ? order by dt desc", cn)
        cmd.Parameters.AddWithValue("?", ListBox1.Text)
        Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader
        While rd.Read
            Dim item As New ListViewItem(Format(rd("dt"), "dd-MMM-yy"))
            item.SubItems.Add(rd("code").ToString)
            ' The news text goes in as the third cell, index 2, which is the cell lvnews_Click
            ' copies into rtNews.
            item.SubItems.Add(rd("news").ToString)
            lvnews.Items.Add(item)
        End While
        cn.Close()
    End Sub

    Private Sub lvnews_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lvnews.Click
        ' The Count check keeps a click on empty space, with nothing selected, from indexing an
        ' empty collection.
        If lvnews.SelectedItems.Count > 0 Then rtNews.Text = lvnews.SelectedItems(0).SubItems(2).Text
    End Sub

    ''' <summary>
    ''' The chart tab: the company's bars between the two dates (LoadData).
    ''' </summary>
    Private Sub chart()
        ' Both existing series calls run before loading, so the new company's bars are not drawn
        ' over the old ones.
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()
        ' LoadData reports failure through its Boolean result. On failure a message is shown and
        ' LoadChart is never reached.
        If Not LoadData("" & ListBox1.Text & "") Then
            MsgBox("Couldn't load " & ListBox1.Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Exit Sub
        End If
        LoadChart("" & ListBox1.Text & "")
    End Sub

    ''' <summary>
    ''' The financial performance tab: the company's yearly report, newest year first.
    ''' </summary>
    Private Sub financialperformance()
        lvfp.Items.Clear()
        lvfp.Columns.Clear()
        ' Thirteen columns are added: the year and then twelve figures. Their order must match the
        ' field name array in the loop below.
        lvfp.Columns.Add("Year", 40, HorizontalAlignment.Left)
        lvfp.Columns.Add("EPS.Cont", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.IncExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.ResCont.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.ResIncExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("NAV", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("Res.NAV", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("NPATCont.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("NPATInc.ExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("PE.Cont", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("PE.IncExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("Div", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("DivYield", 60, HorizontalAlignment.Right)
        Dim cn As OleDb.OleDbConnection = GetEodConnection()
        Dim cmd As New OleDb.OleDbCommand("Select * from financialreport where cname = ? order by yr desc", cn)
        cmd.Parameters.AddWithValue("?", ListBox1.Text)
        Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader
        While rd.Read
            Dim itemx As New ListViewItem(rd("yr").ToString)
            ' The twelve names fill columns two to thirteen in order. A new column needs both a
            ' Columns.Add above and a name added at the matching place here.
            For Each f As String In New String() {"coeps", "ieoeps", "rcoeps", "rieoeps", "nav", "rnav", "conpat", "ieonpat", "cope", "ieope", "div", "divyield"}
                itemx.SubItems.Add(rd(f).ToString)
            Next
            lvfp.Items.Add(itemx)
        End While
        cn.Close()
    End Sub

    ''' <summary>
    ''' The share-type buttons and the sector box narrow the company list.
    ''' </summary>
    Private Sub FillCompanyList(ByVal cn As OleDb.OleDbConnection, ByVal sqlstring As String, ByVal ParamArray values() As Object)
        ' The list is emptied before the query, so a query that finds nothing leaves it empty.
        ListBox1.Items.Clear()
        Dim cmd As New OleDb.OleDbCommand(sqlstring, cn)
        ' Values become positional parameters in the order given, matching the "?" markers in
        ' sqlstring from left to right.
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader
        While rd.Read
            ' Only the first selected column is read. The sector query also selects bseg, and it
            ' is ignored here.
            ListBox1.Items.Add(rd(0))
        End While
        ' The connection is passed in and then closed here, so callers hand one over and do not
        ' reuse it afterwards.
        cn.Close()
    End Sub

    Private Sub rdall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdall.CheckedChanged
        ' CheckedChanged fires both for the button being unchecked and for the one being checked.
        ' The Checked test makes only the newly chosen button refill the list.
        If rdall.Checked Then FillCompanyList(GetEodConnection(), "SELECT cname FROM Company ORDER BY Cname")
    End Sub

    Private Sub equity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles equity.CheckedChanged
        ' The LIKE pattern matches EQ anywhere in the category text, not only at its start.
        If equity.Checked Then FillCompanyList(GetEodConnection(), "SELECT cname FROM Company where category like '%EQ%' ORDER BY Cname")
    End Sub

    Private Sub mf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mf.CheckedChanged
        If mf.Checked Then FillCompanyList(GetEodConnection(), "SELECT cname FROM Company where category like '%MF%' ORDER BY Cname")
    End Sub

    ''' <summary>
    ''' Multinationals: companies with a foreign shareholding.
    ''' </summary>
    Private Sub mnc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnc.CheckedChanged
        ' Rows with a null spfrgn fail the comparison and are left out, along with rows where it
        ' is zero.
        If mnc.Checked Then FillCompanyList(GetEodConnection(), "SELECT cname FROM Company where spfrgn > 0 ORDER BY Cname")
    End Sub

    Private Sub rdpf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdpf.CheckedChanged
        ' The portfolio list comes from a separate database through GetPfsDBConnection and reads
        ' the scripts column of pfscripts.
        If rdpf.Checked Then FillCompanyList(GetPfsDBConnection(), "SELECT scripts FROM pfscripts ORDER BY scripts asc")
    End Sub

    Private Sub Listbox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox2.SelectedIndexChanged
        ' The chosen sector name is passed as the single parameter value for sector.bseg.
        FillCompanyList(GetEodConnection(), "SELECT company.cname, Sector.bseg FROM (company INNER JOIN Sector ON Sector.Secid = company.secid) where sector.bseg= ? order by cname asc", Listbox2.Text)
    End Sub

    ''' <summary>
    ''' A tab, a click on the company's fields or a new Beginning Date refills the selected
    ''' company's fields and its active tab.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click, TabPERatio.Click, Label6.Click, PictureBox1.Click, ListBox1.DoubleClick, DateTimePicker1.ValueChanged
        ' The index check means nothing is refilled when no company is selected. Otherwise the
        ' original sender and event args are passed on to ListBox1_SelectedIndexChanged.
        If ListBox1.SelectedIndex >= 0 Then ListBox1_SelectedIndexChanged(sender, e)
    End Sub

End Class
