Imports System.Data.OleDb

Partial Public Class IndicatorsScan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts the walk over ListBox1 from its first company: each Timer1 tick selects the next
    ''' one, whose SelectedIndexChanged builds both charts and stores its values in tascan.
    ''' </summary>
    Private Sub ListBoxoScan()

        ' The selection is cleared unheard, so no empty company is stored.
        RemoveHandler ListBox1.SelectedIndexChanged, AddressOf ListBox1_SelectedIndexChanged
        ListBox1.SelectedIndex = -1
        AddHandler ListBox1.SelectedIndexChanged, AddressOf ListBox1_SelectedIndexChanged
        ProgressBar1.Value = 0
        label42.Visible = True
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Moves the ListBox1 selection one step and advances the progress bar; past the last company
    ''' the timer stops.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try
            ProgressBar1.Refresh()
            If ListBox1.SelectedIndex + 1 >= ListBox1.Items.Count Then
                Timer1.Enabled = False
                Exit Sub
            End If
            ListBox1.SelectedIndex += 1
            ProgressBar1.Maximum = ListBox1.Items.Count
            ProgressBar1.Step = 1

            If ProgressBar1.Value < ListBox1.Items.Count Then
                label42.Text = "Please wait while loading......"
                ProgressBar1.PerformStep()
            End If
            If ProgressBar1.Value = ProgressBar1.Maximum Then
                label42.Text = "Loading finished"
                ProgressBar1.Value = 0
            End If

        Catch edb As OleDbException
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clicking the sorted column again toggles between ascending and descending; any other
    ''' column starts ascending. The header carries the marker "> " or "< ".
    ''' </summary>
    Private Sub lvindscan_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lvindscan.ColumnClick

        Dim clickedCol As ColumnHeader = Me.lvindscan.Columns(e.Column)
        Dim newSortingOrder As System.Windows.Forms.SortOrder = SortOrder.Ascending

        If Me.m_SortingColumn IsNot Nothing Then
            If clickedCol.Equals(m_SortingColumn) AndAlso m_SortingColumn.Text.StartsWith("> ") Then
                newSortingOrder = SortOrder.Descending
            End If
            ' The fills rebuild the columns, so the old header may be gone or carry no marker.
            If m_SortingColumn.Text.StartsWith("> ") Or m_SortingColumn.Text.StartsWith("< ") Then
                Me.m_SortingColumn.Text = Me.m_SortingColumn.Text.Substring(2)
            End If
        End If

        Me.m_SortingColumn = clickedCol
        If newSortingOrder = SortOrder.Ascending Then
            Me.m_SortingColumn.Text = "> " & Me.m_SortingColumn.Text
        Else
            Me.m_SortingColumn.Text = "< " & Me.m_SortingColumn.Text
        End If
        Me.lvindscan.ListViewItemSorter = New clsListviewSorter(e.Column, newSortingOrder)
        Me.lvindscan.Sort()

    End Sub

    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' Rebuilds the yearly financial-performance list from the caller's query (yr, cname, coeps,
    ''' ieoeps, rcoeps, rieoeps, nav, rnav, conpat, ieonpat, cope, ieope, div and divyield).
    ''' </summary>
    Sub FillFP(ByVal sqlstring As String)
        lvfp.Items.Clear()
        lvfp.Columns.Clear()
        lvfp.Columns.Add("Year", 40, HorizontalAlignment.Left)
        lvfp.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvfp.Columns.Add("EPS.Cont", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.IncExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.ResCont.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.ResIncExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("NAV", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("Res.NAV", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("NPATCont.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("NPATInc.ExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("ContPE.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("PE.IncExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("Div", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("DivYield", 60, HorizontalAlignment.Right)

        Dim c As OleDbConnection = GetEodConnection()
        Dim cmd As New OleDbCommand(sqlstring, c)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Try
            While dr.Read()
                Dim itemx As New ListViewItem(dr("yr").ToString)
                For Each col As String In New String() {"cname", "coeps", "ieoeps", "rcoeps", "rieoeps", "nav", "rnav", "conpat", "ieonpat", "cope", "ieope", "div", "divyield"}
                    itemx.SubItems.Add(dr(col).ToString)
                Next
                lvfp.Items.Add(itemx)
            End While
            dr.Close()
            c.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the Basic Information boxes from the caller's query; a NULL column gives an empty box.
    ''' </summary>
    Sub FillTextBox(ByVal Sqlstring As String)
        clearfield()
        Dim conn As OleDbConnection = GetEodConnection()
        Dim command As New OleDbCommand(Sqlstring, conn)
        Dim dtrd As OleDbDataReader = command.ExecuteReader()
        Try
            While dtrd.Read
                If dtrd.Item("pe") Is DBNull.Value Then pe.Text = String.Empty Else pe.Text = Format(dtrd.Item("pe"), "0.00")
                If dtrd.Item("ape") Is DBNull.Value Then ape.Text = String.Empty Else ape.Text = Format(dtrd.Item("ape"), "0.00")
                If dtrd.Item("mp") Is DBNull.Value Then mp.Text = String.Empty Else mp.Text = Format(dtrd.Item("mp"), "0.00")
                ' Boxes named as their column; lstyr fills listedyr, fcashdiv cashdiv and rightissue right.
                For Each box As TextBox In New TextBox() {fname, q1eps, lq1eps, q1end, hyeps, lhyeps, hyend, q3eps, lq3eps, q3end, eps, lyeps, yend, nav, npat, nocf, auc, puc, fv, mktlot, category, securities, spdir, spgovt, spins, spfrgn, sppub, stockdiv, icashdiv, aeps}
                    box.Text = dtrd.Item(box.Name).ToString
                Next
                listedyr.Text = dtrd.Item("lstyr").ToString
                cashdiv.Text = dtrd.Item("fcashdiv").ToString
                right.Text = dtrd.Item("rightissue").ToString
                ' Dates show as day, abbreviated month and two-digit year.
                For Each box As TextBox In New TextBox() {fdecdt, frecdt, agm, idecdt, irecdt, rightrecdt}
                    If dtrd.Item(box.Name) Is DBNull.Value Then box.Text = String.Empty Else box.Text = Format(dtrd.Item(box.Name), "dd-MMM-yy")
                Next
            End While
            dtrd.Close()
            conn.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads every archived day of one code into Data, oldest first, leaving the trailing blank
    ''' slot that LoadChart3 skips.
    ''' </summary>
    Private Function LoadData3(ByRef symbol As String) As Boolean
        Dim con As OleDbConnection = GetArcdataConnection()
        Dim cmd As New OleDbCommand("SELECT * FROM dse where code = ? order by dt asc", con)
        cmd.Parameters.AddWithValue("@code", symbol)
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        On Error GoTo L0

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
        Return False
    End Function

    ''' <summary>
    ''' Draws Data on StockChartX1: prices on one panel and volume on a second.
    ''' </summary>
    Private Sub LoadChart3(ByRef Symbol As String)
        StockChartX1.Symbol = Symbol

        Dim panel As Long = StockChartX1.AddChartPanel()
        StockChartX1.AddSeries(Symbol & ".open", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.AddSeries(Symbol & ".high", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.AddSeries(Symbol & ".low", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.AddSeries(Symbol & ".close", STOCKCHARTXLib.SeriesType.stCandleChart, panel)
        StockChartX1.SeriesColor(Symbol & ".close") = ColorTranslator.ToOle(System.Drawing.Color.Lime)

        panel = StockChartX1.AddChartPanel()
        StockChartX1.AddSeries(Symbol & ".volume", STOCKCHARTXLib.SeriesType.stVolumeChart, panel)
        StockChartX1.SeriesColor(Symbol & ".volume") = ColorTranslator.ToOle(System.Drawing.Color.Blue)
        StockChartX1.SeriesWeight(Symbol & ".volume") = 3
        StockChartX1.PanelY1(1) = StockChartX1.Height * 0.8

        Dim i As Long
        For i = 0 To UBound(Data) - 1
            StockChartX1.AppendValue(Symbol & ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX1.AppendValue(Symbol & ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX1.AppendValue(Symbol & ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX1.AppendValue(Symbol & ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX1.AppendValue(Symbol & ".volume", Data(i).jDate, Data(i).Volume)
        Next

        currentBar = (UBound(Data) / 2) + 1
        StockChartX1.ThreeDStyle = True
        StockChartX1.UpColor = Color.Lime
        StockChartX1.DownColor = Color.Red
        StockChartX1.DisplayTitles = True
        StockChartX1.ScaleAlignment = STOCKCHARTXLib.ScaleAlignmentType.scAlignRight
        StockChartX1.Update()
    End Sub

End Class
