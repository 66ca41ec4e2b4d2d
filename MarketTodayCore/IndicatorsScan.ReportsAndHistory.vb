' Fills a quarterly EPS list view from an OleDb query, clears the company detail text boxes, and
' runs a history scan that empties the tascan table and then calls ListBoxoScan. getsxval reads
' the last-bar indicator values from two chart controls and writes them, with the company code
' shown in ListBox1, as one tascan row. All database work goes through GetEodConnection. A nested
' comparer sorts list view rows by one column, comparing as numbers, then dates, then text.
#Region "Imports"

Imports System.Data.OleDb
Imports System.ComponentModel

Imports System.Data.SqlClient

Imports AxSTOCKCHARTXLib
Imports STOCKCHARTXLib
Imports System.Reflection

#End Region

Partial Public Class IndicatorsScan
    Inherits System.Windows.Forms.Form

#Region "Structure"
    ''' <summary>
    ''' One price bar: the date as a Double plus open, high, low, close and volume.
    ''' </summary>
    Private Structure BarData
        Public jDate As Double
        Public OpenPrice As Double
        Public HighPrice As Double
        Public LowPrice As Double
        Public ClosePrice As Double
        Public Volume As Double
    End Structure
#End Region

#Region "Class clsListviewSorter"

    ''' <summary>
    ''' Meant to be set as a ListView's ListViewItemSorter; the column number indexes SubItems,
    ''' where index 0 is the item's own text.
    ''' </summary>
    Public Class clsListviewSorter
        Implements IComparer

        Private m_ColumnNumber As Integer
        Private m_SortOrder As System.Windows.Forms.SortOrder

        Public Sub New(ByVal column_number As Integer, _
            ByVal sort_order As System.Windows.Forms.SortOrder)
            m_ColumnNumber = column_number
            m_SortOrder = sort_order
        End Sub

        ' Compare the items in the appropriate column
        ' for objects x and y.
        Public Function Compare(ByVal x As Object, ByVal y As Object) As _
          Integer Implements System.Collections.IComparer.Compare

            ' Get the sub-item values.
            Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
            ' If this item is missing the subitem, allow blank to be subitem.
            Dim string_x As String
            ' A row that lacks the column compares as an empty string, which is neither numeric
            ' nor a date, so that pair falls through to the string comparison, where the empty
            ' string sorts first.
            If item_x.SubItems.Count <= m_ColumnNumber Then
                string_x = ""
            Else
                string_x = item_x.SubItems(m_ColumnNumber).Text
            End If

            Dim item_y As ListViewItem = DirectCast(y, ListViewItem)
            ' If this item is missing the subitem allow blank to be subitem.
            Dim string_y As String
            If item_y.SubItems.Count <= m_ColumnNumber Then
                string_y = ""
            Else
                string_y = item_y.SubItems(m_ColumnNumber).Text
            End If

            If m_SortOrder = System.Windows.Forms.SortOrder.Ascending Then
                ' Both values must pass before numbers are compared; for "12" against "n/a" the
                ' pair is compared as text instead.
                If IsNumeric(string_x) And IsNumeric(string_y) Then
                    ' CDbl reads the whole text, separators and currency signs included; IsNumeric
                    ' has already accepted both strings.
                    Return CDbl(string_x).CompareTo(CDbl(string_y))
                ElseIf IsDate(string_x) And IsDate(string_y) Then
                    ' IsDate and Date.Parse both read the text under the current culture, so a
                    ' string accepted here parses the same way.
                    Return Date.Parse(string_x).CompareTo(Date.Parse(string_y))
                Else
                    ' Compare as strings.
                    Return String.Compare(string_x, string_y)
                End If
            Else
                ' Descending order swaps the operands rather than negating the result, so each
                ' type test matches its ascending branch.
                If IsNumeric(string_x) And IsNumeric(string_y) Then
                    Return CDbl(string_y).CompareTo(CDbl(string_x))
                ElseIf IsDate(string_x) And IsDate(string_y) Then
                    Return Date.Parse(string_y).CompareTo(Date.Parse(string_x))
                Else
                    ' Compare as strings.
                    Return String.Compare(string_y, string_x)
                End If
            End If
        End Function
    End Class

#End Region

#Region "QR"
    ''' <summary>
    ''' Columns and rows are rebuilt on every call, so sqlstring must return fields named yr, cname,
    ''' q1eps, q2eps, q2epscum, q3eps, q3epscum, q4eps and q4epscum, in any order.
    ''' </summary>
    Public Sub FillQR(ByVal sqlstring As String)

        lvqr.Items.Clear()
        lvqr.Columns.Clear()

        lvqr.Columns.Add("Year", 60, HorizontalAlignment.Left)
        lvqr.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvqr.Columns.Add("Q1EPS", 80, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q2EPS", 80, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q2EPS(6Months)", 120, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q3EPS", 80, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q3EPS(9Months)", 120, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q4EPS", 80, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q4EPS(12Months)", 120, HorizontalAlignment.Right)

        Dim objConn As OleDb.OleDbConnection = GetEodConnection()
        Dim reader As OleDbDataReader
        Dim CmdOleDb As New OleDb.OleDbCommand

        Dim lvi As ListViewItem
        Dim i As Integer
        Dim itemscount As Integer
        Dim ex As Exception

        CmdOleDb.Connection = objConn
        CmdOleDb.CommandText = sqlstring
        ' CloseConnection makes reader.Close in Finally also close the connection. This call sits
        ' outside the Try, so a failing query reaches the caller instead of the message box.
        reader = CmdOleDb.ExecuteReader(System.Data.CommandBehavior.CloseConnection)

        Try
            While (reader.Read() = True)

                lvi = New ListViewItem(reader("yr").ToString())
                lvi.SubItems.Add(reader("cname").ToString())
                lvi.SubItems.Add(reader("q1eps").ToString())
                lvi.SubItems.Add(reader("q2eps").ToString())
                lvi.SubItems.Add(reader("q2epscum").ToString())
                lvi.SubItems.Add(reader("q3eps").ToString())
                lvi.SubItems.Add(reader("q3epscum").ToString())
                lvi.SubItems.Add(reader("q4eps").ToString())
                lvi.SubItems.Add(reader("q4epscum").ToString())
                lvqr.Items.Add(lvi)

            End While

            itemscount = lvqr.Items.Count - 1
            For i = 0 To itemscount
                ' Without this, the item's own colours would override the per-cell colours set
                ' below.
                lvqr.Items(i).UseItemStyleForSubItems = False
                ' A null q2eps becomes an empty string, which does not parse as a number, so that
                ' row is left uncoloured.
                Dim q2 As Double
                ' With q2eps "0.45" the year turns blue and the four single-quarter EPS cells
                ' (indexes 2, 3, 5, 7) turn green; the cumulative columns 4, 6 and 8 stay plain.
                ' "0" or "-0.10" leaves the row unchanged.
                If Double.TryParse(lvqr.Items(i).SubItems(3).Text, q2) AndAlso q2 > 0 Then
                    lvqr.Items(i).SubItems(0).ForeColor = Color.Blue
                    lvqr.Items(i).SubItems(2).BackColor = Color.LawnGreen
                    lvqr.Items(i).SubItems(3).BackColor = Color.LawnGreen
                    lvqr.Items(i).SubItems(5).BackColor = Color.LawnGreen
                    lvqr.Items(i).SubItems(7).BackColor = Color.LawnGreen
                End If
            Next

        Catch ex
            MessageBox.Show(ex.Message)
        Finally
            reader.Close()
        End Try

    End Sub
#End Region

#Region "Clearfield"

    ''' <summary>
    ''' Each call empties the same fixed set of company detail and shareholding text boxes; no other
    ''' state is touched.
    ''' </summary>
    Private Sub clearfield()

        fname.Clear()
        auc.Clear()
        puc.Clear()
        category.Clear()
        securities.Clear()
        mktlot.Clear()
        aeps.Clear()
        nav.Clear()
        nocf.Clear()
        fv.Clear()
        listedyr.Clear()

        npat.Clear()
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
        cashdiv.Clear()
        icashdiv.Clear()
        right.Clear()
        fdecdt.Clear()
        frecdt.Clear()
        agm.Clear()
        idecdt.Clear()
        irecdt.Clear()
        rightrecdt.Clear()
        stockdiv.Clear()
        spdir.Clear()
        spgovt.Clear()
        spfrgn.Clear()
        sppub.Clear()
        spins.Clear()
    End Sub

#End Region

#Region "Events"

#Region "History scan"

    Private Sub historicscan_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles historicscan.Click

        ' The delete runs before the Try, so a failure here is not shown in the message box.
        ' ExecuteNonQuery needs an open connection, so GetEodConnection must return one already
        ' opened.
        Dim objConn As OleDb.OleDbConnection = GetEodConnection()
        ' Access-style delete of every row, so rows from earlier runs are gone before ListBoxoScan
        ' starts.
        Dim sqlstring As String = "delete * from tascan"
        Dim cmd As New OleDbCommand(sqlstring, objConn)
        Dim nRows As Integer = cmd.ExecuteNonQuery()

        Try
            ' Any exception from the scan is reported to the user here.
            ListBoxoScan()
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Stores ListBox1's company in tascan with the last bar's indicator values: StockChartX1 (to
    ''' the latest scan date) gives the first MACD and stochastic set, StockChartX2 (to the date
    ''' before) the second.
    ''' </summary>
    Private Sub getsxval()

        Dim macdhbr, macdbr, macdsignalbr, stochseldi, stochsellk As Decimal
        Dim macdhar, macdar, macdsignalar, stochadi, stochadk As Decimal
        Dim sma, willr, rsi, mfi, cci, vos As Decimal

        ' Passing RecordCount as the index reads the final record. StockChartX2 supplies the "br"
        ' group, stored after the StockChartX1 MACD values and again after its stochastic values.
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

        ' The six single-line indicators come only from StockChartX1.
        sma = StockChartX1.GetValue("Simple Moving Average", StockChartX1.RecordCount)
        willr = StockChartX1.GetValue("Williams%R", StockChartX1.RecordCount)
        rsi = StockChartX1.GetValue("Relative Strength Index", StockChartX1.RecordCount)
        mfi = StockChartX1.GetValue("Money Flow Index", StockChartX1.RecordCount)
        cci = StockChartX1.GetValue("Commodity Channel Index", StockChartX1.RecordCount)
        vos = StockChartX1.GetValue("Volume Oscillator", StockChartX1.RecordCount)

        Dim sqlconnection As OleDbConnection = GetEodConnection()
        Try
            ' VALUES is positional and follows tascan's column order.
            Dim cmd As New OleDbCommand("INSERT INTO tascan VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", sqlconnection)
            cmd.Parameters.AddWithValue("@code", ListBox1.Text)
            ' Stored order: sma, rsi, willr, cci, mfi, vos, then the StockChartX1 MACD, signal and
            ' histogram, the same three from StockChartX2, the StockChartX1 stochastic pair, and
            ' the StockChartX2 pair. Decimal Math.Round rounds halves to even, so 2.345 becomes
            ' 2.34 and 2.355 becomes 2.36.
            For Each v As Decimal In New Decimal() {sma, rsi, willr, cci, mfi, vos, macdar, macdsignalar, macdhar, macdbr, macdsignalbr, macdhbr, stochadi, stochadk, stochseldi, stochsellk}
                cmd.Parameters.AddWithValue("@v", Math.Round(v, 2))
            Next
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' Every exception is caught here and shown in full, so the Close below always runs and
            ' the caller carries on.
            MsgBox(ex.ToString)
        End Try
        sqlconnection.Close()

    End Sub

    ''' <summary>
    ''' A double-click on the first chart starts the control's user-defined zoom.
    ''' </summary>
    Private Sub StockChartX1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX1.DoubleClickEvent
        StockChartX1.ZoomUserDefined()
    End Sub
#End Region

End Class
