' Fills a list view with per-company figures from a caller-supplied SQL query, lays out the form's
' controls, and reloads a company's reports, details and price chart when a row is selected or a
' key is pressed in that list. The selection handlers take the row's first cell and pass it to
' FillFP, FillQR and FillTextBox, then to LoadData2 and LoadChart. LoadData2 reads daily open,
' high, low, close and volume rows into the shared Data array, and LoadChart turns that array into
' chart series, so the load must finish before the chart is built. GetJDate converts each row's
' date into the chart's Julian date value.
Imports System.Data.OleDb
Imports STOCKCHARTXLib

Partial Public Class Company
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole grid for the caller's query, which must return every column read below
    ''' (cname, fv, cp, through spins). Otherwise the reader throws and the handler keeps only the
    ''' rows already added.
    ''' </summary>
    Public Sub FillCdata(ByVal sqlstring As String)
        lvcdata.Items.Clear()
        lvcdata.Columns.Clear()
        ' Every column is added whether or not its checkbox is ticked. Hidden ones get width 0, so
        ' column positions always match the fixed order of sub-items added per row.
        lvcdata.Columns.Add("Script", 120, HorizontalAlignment.Left)
        If chkfv.Checked = True Then
            lvcdata.Columns.Add("Face Value", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("Face Value", 0, HorizontalAlignment.Center)
        End If
        If chkmp.Checked = True Then
            lvcdata.Columns.Add("MP", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("MP", 0, HorizontalAlignment.Center)
        End If
        If chkq1eps.Checked = True Then
            lvcdata.Columns.Add("Q1EPS", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("Q1EPS", 0, HorizontalAlignment.Center)
        End If
        ' The Q1 checkbox controls three columns (Q1EPS, LQ1EPS, Q1END), and the half-year, Q3 and
        ' yearly checkboxes likewise control their own groups of three.
        If chkq1eps.Checked = True Then
            lvcdata.Columns.Add("LQ1EPS", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("LQ1EPS", 0, HorizontalAlignment.Center)
        End If
        If chkq1eps.Checked = True Then
            lvcdata.Columns.Add("Q1END", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("Q1END", 0, HorizontalAlignment.Center)
        End If
        If chkhyeps.Checked = True Then
            lvcdata.Columns.Add("HYEPS", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("HYEPS", 0, HorizontalAlignment.Center)
        End If
        If chkhyeps.Checked = True Then
            lvcdata.Columns.Add("LHYEPS", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("LHYEPS", 0, HorizontalAlignment.Center)
        End If
        If chkhyeps.Checked = True Then
            lvcdata.Columns.Add("HYEND", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("HYEND", 0, HorizontalAlignment.Center)
        End If
        If chkq3eps.Checked = True Then
            lvcdata.Columns.Add("Q3EPS", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("Q3EPS", 0, HorizontalAlignment.Center)
        End If
        If chkq3eps.Checked = True Then
            lvcdata.Columns.Add("LQ3EPS", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("LQ3EPS", 0, HorizontalAlignment.Center)
        End If
        If chkq3eps.Checked = True Then
            lvcdata.Columns.Add("Q3END", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("Q3END", 0, HorizontalAlignment.Center)
        End If
        If chkyeps.Checked = True Then
            lvcdata.Columns.Add("EPS", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("EPS", 0, HorizontalAlignment.Center)
        End If
        If chkyeps.Checked = True Then
            lvcdata.Columns.Add("LYEPS", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("LYEPS", 0, HorizontalAlignment.Center)
        End If
        If chkyeps.Checked = True Then
            lvcdata.Columns.Add("YEND", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("YEND", 0, HorizontalAlignment.Center)
        End If
        If chkape.Checked = True Then
            lvcdata.Columns.Add("A.EPS", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("A.EPS", 0, HorizontalAlignment.Center)
        End If
        If chkape.Checked = True Then
            lvcdata.Columns.Add("A.PE", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("A.PE", 0, HorizontalAlignment.Center)
        End If
        If chkpe.Checked = True Then
            lvcdata.Columns.Add("PE", 50, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("PE", 0, HorizontalAlignment.Center)
        End If
        If chknav.Checked = True Then
            lvcdata.Columns.Add("NAV", 70, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("NAV", 0, HorizontalAlignment.Center)
        End If
        If chknocf.Checked = True Then
            lvcdata.Columns.Add("NOCF", 70, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("NOCF", 0, HorizontalAlignment.Center)
        End If
        ' Ticked shows a "Sec(Cr.)" header at width 60. Unticked adds a zero-width column with a
        ' different header text, which keeps the column count unchanged.
        If chksecurities.Checked = True Then
            lvcdata.Columns.Add("Sec(Cr.)", 60, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("Sec(Mn)", 0, HorizontalAlignment.Center)
        End If
        If chkauc.Checked = True Then
            lvcdata.Columns.Add("AUC(Cr.)", 60, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("AUC(Cr.)", 0, HorizontalAlignment.Center)
        End If
        If chkpuc.Checked = True Then
            lvcdata.Columns.Add("PUC(Cr.)", 60, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("PUC(Cr.)", 0, HorizontalAlignment.Center)
        End If
        If chksppub.Checked = True Then
            lvcdata.Columns.Add("Public%", 70, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("Public%", 0, HorizontalAlignment.Center)
        End If
        If chkspdir.Checked = True Then
            lvcdata.Columns.Add("Director%", 90, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("Director%", 0, HorizontalAlignment.Center)
        End If
        If chkspins.Checked = True Then
            lvcdata.Columns.Add("Institution%", 90, HorizontalAlignment.Center)
        Else
            lvcdata.Columns.Add("Institution%", 0, HorizontalAlignment.Center)
        End If
        Dim oledbconn As OleDbConnection
        Dim oledbcomm As OleDbCommand
        Dim oledbread As OleDbDataReader
        ' Opening and running the query happen before the Try, so a failure in either goes back to
        ' the caller instead of to L1.
        oledbconn = GetEodConnection()
        oledbcomm = New OleDbCommand
        oledbcomm.Connection = oledbconn
        oledbcomm.CommandText = sqlstring
        oledbread = oledbcomm.ExecuteReader()
        Try
            Dim lvitem As ListViewItem
            While oledbread.Read()
                ' Column 0 holds the company name, and the selection handlers later read it back
                ' as the lookup key.
                lvitem = New ListViewItem(Format(oledbread.Item("cname").ToString, ""))
                ' A null value still adds an empty cell, so later values do not shift left into
                ' the wrong column.
                If oledbread.Item("fv") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("fv").ToString)
                End If
                If oledbread.Item("cp") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("cp").ToString)
                End If
                If oledbread.Item("q1eps") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("q1eps").ToString)
                End If
                If oledbread.Item("lq1eps") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("lq1eps").ToString)
                End If
                If oledbread.Item("q1end") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("q1end").ToString)
                End If
                If oledbread.Item("hyeps") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("hyeps").ToString)
                End If
                If oledbread.Item("lhyeps") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("lhyeps").ToString)
                End If
                If oledbread.Item("hyend") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("hyend").ToString)
                End If
                If oledbread.Item("q3eps") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("q3eps").ToString)
                End If
                If oledbread.Item("lq3eps") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("lq3eps").ToString)
                End If
                If oledbread.Item("q3end") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("q3end").ToString)
                End If
                If oledbread.Item("eps") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("eps").ToString)
                End If
                If oledbread.Item("lyeps") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("lyeps").ToString)
                End If
                If oledbread.Item("yend") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("yend").ToString)
                End If
                If oledbread.Item("aeps") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    ' The A.EPS, A.PE and PE values are rounded to two decimals, for example
                    ' 12.3456 shows as "12.35".
                    lvitem.SubItems.Add(Format(oledbread.Item("aeps"), "0.00"))
                End If
                If oledbread.Item("ape") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(Format(oledbread.Item("ape"), "0.00"))
                End If
                If oledbread.Item("pe") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(Format(oledbread.Item("pe"), "0.00"))
                End If
                If oledbread.Item("nav") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("nav").ToString)
                End If
                If oledbread.Item("nocf") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("nocf").ToString)
                End If
                If oledbread.Item("securities") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    ' Divides securities by 10,000,000 and shows three decimals, for example
                    ' 25,000,000 becomes "2.500".
                    lvitem.SubItems.Add(Format(oledbread.Item("securities") / 10000000, "0.000"))
                End If
                If oledbread.Item("auc") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    ' 10.ToString gives the string "10", and late-bound division turns it back
                    ' into a number. So an auc of 1500 shows as 150.
                    lvitem.SubItems.Add(oledbread.Item("auc") / 10.ToString)
                End If
                If oledbread.Item("puc") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("puc") / 10.ToString)
                End If
                If oledbread.Item("sppub") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("sppub").ToString)
                End If
                If oledbread.Item("spdir") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("spdir").ToString)
                End If
                If oledbread.Item("spins") Is DBNull.Value Then
                    lvitem.SubItems.Add("")
                Else
                    lvitem.SubItems.Add(oledbread.Item("spins").ToString)
                End If
                lvcdata.Items.Add(lvitem)
            End While
            ' Reader and connection are closed here after a complete read. An exception inside the
            ' loop jumps to L1, which keeps the rows already added, closes the reader and
            ' connection, and still calls FormatList.
            oledbread.Close()
            oledbconn.Close()
            oledbconn.Dispose()
            FormatList()
        Catch ex As OleDbException
            GoTo L1
        Catch ex As Exception
            GoTo L1
        End Try
        ' Keeps the normal path from falling into the L1 cleanup a second time.
        Exit Sub
L1:     oledbread.Close()
        oledbconn.Close()
        oledbconn.Dispose()
        FormatList()
    End Sub
    ''' <summary>
    ''' Lays out a top strip (Panel1), a left column with ListBox2 on the upper third and ListBox1
    ''' below it, and TabControl1 in the rest. For example, a form height of 900 with Panel1 at 60
    ''' gives a tab height of 840, ListBox2 280 and ListBox1 560.
    ''' </summary>
    Private Sub Form_Resize()
        TabControl1.Height = Me.Height - Panel1.Height
        TabControl1.Width = Me.Width - ListBox2.Width
        TabControl1.Location = New Point(ListBox2.Width, Panel1.Height)
        ' Leaves 60 pixels of the tab height below the grid.
        lvcdata.Height = TabControl1.Height - 60
        lvcdata.Width = TabControl1.Width
        lvcdata.Location = New Point(0, 0)
        ListBox2.Height = (Me.Height - Panel1.Height) / 3
        Panel1.Location = New Point(0, 0)
        ListBox2.Location = New Point(0, Panel1.Height)
        ListBox1.Height = ListBox2.Height * 2
        ListBox1.Width = ListBox2.Width
        ListBox1.Location = New Point(0, Panel1.Height + ListBox2.Height)
        ' The chart is two-thirds of the tab height and roughly 57.5% of its width minus 15. For
        ' example, a tab 1000 wide and 840 high gives a chart 560 by 560.
        StockChartX1.Height = (TabControl1.Height / 3) * 2
        StockChartX1.Width = ((TabControl1.Width / 4) * 2.3) - 15
        Panel2.Height = Me.Height
        Panel2.Location = New Point(0, 0)
        StockChartX1.Location = New Point(Panel2.Width, 0)
        Panel3.Width = TabControl1.Width - 25
        Panel3.Height = TabControl1.Height
        ' DBPix1 gets a fixed height of 8000 no matter the form size, and only its width follows
        ' Panel3.
        DBPix1.Height = 8000
        DBPix1.Width = Panel3.Width
    End Sub

    ''' <summary>
    ''' Reloads everything for the first selected row. Exits early when a change leaves nothing
    ''' selected, because SelectedItems(0) would then fail.
    ''' </summary>
    Private Sub lvcdata_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvcdata.SelectedIndexChanged
        If lvcdata.SelectedItems.Count = 0 Then Exit Sub
        ' Doubling single quotes keeps a name such as O'Neil a valid SQL literal ("O''Neil"). Both
        ' report queries list the newest yr first.
        Dim sqlstring1 As String = "Select * from financialreport where cname = '" + lvcdata.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "' order by yr desc"
        Dim sqlstring2 As String = "Select * from quarterlyreport where cname = '" + lvcdata.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "' order by yr desc"
        ' Takes the company table from eod.mdb in the startup folder, while Dse and sector come
        ' from the connection that runs the query. pe is computed as cp/eps, so a price of 120
        ' with eps 8 gives 15.
        Dim sqlstring3 As String = "Select company.*, sector.*, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, dse.cp as mp from (([MS Access;DATABASE=" + Application.StartupPath + "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where cname = '" + Me.lvcdata.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "'"
        FillFP(sqlstring1)
        FillQR(sqlstring2)
        FillTextBox(sqlstring3)
        ' Removes the previous company's series first, because LoadChart adds new series named
        ' after the symbol.
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()
        ' If the price history fails to load, the user gets a message and the chart stays empty.
        If Not LoadData2("" & lvcdata.SelectedItems(0).SubItems(0).Text & "") Then
            MsgBox("Couldn't load " & lvcdata.SelectedItems(0).SubItems(0).Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else
            LoadChart("" & lvcdata.SelectedItems(0).SubItems(0).Text & "")
        End If
    End Sub
    ''' <summary>
    ''' Repeats the same reload as the selection handler when a key is released in the grid.
    ''' </summary>
    Private Sub lvcdata_KeyUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvcdata.KeyUp
        If lvcdata.SelectedItems.Count = 0 Then Exit Sub
        Dim sqlstring1 As String = "Select * from financialreport where cname = '" + lvcdata.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "' order by yr desc"
        Dim sqlstring2 As String = "Select * from quarterlyreport where cname = '" + lvcdata.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "' order by yr desc"
        Dim sqlstring3 As String = "Select company.*, sector.*, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, dse.cp as mp from (([MS Access;DATABASE=" + Application.StartupPath + "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where cname = '" + Me.lvcdata.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "'"
        FillFP(sqlstring1)
        FillQR(sqlstring2)
        FillTextBox(sqlstring3)
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()
        If Not LoadData2("" & lvcdata.SelectedItems(0).SubItems(0).Text & "") Then
            MsgBox("Couldn't load " & lvcdata.SelectedItems(0).SubItems(0).Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else
            LoadChart("" & lvcdata.SelectedItems(0).SubItems(0).Text & "")
        End If
    End Sub
    ''' <summary>
    ''' Runs the same reload when a key is pressed.
    ''' </summary>
    Private Sub lvcdata_KeyDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvcdata.KeyDown
        If lvcdata.SelectedItems.Count = 0 Then Exit Sub
        Dim sqlstring1 As String = "Select * from financialreport where cname = '" + lvcdata.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "' order by yr desc"
        Dim sqlstring2 As String = "Select * from quarterlyreport where cname = '" + lvcdata.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "' order by yr desc"
        Dim sqlstring3 As String = "Select company.*, sector.*, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, dse.cp as mp from (([MS Access;DATABASE=" + Application.StartupPath + "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where cname = '" + Me.lvcdata.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "'"
        FillFP(sqlstring1)
        FillQR(sqlstring2)
        FillTextBox(sqlstring3)
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()
        If Not LoadData2("" & lvcdata.SelectedItems(0).SubItems(0).Text & "") Then
            MsgBox("Couldn't load " & lvcdata.SelectedItems(0).SubItems(0).Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else
            LoadChart("" & lvcdata.SelectedItems(0).SubItems(0).Text & "")
        End If
    End Sub
    ''' <summary>
    ''' Reads the price history the same way as LoadData2 and LoadData3. The three functions have
    ''' identical bodies.
    ''' </summary>
    Private Function LoadData(ByRef symbol As String) As Boolean
        Dim oledbconn As OleDbConnection
        Dim oledbcomm As OleDbCommand
        Dim oledbread As OleDbDataReader
        oledbconn = GetArcDataConnection()
        ' OleDb binds "?" placeholders by position, so the "@code" name has no effect on binding.
        ' Rows come back oldest first, which is the order the chart needs for appending.
        oledbcomm = New OleDbCommand("SELECT * FROM dse where code = ? order by dt asc", oledbconn)
        oledbcomm.Parameters.AddWithValue("@code", symbol)
        oledbread = oledbcomm.ExecuteReader()
        ' The error handler is set only after the reader opens. A later read or conversion error,
        ' such as a null price, jumps to L, closes the reader and connection, and returns False,
        ' leaving Data with the rows read so far.
        On Error GoTo L
        ' Data always ends with one empty spare slot, so UBound(Data) equals the number of rows
        ' read. For example, 3 rows give Data(0..3) with slot 3 unused, and 0 rows leave just
        ' Data(0).
        ReDim Data(0)
        While oledbread.Read()
            Data(UBound(Data)).jDate = GetJDate(oledbread.Item("dt"))
            Data(UBound(Data)).OpenPrice = oledbread.Item("op")
            Data(UBound(Data)).HighPrice = oledbread.Item("hp")
            Data(UBound(Data)).LowPrice = oledbread.Item("lp")
            Data(UBound(Data)).ClosePrice = oledbread.Item("cp")
            Data(UBound(Data)).Volume = oledbread.Item("vol")
            ' Grows the array after filling a slot, which creates the spare slot described above.
            ReDim Preserve Data(UBound(Data) + 1)
        End While
        oledbconn.Close()
        Return True
L:
        oledbread.Close()
        oledbconn.Close()
        Return False
    End Function
    ''' <summary>
    ''' The chart path uses this copy. It returns True once every row has been read into Data.
    ''' </summary>
    Private Function LoadData2(ByRef symbol As String) As Boolean
        Dim oledbconn As OleDbConnection
        Dim oledbcomm As OleDbCommand
        Dim oledbread As OleDbDataReader
        oledbconn = GetArcDataConnection()
        oledbcomm = New OleDbCommand("SELECT * FROM dse where code = ? order by dt asc", oledbconn)
        oledbcomm.Parameters.AddWithValue("@code", symbol)
        oledbread = oledbcomm.ExecuteReader()
        On Error GoTo L
        ReDim Data(0)
        While oledbread.Read()
            Data(UBound(Data)).jDate = GetJDate(oledbread.Item("dt"))
            Data(UBound(Data)).OpenPrice = oledbread.Item("op")
            Data(UBound(Data)).HighPrice = oledbread.Item("hp")
            Data(UBound(Data)).LowPrice = oledbread.Item("lp")
            Data(UBound(Data)).ClosePrice = oledbread.Item("cp")
            Data(UBound(Data)).Volume = oledbread.Item("vol")
            ReDim Preserve Data(UBound(Data) + 1)
        End While
        oledbconn.Close()
        Return True
L:
        oledbread.Close()
        oledbconn.Close()
        Return False
    End Function
    ''' <summary>
    ''' Same as LoadData2, filling the shared Data array.
    ''' </summary>
    Private Function LoadData3(ByRef symbol As String) As Boolean
        Dim oledbconn As OleDbConnection
        Dim oledbcomm As OleDbCommand
        Dim oledbread As OleDbDataReader
        oledbconn = GetArcDataConnection()
        oledbcomm = New OleDbCommand("SELECT * FROM dse where code = ? order by dt asc", oledbconn)
        oledbcomm.Parameters.AddWithValue("@code", symbol)
        oledbread = oledbcomm.ExecuteReader()
        On Error GoTo L
        ReDim Data(0)
        While oledbread.Read()
            Data(UBound(Data)).jDate = GetJDate(oledbread.Item("dt"))
            Data(UBound(Data)).OpenPrice = oledbread.Item("op")
            Data(UBound(Data)).HighPrice = oledbread.Item("hp")
            Data(UBound(Data)).LowPrice = oledbread.Item("lp")
            Data(UBound(Data)).ClosePrice = oledbread.Item("cp")
            Data(UBound(Data)).Volume = oledbread.Item("vol")
            ReDim Preserve Data(UBound(Data) + 1)
        End While
        oledbconn.Close()
        Return True
L:
        oledbread.Close()
        oledbconn.Close()
        Return False
    End Function
    ''' <summary>
    ''' Builds a price panel and a volume panel and fills them from Data, so it relies on a load
    ''' having just filled Data for this same symbol.
    ''' </summary>
    Private Sub LoadChart(ByRef Symbol As String)
        StockChartX1.Symbol = Symbol
        Dim PanelID As Long
        PanelID = StockChartX1.AddChartPanel
        ' Series names are the symbol plus a suffix, and AppendValue below must use exactly the
        ' same names.
        StockChartX1.AddSeries(Symbol & ".open", CType(501, STOCKCHARTXLib.SeriesType), PanelID)
        StockChartX1.AddSeries(Symbol & ".high", CType(501, STOCKCHARTXLib.SeriesType), PanelID)
        StockChartX1.AddSeries(Symbol & ".low", CType(501, STOCKCHARTXLib.SeriesType), PanelID)
        StockChartX1.AddSeries(Symbol & ".close", CType(501, STOCKCHARTXLib.SeriesType), PanelID)
        StockChartX1.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(Color.Lime)
        ' The second panel holds volume alone.
        PanelID = StockChartX1.AddChartPanel
        StockChartX1.AddSeries(Symbol & ".volume", CType(503, STOCKCHARTXLib.SeriesType), PanelID)
        StockChartX1.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(Color.Blue)
        StockChartX1.SeriesWeight(Symbol & ".volume") = 3
        ' Sets PanelY1 of panel index 1 to 80% of the control height, for example 480 for a
        ' 600-pixel chart.
        StockChartX1.PanelY1(1) = StockChartX1.Height * 0.8

        Dim I As Long
        ' Stops at UBound - 1, skipping the empty spare slot that the load always leaves at the
        ' end.
        For I = 0 To UBound(Data) - 1
            StockChartX1.AppendValue(Symbol & ".open", Data(I).jDate, Data(I).OpenPrice)
            StockChartX1.AppendValue(Symbol & ".high", Data(I).jDate, Data(I).HighPrice)
            StockChartX1.AppendValue(Symbol & ".low", Data(I).jDate, Data(I).LowPrice)
            StockChartX1.AppendValue(Symbol & ".close", Data(I).jDate, Data(I).ClosePrice)
            StockChartX1.AppendValue(Symbol & ".volume", Data(I).jDate, Data(I).Volume)
        Next I
        ' Marks a bar near the middle of the data, for example 51 when 100 rows were loaded.
        currentBar = (UBound(Data) / 2) + 1
        StockChartX1.ThreeDStyle = True
        StockChartX1.UpColor = Color.Lime
        StockChartX1.DownColor = Color.Red
        StockChartX1.DisplayTitles = True
        StockChartX1.ScaleAlignment = 2
        StockChartX1.RightDrawingSpacePixels = 0

        StockChartX1.Update()
    End Sub

    ''' <summary>
    ''' Turns a date string into the chart's Julian date. On a parse or conversion error it writes a
    ''' debug line and returns 0.
    ''' </summary>
    Public Function GetJDate(ByVal szDate As String) As Double
        On Error GoTo L
        Dim d As Date
        Dim hour, min, sec As Short
        d = Date.Parse(szDate)
        hour = d.Hour
        min = d.Minute
        sec = d.Second
        ' Date-only values parse to midnight, so hour 0 is replaced with 12 and such rows are
        ' stamped at noon.
        If hour = 0 Then
            hour = 12
        End If
        ' The Double from ToJulianDate is stored in the string parameter and converted back to
        ' Double on return.
        szDate = StockChartX1.ToJulianDate(d.Year, d.Month, d.Day, hour, min, sec)
        Return szDate
L:
        System.Diagnostics.Debug.WriteLine("GetJDate Error: " & Err.Description)
        ' Leaving here returns the Double default of 0, so the caller gets 0 as the date.
        Exit Function
    End Function
End Class
