''' <summary>
''' Loads company names and sector names from one Access database into two list boxes, then charts
''' the selected company's prices and an index over a date range from a second database. Choosing a
''' sector refills the company list. Choosing a company, or changing the first date picker, builds
''' two date-bounded queries, draws the price chart in Chart1 and the index chart in Chart2, then
''' lays out the controls. Each data method opens its own connection through one of the two
''' connection helpers and closes it when done. Selecting the first company in code after filling
''' the list is what triggers the first drawing.
''' </summary>
Public Class DgenScripts
    ''' <summary>
    ''' Opens a connection to eod.mdb in the application's startup folder, which holds the company
    ''' and sector tables; the caller receives it already open and must close it.
    ''' </summary>
    Private Function GetEodConnection() As OleDb.OleDbConnection
        Dim dbFullPath As String = Application.StartupPath
        ' The password is appended as an extended property after the file path, so Data Source
        ' ends at the file name and the rest of the string is parsed as further keywords.
        dbFullPath = dbFullPath & "\eod.mdb" & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + dbFullPath
        Dim myConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection(connectionString)
        myConnection.Open()
        Return myConnection
    End Function
    ''' <summary>
    ''' Works like GetEodConnection but for arcdata.mdb, which holds the dse and indexreport tables;
    ''' only the two chart fillers use it, and they dispose it in their Finally blocks.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDb.OleDbConnection
        Dim dbFullPath As String = Application.StartupPath
        dbFullPath = dbFullPath & "\arcdata.mdb" & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + dbFullPath
        Dim myConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection(connectionString)
        myConnection.Open()
        Return myConnection
    End Function

    Private Sub DgenScripts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        
        Dim connection As System.Data.OleDb.OleDbConnection = GetEodConnection()
        ' LIKE '%eq%' keeps companies whose category contains eq anywhere; % is the wildcard the
        ' ACE OLE DB provider expects, unlike * in Access's own query window.
        Dim cmd As OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM Company where category like '%eq%' ORDER BY Cname", connection)
        Dim myReader As OleDb.OleDbDataReader = cmd.ExecuteReader

        While myReader.Read
            Listbox1.Items.Add(myReader("cname"))
        End While


        ' Runs on the same open connection as the first reader, and both readers are released by
        ' the Close below.
        Dim cmd1 As OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM sector ORDER BY bseg asc", connection)
        Dim myReader1 As OleDb.OleDbDataReader = cmd1.ExecuteReader

        While myReader1.Read
            Listbox2.Items.Add(myReader1("bseg"))
        End While


        connection.Close()
        ' SelectedIndex is -1 when nothing is selected, so this picks index 0. That raises
        ' SelectedIndexChanged, which draws the charts. An empty list is left without a selection.
        If Me.Listbox1.Items.Count > 0 Then Me.Listbox1.SelectedIndex = Me.Listbox1.SelectedIndex + 1
        Me.Listbox1.Select()
    End Sub


    ''' <summary>
    ''' Listbox1.Text is the selected company name, matched against the code column of dse. Both
    ''' charts are refreshed here, so the index chart is queried again on every company change even
    ''' though its query depends only on the dates.
    ''' </summary>
    Private Sub Listbox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox1.SelectedIndexChanged
        Chart1.Visible = True
        ' Rebuilding the value from year, month and day drops the picker's time of day, so BETWEEN
        ' compares whole dates and both end days are included.
        Dim date1 As Date = New DateTime(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        Dim date2 As Date = New DateTime(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        ' Jet date literals sit between # signs and are read month first; the invariant culture
        ' gives 03/05/yyyy for 5 March whatever the user's regional settings. Doubling single
        ' quotes keeps a name containing an apostrophe inside the quoted literal.
        Dim sqlstring As String = "Select * from dse where code = '" & Listbox1.Text.Replace("'", "''") & "' and dt between #" & date1.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & date2.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# order by dt asc"
        Dim sql2 As String = "Select * from indexreport where dt between #" & date1.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & date2.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# order by dt asc"
        FillChartScript(sqlstring)
        FillChartIndex(sql2)
        Form_Resize()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Binds Chart1's Series1 to the rows returned by sqlstring, plotting column dt on a date X
    ''' axis and cp on the Y axis. The query must return both columns, or DataBind throws and the
    ''' Catch shows the message in a box.
    ''' </summary>
    Public Sub FillChartScript(ByVal sqlstring As String)
        Dim thisConnection As OleDb.OleDbConnection = GetArcdataConnection()
        Dim command1 As New OleDb.OleDbCommand()
        Dim myReader As OleDb.OleDbDataReader
        command1.Connection = thisConnection
        command1.CommandText = sqlstring
        myReader = command1.ExecuteReader
        Try
            ' DataBind reads the reader from its first row through to its end.
            ' With no matching rows, the chart is cleared.
            Chart1.DataSource = myReader
            Chart1.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.Series("Series1").XValueMember = "dt"
            Chart1.Series("Series1").XValueType = DataVisualization.Charting.ChartValueType.Date
            Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "dd-MMM-yy"
            Chart1.Series("Series1").YValueMembers = "cp"
            ' Cursor selection together with a zoomable scale view lets the user drag across the X
            ' axis to zoom into a span of dates.
            Chart1.ChartAreas(0).CursorX.IsUserEnabled = True
            Chart1.ChartAreas(0).CursorX.IsUserSelectionEnabled = True
            Chart1.ChartAreas(0).AxisX.ScaleView.Zoomable = True
            Chart1.ChartAreas(0).AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
            Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            Chart1.ChartAreas(0).AxisX.LabelStyle.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold)
            Chart1.Series("Series1").LabelBorderDashStyle = DataVisualization.Charting.ChartDashStyle.DashDotDot
            Chart1.Series("Series1").BorderColor = Color.Brown
            Chart1.Series("Series1").MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
            Chart1.Series("Series1").MarkerColor = Color.Maroon
            Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "0"
            Chart1.ChartAreas(0).AxisY2.LabelStyle.Format = "0"
            Chart1.Series("Series1").MarkerSize = 3
            Chart1.Series("Series1").BorderWidth = 2

            Chart1.ChartAreas(0).AxisX.LineColor = Color.Black

            Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Gainsboro
            Chart1.ChartAreas(0).AxisY.LineColor = Color.Black
            Chart1.ChartAreas(0).AxisY2.LineColor = Color.Black
            Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.LightSlateGray
            Chart1.ChartAreas(0).AxisY2.MajorGrid.LineColor = Color.LightSlateGray

            Chart1.ChartAreas(0).AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
            Chart1.ChartAreas(0).AxisY2.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
            Chart1.AlignDataPointsByAxisLabel()
            ' DataBind must come after every member name is set, because it reads XValueMember and
            ' YValueMembers while it consumes the reader.
            Chart1.DataBind()
        Catch ex As OleDb.OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' The reader is closed before its connection, and both steps run whether binding
            ' succeeded or an error message was shown.
            myReader.Close()
            thisConnection.Close()
            thisConnection.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as FillChartScript, but on Chart2 with gencindex as the Y column and
    ''' LightSteelBlue grid lines; its query is built only from the two dates.
    ''' </summary>
    Public Sub FillChartIndex(ByVal sqlstring As String)
        Dim thisConnection As OleDb.OleDbConnection = GetArcdataConnection()
        Dim command1 As New OleDb.OleDbCommand()
        Dim myReader As OleDb.OleDbDataReader
        command1.Connection = thisConnection
        command1.CommandText = sqlstring
        myReader = command1.ExecuteReader
        Try
            Chart2.DataSource = myReader
            Chart2.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart2.Series("Series1").MarkerColor = Color.Maroon
            Chart2.Series("Series1").MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
            Chart2.Series("Series1").XValueMember = "dt"
            Chart2.Series("Series1").XValueType = DataVisualization.Charting.ChartValueType.Date
            Chart2.ChartAreas(0).AxisX.LabelStyle.Format = "dd-MMM-yy"

            Chart2.Series("Series1").YValueMembers = "gencindex"
            Chart2.ChartAreas(0).CursorX.IsUserEnabled = True
            Chart2.ChartAreas(0).CursorX.IsUserSelectionEnabled = True
            Chart2.ChartAreas(0).AxisX.ScaleView.Zoomable = True
            Chart2.ChartAreas(0).AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
            Chart2.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            Chart2.ChartAreas(0).AxisX.LabelStyle.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold)
            Chart2.Series("Series1").LabelBorderDashStyle = DataVisualization.Charting.ChartDashStyle.DashDotDot

            Chart2.Series("Series1").BorderColor = Color.Brown
            Chart2.Series("Series1").MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
            Chart2.Series("Series1").MarkerColor = Color.Maroon
            Chart2.ChartAreas(0).AxisY.LabelStyle.Format = "0"
            Chart2.ChartAreas(0).AxisY2.LabelStyle.Format = "0"
            Chart2.Series("Series1").MarkerSize = 3
            Chart2.Series("Series1").BorderWidth = 2

            Chart2.ChartAreas(0).AxisX.LineColor = Color.Black

            Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Gainsboro
            Chart2.ChartAreas(0).AxisY.LineColor = Color.Black
            Chart2.ChartAreas(0).AxisY2.LineColor = Color.Black
            Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.LightSteelBlue
            Chart2.ChartAreas(0).AxisY2.MajorGrid.LineColor = Color.LightSteelBlue

            Chart2.ChartAreas(0).AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
            Chart2.ChartAreas(0).AxisY2.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
            Chart2.AlignDataPointsByAxisLabel()
            Chart2.DataBind()
        Catch ex As OleDb.OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            myReader.Close()
            thisConnection.Close()
            thisConnection.Dispose()
        End Try
    End Sub
    

    ''' <summary>
    ''' Stacks the two charts to fill the form's width and height. With a form height of 801, 801 /
    ''' 2 - 15 gives 385.5, which VB rounds to the even value 386 when storing it as an integer, so
    ''' both charts are 386 high and Chart2 starts at y 386. The list boxes and pickers run left to
    ''' right along the top: with list widths of 120 and 200, the first picker sits at x 320 and the
    ''' second at 320 plus the first picker's width.
    ''' </summary>
    Private Sub Form_Resize()
        Dim width1 As Integer = 300
        Dim height2 As Integer = 610
        Me.Listbox1.Height = Me.Height

        Me.Chart1.Width = Me.Width
        Me.Chart2.Width = Me.Width
        Me.Chart1.Height = (Me.Height / 2) - 15
        Me.Chart2.Height = Me.Chart1.Height
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart2.Location = New System.Drawing.Point(0, Me.Chart1.Height)
        Me.Listbox2.Location = New System.Drawing.Point(0, 0)
        Me.Listbox1.Location = New System.Drawing.Point(Me.Listbox2.Width, 0)

        Me.DateTimePicker1.Location = New System.Drawing.Point(Me.Listbox1.Width + Me.Listbox2.Width, 0)
        Me.DateTimePicker2.Location = New System.Drawing.Point(Me.Listbox1.Width + Me.Listbox2.Width + Me.DateTimePicker1.Width, 0)
    End Sub
    Private Sub Chart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseDown
    End Sub
    ''' <summary>
    ''' Replaces the company list with the companies whose secid joins to the sector whose bseg
    ''' matches the selected sector name.
    ''' </summary>
    Private Sub Listbox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox2.SelectedIndexChanged
        Me.Listbox1.Items.Clear()
        Dim connection As System.Data.OleDb.OleDbConnection = GetEodConnection()
        Dim cmd As OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand("SELECT company.cname, Sector.bseg FROM (company INNER JOIN Sector ON Sector.Secid = company.secid) where sector.bseg= ? order by cname asc", connection)
        ' OleDb binds ? placeholders by position, not by name, so this single value fills the one
        ' ? in the query above.
        cmd.Parameters.AddWithValue("bseg", Listbox2.Text)
        Dim myReader As OleDb.OleDbDataReader = cmd.ExecuteReader
        While myReader.Read
            Listbox1.Items.Add(myReader("cname"))
        End While
        connection.Close()
        If Me.Listbox1.Items.Count > 0 Then
            ' Clear above has reset SelectedIndex to -1, so this selects the first company and
            ' redraws both charts for it.
            Me.Listbox1.SelectedIndex = Me.Listbox1.SelectedIndex + 1
        End If
        Me.Listbox1.Select()
    End Sub

    ''' <summary>
    ''' Repeats the Listbox1 handler's steps exactly, so a change to either query must be made in
    ''' both places.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        Chart1.Visible = True
        Dim date1 As Date = New DateTime(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        Dim date2 As Date = New DateTime(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        Dim sqlstring As String = "Select * from dse where code = '" & Listbox1.Text.Replace("'", "''") & "' and dt between #" & date1.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & date2.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# order by dt asc"
        Dim sql2 As String = "Select * from indexreport where dt between #" & date1.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & date2.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# order by dt asc"
        FillChartScript(sqlstring)
        FillChartIndex(sql2)
        Form_Resize()
    End Sub
End Class
