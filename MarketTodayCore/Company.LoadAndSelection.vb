' Fills a stock-market form from Access databases: the sector list on load, then the companies,
' report grids, detail boxes and chart when a sector or company is picked. Each handler opens its
' own connection through one of the Get…Connection helpers and closes it after reading. Handlers
' build SQL text with single quotes doubled and pass it to fill routines that put rows into the
' list view, grids and text boxes. Clicking a list-view column installs a new clsListviewSorter
' and marks that header with a direction prefix.
Partial Public Class Company
    Inherits System.Windows.Forms.Form

    Public WithEvents StockChartX1 As AxSTOCKCHARTXLib.AxStockChartX

    Private Structure BarData
        Dim jDate As Double
        Dim OpenPrice As Double
        Dim HighPrice As Double
        Dim LowPrice As Double
        Dim ClosePrice As Double
        Dim Volume As Double
    End Structure
    ''' <summary>
    ''' Returns a connection that is already open, so the caller must close it; the other two
    ''' helpers follow the same pattern for their own database files in the startup folder.
    ''' </summary>
    Private Function GetEodConnection() As OleDb.OleDbConnection
        GetEodConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\eod.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        GetEodConnection.Open()
    End Function
    Private Function GetArcDataConnection() As OleDb.OleDbConnection
        GetArcDataConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\arcdata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        GetArcDataConnection.Open()
    End Function
    Private Function GetPfsDbConnection() As OleDb.OleDbConnection
        GetPfsDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\pfsdb.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        GetPfsDbConnection.Open()
    End Function
    ''' <summary>
    ''' Reads eod.mdb to fill the sector list in ascending name order, and closes the connection
    ''' before calling CallOptions and Form_Resize.
    ''' </summary>
    Private Sub Company_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As OleDb.OleDbConnection = GetEodConnection()
        Dim dr As OleDb.OleDbDataReader = New OleDb.OleDbCommand("SELECT bseg FROM sector ORDER BY bseg asc", cn).ExecuteReader
        While dr.Read
            ListBox2.Items.Add(dr("bseg"))
        End While
        cn.Close()
        CallOptions()
        Form_Resize()
    End Sub

    ''' <summary>
    ''' The sort direction is stored in the header text itself: "&gt; " means ascending and "&lt; "
    ''' means descending. Clicking the same column flips the direction; clicking a different column
    ''' starts it ascending. For example, clicking Price gives "&gt; Price", clicking it again gives
    ''' "&lt; Price", and a third click gives "&gt; Price".
    ''' </summary>
    Private Sub lvcdata_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvcdata.ColumnClick

        Dim new_sorting_column As ColumnHeader = lvcdata.Columns(e.Column)
        Dim sort_order As SortOrder

        If m_SortingColumn Is Nothing Then

            sort_order = SortOrder.Ascending

        Else
            If new_sorting_column.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If
            Else
                sort_order = SortOrder.Ascending
            End If

            ' Removes the two-character prefix from the previous header before the new header is
            ' marked. This works because m_SortingColumn is only ever assigned together with a
            ' prefix.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If


        m_SortingColumn = new_sorting_column

        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If


        ' A new comparer is built on every click with the column index and direction, and Sort
        ' re-orders the items with it.
        lvcdata.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)


        lvcdata.Sort()

    End Sub
    Private Sub lvcdata_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub lvcdata_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    ''' <summary>
    ''' Compares two ListViewItems by the text of one column, trying number, then date, then string
    ''' comparison.
    ''' </summary>
    Public Class clsListviewSorter
        Implements IComparer
        Private m_ColumnNumber As Integer
        Private m_SortOrder As SortOrder

        Public Sub New(ByVal column_number As Integer, ByVal sort_order As SortOrder)
            m_ColumnNumber = column_number
            m_SortOrder = sort_order
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
            Dim item_y As ListViewItem = DirectCast(y, ListViewItem)


            Dim string_x As String
            ' An item with fewer subitems than the column index is treated as having empty text,
            ' so short rows do not raise an index error.
            If item_x.SubItems.Count <= m_ColumnNumber Then
                string_x = ""
            Else
                string_x = item_x.SubItems(m_ColumnNumber).Text
            End If


            Dim string_y As String
            If item_y.SubItems.Count <= m_ColumnNumber Then
                string_y = ""
            Else
                string_y = item_y.SubItems(m_ColumnNumber).Text
            End If
            If m_SortOrder = SortOrder.Ascending Then
                ' Both values must parse for numeric or date comparison to be used; otherwise the
                ' plain string comparison applies. For example, "9" and "10" compare as 9 < 10,
                ' whereas a string comparison would put "10" first.
                If IsNumeric(string_x) And IsNumeric(string_y) Then
                    Return CDbl(string_x).CompareTo(CDbl(string_y))
                ElseIf IsDate(string_x) And IsDate(string_y) Then
                    Dim date_x As Date = DateTime.Parse(string_x)
                    Dim date_y As Date = DateTime.Parse(string_y)
                    Return date_x.CompareTo(date_y)
                Else
                    Return String.Compare(string_x, string_y)
                End If

            Else
                ' Descending order swaps the operands instead of negating the result, and the same
                ' three-way type check is used.
                If IsNumeric(string_x) And IsNumeric(string_y) Then
                    Return CDbl(string_y).CompareTo(CDbl(string_x))
                ElseIf IsDate(string_x) And IsDate(string_y) Then
                    Dim date_x As Date = DateTime.Parse(string_y)
                    Dim date_y As Date = DateTime.Parse(string_x)
                    Return date_x.CompareTo(date_y)
                Else
                    Return String.Compare(string_y, string_x)
                End If
            End If
        End Function
    End Class
    Private Sub spins_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Selecting a company moves to the second tab. It unchecks pfshares, whose handler only fills
    ''' data when checked, and empties the list view before the report queries run for that company
    ''' name.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        TabControl1.SelectedIndex = 1
        Me.pfshares.Checked = False
        lvcdata.Items.Clear()
        lvcdata.Columns.Clear()

        Dim sSelectQR = "Select * from financialreport where cname = '" & Replace(ListBox1.Text, "'", "''") & "' order by yr desc"
        Dim sSelectRR = "Select * from quarterlyreport where cname = '" & Replace(ListBox1.Text, "'", "''") & "' order by yr desc"
        ' Reads the company table from eod.mdb through an external database reference. ape and pe
        ' are the current price cp divided by aeps and eps respectively.
        Dim sSelectCo = "Select company.*, sector.*, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, dse.cp as mp from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where cname = '" & Replace(ListBox1.Text(), "'", "''") & "'"
        Call FillFP(sSelectQR)
        Call FillQR(sSelectRR)
        Call FillTextBox(sSelectCo)


    End Sub
    ''' <summary>
    ''' Checking the box brings the company list in front of overlapping controls; unchecking it
    ''' does nothing.
    ''' </summary>
    Private Sub chkscriptbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkscriptbox.CheckedChanged
        If Me.chkscriptbox.Checked = True Then
            ListBox1.BringToFront()
        Else

        End If

    End Sub
    Private Sub pfshares_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pfshares.CheckedChanged

        ' Limits the company list to scripts in pfsdb's pfscripts table and to the most recent dt
        ' in dse. spub is securities times the sppub percentage divided by 10,000,000; for
        ' example, 50,000,000 securities at 30 gives 1.5.
        Dim sSelectCos = "Select company.*, dse.cp, Sector.bseg, pfscripts.scripts, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, (company.securities*(company.sppub/100))/10000000 as spub FROM ((Company INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid) inner join ([MS Access;DATABASE=" & Application.StartupPath & "\pfsdb.mdb;PWD=YOUR_DB_PASSWORD].[pfscripts]) on company.cname = pfscripts.scripts where dt=(select max(dt) from dse) order by company.fv, dse.cp/company.aeps  asc"
        If Me.pfshares.Checked Then
            Call FillCdata(sSelectCos)
        End If

    End Sub
    Private Sub StockChartX1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX1.DoubleClickEvent
        StockChartX1.ZoomUserDefined()
    End Sub
    ''' <summary>
    ''' Selecting a sector reloads the company list for that sector. It then fills the list view,
    ''' reports and text box for every company in the sector, and redraws the chart.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        TabControl1.SelectedIndex = 0
        ' The Annual Report picture and the chart are of the company picked before the list is
        ' cleared for the sector.
        Dim cname As String = ListBox1.Text
        Me.DBPix1.Image = GetImageFromDB(ListBox1.Text)
        ListBox1.Items.Clear()
        Dim cn As OleDb.OleDbConnection = GetEodConnection()
        ' OleDb parameters are matched by position to the ? placeholder, so the name "@bseg" is
        ' not used for matching.
        Dim cmd As New OleDb.OleDbCommand("SELECT company.cname, Sector.bseg FROM (company INNER JOIN Sector ON Sector.Secid = company.secid) where sector.bseg= ? order by cname asc", cn)
        cmd.Parameters.AddWithValue("@bseg", ListBox2.Text())
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        While dr.Read
            ListBox1.Items.Add(dr("cname"))
        End While
        cn.Close()
        Dim sSelectCos = "Select company.*, dse.cp, Sector.bseg, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, (company.securities*(company.sppub/100))/10000000 as spub FROM (Company INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where sector.bseg =  '" & Replace(ListBox2.Text(), "'", "''") & "' and dt=(select max(dt) from dse) order by company.fv, dse.cp/company.aeps  asc"
        Dim sSelectFileName = "Select * from financialreport where cname in (select company.cname from company inner join sector on company.secid = sector.secid where sector.bseg = '" & Replace(ListBox2.Text(), "'", "''") & "') order by cname asc"
        Dim sSelectQFileName = "Select * from quarterlyreport where cname in (select company.cname from company inner join sector on company.secid = sector.secid where sector.bseg = '" & Replace(ListBox2.Text(), "'", "''") & "') order by yr desc"
        Dim sSelectCoFileName = "Select company.*, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, dse.cp as mp from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN Dse ON Dse.code = Company.cname) where cname =  '" & Replace(ListBox2.Text(), "'", "''") & "' "
        Call FillCdata(sSelectCos)
        Call FillFP(sSelectFileName)
        Call FillTextBox(sSelectCoFileName)
        Call FillQR(sSelectQFileName)

        ' Existing series are removed before LoadData3 runs, so a failed load leaves the chart
        ' empty rather than showing stale data.
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()

        ' LoadChart is called only when LoadData3 returns True; otherwise a message box names the
        ' company that could not be loaded.
        If LoadData3("" & cname & "") = False Then
            MsgBox("Couldn't load " & cname & "", MsgBoxStyle.Exclamation, "Market Today")
        Else
            Call LoadChart("" & cname & "")
        End If

    End Sub
    Private Sub Label41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
