' Shows a daily index report from an Access database beside the executable: every row goes into a
' list view newest first, and the rows between the two date pickers are plotted as a line of
' gencindex against dt. Each fill method opens its own connection through GetArcdataConnection and
' closes it in its Finally block, so no connection is shared between calls. FormatList reads the
' list items, so it must run after FillDgen has filled them. Rows are colored by the sign of the
' DSEX change.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.OleDb
Imports System.Globalization
Public Class DseGen

    ''' <summary>
    ''' Builds the connection string from the startup folder, the database file name and its
    ''' password option, then opens the connection before returning it. The caller owns the open
    ''' connection and must close it. An open failure throws straight to the caller, because neither
    ''' caller opens it inside its Try.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDbConnection
        Dim cn As OleDbConnection
        Dim connString As String
        Dim filesarcpath As String = System.Windows.Forms.Application.StartupPath
        Dim constr As String = "\arcdata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        filesarcpath += constr
        connString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & filesarcpath
        cn = New OleDbConnection(connString)
        cn.Open()
        Return cn
    End Function
    Private Sub DseGen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sqlstringdgen, sqlstringchart As String
        WindowState = FormWindowState.Maximized
        Form_Resize()
        ' Rebuilding each date from year, month and day drops the time of day, so the between test
        ' compares whole days and includes both end days.
        Dim dp1 As DateTime = New DateTime(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        Dim dp2 As DateTime = New DateTime(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        ' The list query has no date filter. The chart query sorts ascending so the line runs
        ' forward in time from left to right.
        sqlstringdgen = "Select * from indexreport order by dt desc"
        ' Access date literals inside # are read month first. The invariant culture and the
        ' escaped slash keep the text in MM/dd/yyyy form whatever the user's regional settings
        ' are.
        sqlstringchart = "Select * from indexreport where dt between #" & dp1.ToString("MM\/dd\/yyyy", CultureInfo.InvariantCulture) & "# and #" & dp2.ToString("MM\/dd\/yyyy", CultureInfo.InvariantCulture) & "# order by dt asc"
        FillDgen(sqlstringdgen)
        FillChart(sqlstringchart)
        ' Runs last because it colors the items that FillDgen has just added.
        FormatList()
    End Sub
    ''' <summary>
    ''' Clears and rebuilds all thirteen columns on each call. Their order must match the order in
    ''' which the subitems are added below, because FormatList addresses cells by position.
    ''' </summary>
    Sub FillDgen(ByVal sqlstring As String)
        lvdgen.Items.Clear()
        lvdgen.Columns.Clear()
        lvdgen.Columns.Add("Date", 120, HorizontalAlignment.Left)
        lvdgen.Columns.Add("DSEX", 90, HorizontalAlignment.Center)
        lvdgen.Columns.Add("Change", 90, HorizontalAlignment.Center)
        lvdgen.Columns.Add("Change%", 90, HorizontalAlignment.Center)
        lvdgen.Columns.Add("DS30", 90, HorizontalAlignment.Center)
        ' This header repeats the DSEX one. Column position, not header text, tells the DS30
        ' change apart.
        lvdgen.Columns.Add("Change", 90, HorizontalAlignment.Center)
        lvdgen.Columns.Add("Change%", 100, HorizontalAlignment.Center)
        lvdgen.Columns.Add("Trade", 90, HorizontalAlignment.Center)
        lvdgen.Columns.Add("Volume", 90, HorizontalAlignment.Center)
        lvdgen.Columns.Add("Value", 90, HorizontalAlignment.Center)
        lvdgen.Columns.Add("Advanced", 90, HorizontalAlignment.Center)
        lvdgen.Columns.Add("Declined", 100, HorizontalAlignment.Center)
        lvdgen.Columns.Add("Unchanged", 90, HorizontalAlignment.Center)

        Dim cn As OleDbConnection = GetArcdataConnection()
        Dim cm As New OleDbCommand
        Dim dr2 As OleDbDataReader = Nothing
        cm.Connection = cn
        cm.CommandText = sqlstring
        ' A connection failure still reaches the caller. The reader is opened inside Try, so a
        ' query failure is reported by the handlers below and the connection is still closed.
        Try
            dr2 = cm.ExecuteReader

            Do While dr2.Read()
                ' The date text uses the current culture's short month names, so the first
                ' column's text can differ between machines.
                Dim dlviitem As New ListViewItem(Format(dr2("dt"), "dd-MMM-yy"))
                dlviitem.SubItems.Add(dr2("gencindex").ToString)
                dlviitem.SubItems.Add(dr2("genindexch").ToString)
                dlviitem.SubItems.Add(dr2("genindexchper").ToString)
                dlviitem.SubItems.Add(dr2("dsicindex").ToString)
                dlviitem.SubItems.Add(dr2("dsiindexch").ToString)
                dlviitem.SubItems.Add(dr2("dsiindexchper").ToString)
                dlviitem.SubItems.Add(dr2("trd").ToString)
                dlviitem.SubItems.Add(dr2("vol").ToString)
                dlviitem.SubItems.Add(dr2("sval").ToString)
                dlviitem.SubItems.Add(dr2("issuesadv").ToString)
                dlviitem.SubItems.Add(dr2("issuesdecl").ToString)
                dlviitem.SubItems.Add(dr2("issuesunch").ToString)
                lvdgen.Items.Add(dlviitem)
            Loop

        Catch eOleDb As OleDbException
            ' The rows read before the failure stay in the list, and the connection is still
            ' closed in Finally.
            MessageBox.Show(eOleDb.Message)
        Catch et As Exception
            MessageBox.Show(et.Message)
        Finally
            If dr2 IsNot Nothing Then dr2.Close()
            cn.Close()
            cn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Binds the open reader directly as the chart's data source. DataBind has to run inside the
    ''' Try, before Finally closes the reader. If the query returns no rows, nothing is rebound and
    ''' the chart keeps whatever it showed before.
    ''' </summary>
    Sub FillChart(ByVal sqlstring As String)
        Dim cn As OleDbConnection = GetArcdataConnection()
        Dim cm As New OleDbCommand
        Dim dr As OleDbDataReader = Nothing
        cm.Connection = cn
        cm.CommandText = sqlstring
        Try
            dr = cm.ExecuteReader
            If dr.HasRows Then
                Chart1.DataSource = dr
                'Series defaults
                Chart1.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
                Chart1.Series("Series1").BorderColor = Color.Aqua
                Chart1.Series("Series1").MarkerColor = Color.Maroon
                ' The X values come from dt as dates and the Y values from gencindex, the same
                ' field the list shows under DSEX.
                Chart1.Series("Series1").XValueMember = "dt"
                Chart1.Series("Series1").XValueType = DataVisualization.Charting.ChartValueType.Date
                Chart1.ChartAreas(0).AxisX.LabelStyle.Format = ("dd-MMM-yy")
                Chart1.Series("Series1").YValueMembers = "gencindex"
                ' Turning on the cursor, user selection and a zoomable scale view lets the user
                ' drag across the X axis to zoom into part of the range.
                Chart1.ChartAreas(0).CursorX.IsUserEnabled = True
                Chart1.ChartAreas(0).CursorX.IsUserSelectionEnabled = True
                Chart1.ChartAreas(0).AxisX.ScaleView.Zoomable = True
                Chart1.ChartAreas(0).AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
                Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90
                Chart1.ChartAreas(0).AxisX.LabelStyle.Font = New Font("Arial", 8, FontStyle.Bold)
                Chart1.Series("Series1").LabelBorderDashStyle = DataVisualization.Charting.ChartDashStyle.DashDotDot
                Chart1.Series("Series1").BorderColor = Color.Teal
                Chart1.Series("Series1").MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
                Chart1.Series("Series1").MarkerColor = Color.Maroon
                Chart1.Series("Series1").MarkerSize = 5
                Chart1.Series("Series1").BorderWidth = 2
                Chart1.ChartAreas(0).AxisX.LineColor = Color.Black
                Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = (Color.LightBlue)
                Chart1.ChartAreas(0).AxisY.LineColor = Color.Black
                Chart1.ChartAreas(0).AxisY2.LineColor = Color.Black
                Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = (Color.DarkSlateBlue)
                Chart1.ChartAreas(0).AxisY2.MajorGrid.LineColor = (Color.DarkSlateBlue)
                Chart1.ChartAreas(0).AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
                Chart1.ChartAreas(0).AxisY2.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
                Chart1.AlignDataPointsByAxisLabel()
                ' Reads every row from the reader now, which is why this call comes before the
                ' reader is closed.
                Chart1.DataBind()
            End If
        Catch eOleDb As OleDbException
            MessageBox.Show(eOleDb.Message)
        Catch et As Exception
            MessageBox.Show(et.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
            cn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Colors each row by the sign of the DSEX change in subitem 2. The text is compared to a
    ''' number through late conversion, so "-12.5" is read as -12.5 and the row turns red. Only
    ''' cells 0 to 8 are colored, so the last four columns keep the default color. The three tests
    ''' exclude each other.
    ''' </summary>
    Private Sub FormatList()
        For I As Integer = 0 To lvdgen.Items.Count - 1
            ' Without this, the item's own style overrides the subitem colors set below.
            lvdgen.Items(I).UseItemStyleForSubItems = False
            If lvdgen.Items(I).SubItems(2).Text > 0 Then
                lvdgen.Items(I).SubItems(0).ForeColor = Color.SeaGreen
                lvdgen.Items(I).SubItems(1).ForeColor = Color.SeaGreen
                lvdgen.Items(I).SubItems(2).ForeColor = Color.SeaGreen
                lvdgen.Items(I).SubItems(3).ForeColor = Color.SeaGreen
                lvdgen.Items(I).SubItems(4).ForeColor = Color.SeaGreen
                lvdgen.Items(I).SubItems(5).ForeColor = Color.SeaGreen
                lvdgen.Items(I).SubItems(6).ForeColor = Color.SeaGreen
                lvdgen.Items(I).SubItems(7).ForeColor = Color.SeaGreen
                lvdgen.Items(I).SubItems(8).ForeColor = Color.SeaGreen
            End If
            If lvdgen.Items(I).SubItems(2).Text < 0 Then
                lvdgen.Items(I).SubItems(0).ForeColor = Color.Red
                lvdgen.Items(I).SubItems(1).ForeColor = Color.Red
                lvdgen.Items(I).SubItems(2).ForeColor = Color.Red
                lvdgen.Items(I).SubItems(3).ForeColor = Color.Red
                lvdgen.Items(I).SubItems(4).ForeColor = Color.Red
                lvdgen.Items(I).SubItems(5).ForeColor = Color.Red
                lvdgen.Items(I).SubItems(6).ForeColor = Color.Red
                lvdgen.Items(I).SubItems(7).ForeColor = Color.Red
                lvdgen.Items(I).SubItems(8).ForeColor = Color.Red
            End If
            If lvdgen.Items(I).SubItems(2).Text = 0 Then
                lvdgen.Items(I).SubItems(0).ForeColor = Color.SkyBlue
                lvdgen.Items(I).SubItems(1).ForeColor = Color.SkyBlue
                lvdgen.Items(I).SubItems(2).ForeColor = Color.SkyBlue
                lvdgen.Items(I).SubItems(3).ForeColor = Color.SkyBlue
                lvdgen.Items(I).SubItems(4).ForeColor = Color.SkyBlue
                lvdgen.Items(I).SubItems(5).ForeColor = Color.SkyBlue
                lvdgen.Items(I).SubItems(6).ForeColor = Color.SkyBlue
                lvdgen.Items(I).SubItems(7).ForeColor = Color.SkyBlue
                lvdgen.Items(I).SubItems(8).ForeColor = Color.SkyBlue
            End If
        Next
    End Sub
    ''' <summary>
    ''' Called only from Load, after the form is maximized, so the layout is not recomputed when the
    ''' form is resized later. The chart takes the top half of the form and the list sits directly
    ''' under it. For a height of 1001, Height / 2 is 500.5, which the integer assignment rounds to
    ''' 500, so the chart is 500 high and the list is 490 high, placed at y 500.
    ''' </summary>
    Private Sub Form_Resize()
        Chart1.Height = Me.Height / 2
        lvdgen.Height = Me.Height / 2 - 10
        Chart1.Location = New Point(0, 0)
        lvdgen.Location = New Point(0, Chart1.Height)
        Chart1.Width = Me.Width - 15
        lvdgen.Width = Me.Width - 15
    End Sub

    ''' <summary>
    ''' Rebuilds only the chart query from the current pickers, so the list keeps its earlier rows.
    ''' FormatList then colors those existing rows again.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        Dim sqlstringchart As String
        Dim dp1 As DateTime = New DateTime(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        Dim dp2 As DateTime = New DateTime(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        Dim sqlstringdgen As String = "Select * from indexreport order by dt desc"
        sqlstringchart = "Select * from indexreport where dt between #" & dp1.ToString("MM\/dd\/yyyy", CultureInfo.InvariantCulture) & "# and #" & dp2.ToString("MM\/dd\/yyyy", CultureInfo.InvariantCulture) & "# order by dt asc"
        FillChart(sqlstringchart)
        FormatList()
    End Sub
End Class
