' Implements a maximized analysis form that reads daily share rows from the dse table in two
' Access files in the application folder, eod.mdb and arcdata.mdb, and shows the results as
' reports in the list view lvtrd. The two date pickers set the reports' range: DateTimePicker1
' holds the start and DateTimePicker2 the end. The Load handler and the rdbtn* handlers set the
' pickers by counting distinct trading dates in dse. Each report option's CheckedChanged handler
' builds an SQL string, and so does ListBox1_SelectedIndexChanged for whichever options are
' checked. That string goes to a renderer that rebuilds lvtrd's columns, opens its own connection
' and adds one numbered row per record. Sector filters use the text selected in ListBox1, and the
' GroupBox Enter handlers uncheck options outside the entered group.
Imports System.Data.OleDb

''' <summary>
''' The code here keeps no state of its own. The date range, the sector and the chosen report are
''' read again from the controls each time a report runs, so the order in which controls change
''' decides what a report shows.
''' </summary>
Public Class ShareAnalysis

    ''' <summary>
    ''' Returns a connection to eod.mdb in the executable's folder through the ACE OLEDB 12.0
    ''' provider, already opened. The caller owns it and must close it, as every caller here does
    ''' after reading.
    ''' </summary>
    Private Function GetEodConnection() As OleDbConnection
        Dim dbFileName As String
        dbFileName = Application.StartupPath
        ' Extra Jet options follow the file name after a semicolon, so this string becomes the
        ' tail of the connection string after the Data Source key.
        dbFileName = dbFileName & "\eod.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Dim DBCon As OleDbConnection
        DBCon = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & dbFileName)
        ' Open runs here, so a missing file or a provider error throws inside this function,
        ' before any command is built.
        DBCon.Open()
        Return DBCon
    End Function
    ''' <summary>
    ''' Same pattern as GetEodConnection but for arcdata.mdb. The aggregate reports and hl run on
    ''' this connection and reach eod.mdb's company table through an inline database reference in
    ''' their FROM clauses.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDbConnection
        Dim dbFileName As String
        dbFileName = Application.StartupPath
        dbFileName = dbFileName & "\arcdata.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Dim DBCon As OleDbConnection
        DBCon = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & dbFileName)
        DBCon.Open()
        Return DBCon
    End Function

    ''' <summary>
    ''' Access reads date literals between # signs month first. The invariant culture also keeps the
    ''' separator a literal slash. Formatting with a day-first current culture would swap day and
    ''' month whenever both are 12 or less.
    ''' </summary>
    Private Function AccessDate(ByVal d As Date) As String
        Return d.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub ShareAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' The list is emptied before refilling so repeated loads do not add duplicate sector
        ' names.
        ListBox1.Items.Clear()
        ' If OptDayTrd was unchecked, this raises its CheckedChanged handler, so SectorDayTrade
        ' runs here. It then uses whatever ListBox1 text and picker values exist before the
        ' database values below are loaded.
        OptDayTrd.Checked = True

        Dim DBCon As OleDbConnection
        Dim sqlbseg As OleDbCommand
        DBCon = GetEodConnection()
        ' Sector names go into ListBox1 in ascending order. The selected text is later pasted into
        ' the sector filters of the day, high-low and sector-code reports.
        sqlbseg = New OleDbCommand("SELECT * FROM sector ORDER BY bseg asc", DBCon)
        Dim bsegrdr As OleDbDataReader = sqlbseg.ExecuteReader()
        While bsegrdr.Read()
            ListBox1.Items.Add(bsegrdr("bseg"))
        End While

        Dim sqldt40 As OleDbCommand
        ' Reads every dse row in date order and overwrites DateTimePicker2 on each one, so the
        ' picker ends on the latest stored date. With an empty table the picker keeps its previous
        ' value.
        sqldt40 = New OleDbCommand("SELECT * from dse order by dt asc", DBCon)
        Dim dt40rdr As OleDbDataReader = sqldt40.ExecuteReader()
        While dt40rdr.Read()
            DateTimePicker2.Value = CDate(dt40rdr("dt"))
        End While

        Dim sqldt40b4 As OleDbCommand
        ' The inner query takes the 20 most recent distinct dates, because GROUP BY dt collapses
        ' rows of many codes on one day. The outer TOP 1 ascending then picks the oldest of those
        ' 20. With trading dates D1 to D25 the inner set is D6 to D25 and the start becomes D6,
        ' nineteen trading dates before the end. With fewer than 20 dates it is the earliest date.
        sqldt40b4 = New OleDbCommand("SELECT top 1 dt from dse where dt in (select top 20 dt from dse group by dt order by dt desc) order by dt asc", DBCon)
        Dim dt40b4rdr As OleDbDataReader = sqldt40b4.ExecuteReader()
        While dt40b4rdr.Read()
            ' The outer query can return several rows for the same dt; the loop only sets the same
            ' date again for each.
            DateTimePicker1.Value = CDate(dt40b4rdr("dt"))
        End While


        DBCon.Close()
        ' The list view gets the width left over after ListBox1 and GroupBox1, measured from the
        ' form after it was maximized above.
        lvtrd.Width = Me.Width - ListBox1.Width - GroupBox1.Width


    End Sub

    ''' <summary>
    ''' Market-wide per-code turnover for the picker range. CheckedChanged is raised on both
    ''' checking and unchecking, so the report is rebuilt either way.
    ''' </summary>
    Private Sub optscriptval_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optscriptval.CheckedChanged
        Dim dt1, dt2 As Date
        ' The pickers are rebuilt from Year, Month and Day. dt1 is the range start and dt2 the
        ' end, and each BETWEEN below names the end first.
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstring As String


        ' Each code's sum of sval is divided by the range total from the scalar subquery, and
        ' Access lets later expressions in the same SELECT use the psval and dsval aliases. A code
        ' summing 250 out of a total of 1000 gets svalp 25. Rows come back largest first, which
        ' sets the serial numbers.
        sqlstring = "SELECT code, sum(sval) as psval, (SELECT sum(sval) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dsval, (psval*100)/dsval as svalp from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by code order by sum(sval) desc"

        ScriptVal(sqlstring)

    End Sub

    ''' <summary>
    ''' Same shape as optscriptval but over trd. ScriptTrd shows the summed trd without scaling.
    ''' </summary>
    Private Sub optscripttrd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optscripttrd.CheckedChanged
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstring As String

        ' The code's share is computed as in optscriptval: ptrd times 100 over the range total
        ' dtrd, so 40 trades out of 800 give trdp 5.
        sqlstring = "SELECT code, sum(trd) as ptrd, (SELECT sum(trd) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dtrd, (ptrd*100)/dtrd as trdp from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by code order by sum(trd) desc"

        ScriptTrd(sqlstring)

    End Sub

    ''' <summary>
    ''' Same shape as optscriptval but over vol. ScriptVol shows the summed volume divided by
    ''' 100000.
    ''' </summary>
    Private Sub optscriptvol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optscriptvol.CheckedChanged
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstring As String

        sqlstring = "SELECT code, sum(vol) as pvol, (SELECT sum(vol) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dvol, (pvol*100)/dvol as volp from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by code order by sum(vol) desc"

        ScriptVol(sqlstring)

    End Sub

    ''' <summary>
    ''' Per-sector turnover for the picker range. dse rows join company on code = cname, company
    ''' joins sector on secid, and the rows are grouped by sector name.
    ''' </summary>
    Private Sub optsecval_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optsecval.CheckedChanged
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstring As String
        ' The denominator subquery sums all of dse without the joins. Codes with no company row
        ' therefore count toward the total but toward no sector, and sectors summing 900 of a 1000
        ' total show percentages adding to 90. The bracketed MS Access reference pulls company
        ' from eod.mdb, because SecVal runs this string on the arcdata connection.
        sqlstring = "SELECT sum(dse.sval) as dval, (SELECT sum(dse.sval) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dsval, (dval*100)/dsval as psecval, sector.bseg FROM (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by sector.bseg order by sum(dse.sval) desc"

        SecVal(sqlstring)


    End Sub

    ''' <summary>
    ''' Sector version of the trade-count report. The percentage base is again the unjoined dse
    ''' total over the same range.
    ''' </summary>
    Private Sub optsectrd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optsectrd.CheckedChanged
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstring As String
        sqlstring = "SELECT sum(dse.trd) as dtrd, (SELECT sum(dse.trd) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dstrd, (dtrd*100)/dstrd as psectrd, sector.bseg FROM (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by sector.bseg order by sum(dse.trd) desc"

        SecTrd(sqlstring)

    End Sub

    ''' <summary>
    ''' Sector version of the volume report, grouped by sector name. SecVol scales dvol by 100000
    ''' for display.
    ''' </summary>
    Private Sub optsecvol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optsecvol.CheckedChanged
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstring As String
        sqlstring = "SELECT sum(dse.vol) as dvol, (SELECT sum(dse.vol) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dsvol, (dvol*100)/dsvol as psecvol, sector.bseg FROM (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by sector.bseg order by sum(dse.vol) desc"

        SecVol(sqlstring)

    End Sub

    ''' <summary>
    ''' Per-code turnover inside the sector selected in ListBox1.
    ''' </summary>
    Private Sub optsecscriptval_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optsecscriptval.CheckedChanged
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstring As String
        ' The sector filter appears in both the outer query and the subquery, so svalp is a share
        ' of the sector's total, not of the market's. sval is divided by 100 inside the SQL, and
        ' SecScriptVal applies no further scaling. The percentage is unchanged because both sums
        ' carry the same factor. Doubling single quotes keeps a sector name with an apostrophe
        ' inside the SQL literal.
        sqlstring = "SELECT dse.code, sum(dse.sval/100) as psval, (SELECT sum(dse.sval/100) from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "') as dsval, (psval*100)/dsval as svalp from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "' group by code order by sum(dse.sval/100) desc"

        SecScriptVal(sqlstring)

    End Sub

    ''' <summary>
    ''' Renders the sector-code turnover query into four columns and expects the fields code, psval
    ''' and svalp. Rows are numbered from 1 in reader order, which is the query's descending
    ''' turnover order.
    ''' </summary>
    Public Sub SecScriptVal(ByVal sqlstring As String)
        Dim serial As Integer
        ' Both items and columns are cleared because every report defines its own column set in
        ' the same list view.
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Sl.", 50, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Script", 90, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Turnover(Crore)", 100, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Turnover%", 100, HorizontalAlignment.Center)

        Dim DBCon As OleDbConnection
        ' The query reaches company in eod.mdb by its inline reference, while dse and sector
        ' resolve against arcdata.mdb opened here.
        DBCon = GetArcdataConnection()

        Dim MySQLString As String = sqlstring
        Dim MySQLCommand As New OleDbCommand
        MySQLCommand.Connection = DBCon
        MySQLCommand.CommandText = MySQLString
        Dim MySQLDataReader As OleDbDataReader
        Dim MySQLDataReaderListViewItem As ListViewItem

        Dim i As Integer
        MySQLDataReader = MySQLCommand.ExecuteReader()
        Try
            While MySQLDataReader.Read
                ' serial counts rows from 1. The Integer becomes the item's text by implicit
                ' conversion.
                i = serial + 1
                serial = i
                MySQLDataReaderListViewItem = New ListViewItem(serial)
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader.Item("code").ToString, ""))
                ' psval arrives already divided by 100 from the SQL. The "0.00" style rounds to
                ' two decimals, so 123.456 shows as 123.46.
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("psval"), "0.00"))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("svalp"), "0.00"))
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            DBCon.Close()
        Catch ex As Exception
            MySQLDataReader.Close()
            DBCon.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Per-code trade counts inside the selected sector. The sector filter appears in both the
    ''' outer query and the subquery, so strdp is the code's share of the sector's trades.
    ''' </summary>
    Private Sub optsecscripttrd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optsecscripttrd.CheckedChanged
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstring As String
        sqlstring = "SELECT dse.code, sum(dse.trd) as pstrd, (SELECT sum(dse.trd) from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "') as dstrd, (pstrd*100)/dstrd as strdp from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "' group by code order by sum(dse.trd) desc"

        SecScriptTrd(sqlstring)

    End Sub

    ''' <summary>
    ''' Per-code volume inside the selected sector. Both sums use the same sector filter, so 30000
    ''' of a sector's 120000 gives svolp 25.
    ''' </summary>
    Private Sub optsecscriptvol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optsecscriptvol.CheckedChanged
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstring As String
        sqlstring = "SELECT dse.code, sum(dse.vol) as psvol, (SELECT sum(dse.vol) from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "') as dsvol, (psvol*100)/dsvol as svolp from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "' group by code order by sum(dse.vol) desc"

        SecScriptVol(sqlstring)

    End Sub


    ''' <summary>
    ''' Renders the market-wide per-code turnover query and expects code, psval and svalp. psval is
    ''' divided by 100 here, so 12345 shows as 123.45, while svalp is already a percentage and is
    ''' only rounded.
    ''' </summary>
    Public Sub ScriptVal(ByVal sqlstring As String)
        Dim serial As Integer
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Sl.", 50, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Script", 90, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Turnover(Crore)", 130, HorizontalAlignment.Center)
        lvtrd.Columns.Add("Turnover%", 100, HorizontalAlignment.Center)

        Dim cn As OleDbConnection
        cn = GetArcdataConnection()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sqlstring
        Dim MySQLDataReader As OleDbDataReader

        Dim MySQLDataReaderListViewItem As ListViewItem

        Dim i As Integer
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                i = serial + 1
                serial = i
                MySQLDataReaderListViewItem = New ListViewItem(serial)
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("code").ToString, ""))
                ' The division happens after reading because the SQL for this report leaves sval
                ' unscaled, unlike the sector-code query.
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("psval") / 100, "0.00"))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("svalp"), "0.00"))
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
            cn.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        Finally
            ' Finally runs after the normal path and after either catch, so the reader and the
            ' connection are closed on every exit from the Try.
            MySQLDataReader.Close()
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Renders the market-wide per-code trade query. It expects code, ptrd and trdp, and shows ptrd
    ''' through ToString with no numeric formatting.
    ''' </summary>
    Public Sub ScriptTrd(ByVal sqlstring As String)
        Dim serial As Integer
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Sl.", 50, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Script", 90, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Trade", 100, HorizontalAlignment.Center)
        lvtrd.Columns.Add("Trade%", 100, HorizontalAlignment.Center)

        Dim cn As OleDbConnection
        cn = GetArcdataConnection()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sqlstring
        Dim MySQLDataReader As OleDbDataReader

        Dim MySQLDataReaderListViewItem As ListViewItem

        Dim i As Integer
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                i = serial + 1
                serial = i
                MySQLDataReaderListViewItem = New ListViewItem(serial)
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("code").ToString, ""))
                ' ToString runs before Format, so the summed trade count appears as the provider
                ' renders it, without rounding or grouping.
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("ptrd").ToString, ""))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("trdp"), "0.00"))
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
            cn.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Renders the market-wide per-code volume query and expects code, pvol and volp.
    ''' </summary>
    Public Sub ScriptVol(ByVal sqlstring As String)
        Dim serial As Integer
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Sl.", 50, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Script", 90, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Volume(Lakh)", 100, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Volume%", 100, HorizontalAlignment.Center)

        Dim cn As OleDbConnection
        cn = GetArcdataConnection()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sqlstring
        Dim MySQLDataReader As OleDbDataReader

        Dim MySQLDataReaderListViewItem As ListViewItem

        Dim i As Integer
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                i = serial + 1
                serial = i
                MySQLDataReaderListViewItem = New ListViewItem(serial)
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("code").ToString, ""))
                ' 100000.ToString binds before the division, so the divisor is the string
                ' "100000", which late-bound division turns back into a number. The quotient is
                ' formatted with an empty style, not two decimals, so pvol 2512345 shows as
                ' 25.12345.
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("pvol") / 100000.ToString, ""))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("volp"), "0.00"))
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
            cn.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Renders the per-sector turnover query: sector name, dval divided by 100 and the psecval
    ''' share. A dval of 98765 shows as 987.65.
    ''' </summary>
    Public Sub SecVal(ByVal sqlstring As String)
        Dim serial As Integer
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Sl.", 50, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Sector", 170, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Turnover(Crore)", 110, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Turnover%", 100, HorizontalAlignment.Center)


        Dim cn As OleDbConnection
        cn = GetArcdataConnection()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sqlstring
        Dim MySQLDataReader As OleDbDataReader

        Dim MySQLDataReaderListViewItem As ListViewItem

        Dim i As Integer
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                i = serial + 1
                serial = i
                MySQLDataReaderListViewItem = New ListViewItem(serial)
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("bseg").ToString, ""))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("dval") / 100, "0.00"))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("psecval"), "0.00"))
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
            cn.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Renders the per-sector trade query. dtrd is shown unscaled through ToString, and psectrd is
    ''' rounded to two decimals.
    ''' </summary>
    Public Sub SecTrd(ByVal sqlstring As String)
        Dim serial As Integer
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Sl.", 50, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Sector", 170, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Trade", 100, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Trade%", 100, HorizontalAlignment.Center)

        Dim cn As OleDbConnection
        cn = GetArcdataConnection()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sqlstring

        Dim MySQLDataReader As OleDbDataReader

        Dim MySQLDataReaderListViewItem As ListViewItem

        Dim i As Integer
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                i = serial + 1
                serial = i
                MySQLDataReaderListViewItem = New ListViewItem(serial)
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("bseg").ToString, ""))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("dtrd").ToString, ""))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("psectrd"), "0.00"))
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
            cn.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Renders the per-sector volume query. dvol is divided by 100000 and rounded, so 2512345 shows
    ''' as 25.12.
    ''' </summary>
    Public Sub SecVol(ByVal sqlstring As String)
        Dim serial As Integer
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Sl.", 50, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Sector", 170, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Volume(Lakh)", 120, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Volume%", 100, HorizontalAlignment.Center)

        Dim cn As OleDbConnection
        cn = GetArcdataConnection()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sqlstring
        Dim MySQLDataReader As OleDbDataReader
        Dim MySQLDataReaderListViewItem As ListViewItem
        Dim i As Integer
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                i = serial + 1
                serial = i
                MySQLDataReaderListViewItem = New ListViewItem(serial)
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("bseg").ToString, ""))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("dvol") / 100000, "0.00"))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("psecvol"), "0.00"))
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
            cn.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Renders the sector-code trade query and expects code, pstrd and strdp. The count is shown
    ''' unscaled, numbered from 1 in descending trade order.
    ''' </summary>
    Public Sub SecScriptTrd(ByVal sqlstring As String)
        Dim serial As Integer
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Sl.", 50, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Script", 90, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Trade", 100, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Trade%", 100, HorizontalAlignment.Center)

        Dim cn As OleDbConnection
        cn = GetArcdataConnection()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sqlstring
        Dim MySQLDataReader As OleDbDataReader

        Dim MySQLDataReaderListViewItem As ListViewItem

        Dim i As Integer
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                i = serial + 1
                serial = i
                MySQLDataReaderListViewItem = New ListViewItem(serial)
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("code").ToString, ""))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("pstrd").ToString, ""))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("strdp"), "0.00"))
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
        Catch ex As Exception
            ' On a failure the reader and connection are still closed; rows already added stay
            ' visible.
            MySQLDataReader.Close()
            cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Renders the sector-code volume query and expects code, psvol and svolp. psvol is divided by
    ''' 100000 and shown with two decimals.
    ''' </summary>
    Public Sub SecScriptVol(ByVal sqlstring As String)
        Dim serial As Integer
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Sl.", 50, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Script", 90, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Volume(Lakh)", 100, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Volume%", 100, HorizontalAlignment.Center)

        Dim cn As OleDbConnection
        cn = GetArcdataConnection()

        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sqlstring
        Dim MySQLDataReader As OleDbDataReader
        Dim MySQLDataReaderListViewItem As ListViewItem
        Dim i As Integer
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                i = serial + 1
                serial = i
                MySQLDataReaderListViewItem = New ListViewItem(serial)
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("code").ToString, ""))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("psvol") / 100000, "0.00"))
                MySQLDataReaderListViewItem.SubItems.Add(Format(MySQLDataReader("svolp"), "0.00"))
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
            cn.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on both checking and unchecking of OptDayTrd, so the day table is rebuilt whenever the
    ''' option changes state.
    ''' </summary>
    Private Sub OptDayTrd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDayTrd.CheckedChanged
        SectorDayTrade()
    End Sub

    ''' <summary>
    ''' Runs on both transitions of Opthl, rebuilding the high-low table each time.
    ''' </summary>
    Private Sub Opthl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opthl.CheckedChanged
        hl()
    End Sub
    ''' <summary>
    ''' Lists every code of the selected sector on the single end date held by DateTimePicker2, with
    ''' prices, change percentage, trades, volume and value. It runs on the eod connection and
    ''' colors the rows through FormatList once all rows are in.
    ''' </summary>
    Private Sub SectorDayTrade()
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Date", 90, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Open", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("High", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Low", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Close", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Ch%", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Trade", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Volume", 70, HorizontalAlignment.Right)
        lvtrd.Columns.Add("Value", 70, HorizontalAlignment.Right)

        Dim cmd As OleDbCommand
        Dim cn As OleDbConnection
        Dim MySQLDataReader As OleDbDataReader
        Dim MySQLDataReaderListViewItem As ListViewItem
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        cn = GetEodConnection()
        ' DISTINCTROW drops duplicates judged on the whole underlying records of the joined
        ' tables, not only the selected fields. Only dt2 enters the WHERE clause, so the result
        ' covers one trading day ordered by code.
        cmd = New OleDbCommand("SELECT DISTINCTROW dse.code, dse.chp, dse.dt, dse.op, dse.hp, dse.cp, dse.sval, dse.trd, dse.lp, dse.vol FROM (Dse INNER JOIN ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) ON Dse.code = Company.cname) inner join sector on company.secid=sector.secid where sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "' and dt=#" & AccessDate(dt2) & "# order by code", cn)
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                ' The first column holds the date as day, abbreviated month name and two-digit
                ' year, in the current culture.
                MySQLDataReaderListViewItem = New ListViewItem(Format(MySQLDataReader("dt"), "dd-MMM-yy"))
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("code").ToString)
                ' Values are added in header order: op, hp, lp, cp, then chp at sub-item 6, which
                ' FormatList reads for coloring.
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("op").ToString)
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("hp").ToString)
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("lp").ToString)
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("cp").ToString)
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("chp").ToString)
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("trd").ToString)
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("vol").ToString)
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("sval").ToString)

                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
            cn.Dispose()
            ' FormatList must run after the rows exist and depends on this ten-value layout.
            FormatList()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' For the selected sector over the picker range, shows each code's lowest low and highest
    ''' high, on the arcdata connection.
    ''' </summary>
    Private Sub hl()
        lvtrd.Items.Clear()
        lvtrd.Columns.Clear()
        lvtrd.Columns.Add("Script", 90, HorizontalAlignment.Left)
        lvtrd.Columns.Add("Low", 100, HorizontalAlignment.Right)
        lvtrd.Columns.Add("High", 100, HorizontalAlignment.Right)

        Dim cmd As OleDbCommand
        Dim cn As OleDbConnection
        Dim MySQLDataReader As OleDbDataReader
        Dim MySQLDataReaderListViewItem As ListViewItem
        Dim dt1, dt2 As Date
        dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        cn = GetArcdataConnection()
        ' lp>0 and hp>0 drop zero prices before MIN and MAX. That keeps min(lp) positive, so dp =
        ' max(hp)/min(lp) never divides by zero: a high of 120 and a low of 80 give 1.5. The rows
        ' are grouped by code with no ORDER BY, so their order is whatever the engine returns.
        cmd = New OleDbCommand("SELECT dse.code, max(dse.hp) as Highest, min(dse.lp) as Lowest, (max(hp)/min(lp)) as dp FROM (Dse INNER JOIN ([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) ON Dse.code = Company.cname) inner join sector on company.secid=sector.secid where sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "' and dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and lp>0 and hp>0 group by dse.code", cn)
        MySQLDataReader = cmd.ExecuteReader()
        Try
            While MySQLDataReader.Read
                MySQLDataReaderListViewItem = New ListViewItem(MySQLDataReader("code").ToString)
                ' Low is read before High to match the column headers, although the query lists
                ' Highest first. Reader lookup by name falls back to a case-insensitive match, so
                ' lowest finds Lowest.
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("lowest").ToString)
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("highest").ToString)
                ' dp is stored as a fourth sub-item while only three columns are defined above.
                MySQLDataReaderListViewItem.SubItems.Add(MySQLDataReader("dp").ToString)
                lvtrd.Items.Add(MySQLDataReaderListViewItem)
            End While
            MySQLDataReader.Close()
            cn.Close()
            cn.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-runs each checked report after a new sector is selected, building the same SQL strings as
    ''' the matching CheckedChanged handlers, so a change to one query must be made in both places.
    ''' The options are tested one after another: if options in several groups are checked, each
    ''' report runs and the last one leaves its rows in lvtrd.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            Dim dt1, dt2 As Date
            dt1 = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
            dt2 = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

            Dim sqlstring As String

            ' The day and high-low reports read ListBox1.Text themselves, so they only need to be
            ' called.
            If OptDayTrd.Checked = True Then
                SectorDayTrade()
            End If

            If Opthl.Checked = True Then
                hl()
            End If

            ' The market-wide code and sector reports do not filter by sector, so a new selection
            ' reloads the same figures for the current range.
            If optscriptval.Checked = True Then
                sqlstring = "SELECT code, sum(sval) as psval, (SELECT sum(sval) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dsval, (psval*100)/dsval as svalp from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by code order by sum(sval) desc"

                ScriptVal(sqlstring)
            End If

            If optscripttrd.Checked = True Then
                sqlstring = "SELECT code, sum(trd) as ptrd, (SELECT sum(trd) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dtrd, (ptrd*100)/dtrd as trdp from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by code order by sum(trd) desc"

                ScriptTrd(sqlstring)
            End If

            If optscriptvol.Checked = True Then
                sqlstring = "SELECT code, sum(vol) as pvol, (SELECT sum(vol) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dvol, (pvol*100)/dvol as volp from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by code order by sum(vol) desc"

                ScriptVol(sqlstring)
            End If

            If optsecval.Checked = True Then
                sqlstring = "SELECT sum(dse.sval) as dval, (SELECT sum(dse.sval) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dsval, (dval*100)/dsval as psecval, sector.bseg FROM (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by sector.bseg order by sum(dse.sval) desc"

                SecVal(sqlstring)
            End If

            If optsectrd.Checked = True Then
                sqlstring = "SELECT sum(dse.trd) as dtrd, (SELECT sum(dse.trd) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dstrd, (dtrd*100)/dstrd as psectrd, sector.bseg FROM (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by sector.bseg order by sum(dse.trd) desc"

                SecTrd(sqlstring)
            End If

            If optsecvol.Checked = True Then
                sqlstring = "SELECT sum(dse.vol) as dvol, (SELECT sum(dse.vol) from dse where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "#) as dsvol, (dvol*100)/dsvol as psecvol, sector.bseg FROM (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# group by sector.bseg order by sum(dse.vol) desc"

                SecVol(sqlstring)
            End If

            ' The sector-code reports put the newly selected sector into both the outer query and
            ' the subquery, as their CheckedChanged handlers do.
            If optsecscriptval.Checked = True Then
                sqlstring = "SELECT dse.code, sum(dse.sval/100) as psval, (SELECT sum(dse.sval/100) from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "') as dsval, (psval*100)/dsval as svalp from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "' group by code order by sum(dse.sval/100) desc"

                SecScriptVal(sqlstring)
            End If

            If optsecscripttrd.Checked = True Then
                sqlstring = "SELECT dse.code, sum(dse.trd) as pstrd, (SELECT sum(dse.trd) from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "') as dstrd, (pstrd*100)/dstrd as strdp from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "' group by code order by sum(dse.trd) desc"

                SecScriptTrd(sqlstring)
            End If

            If optsecscriptvol.Checked = True Then
                sqlstring = "SELECT dse.code, sum(dse.vol) as psvol, (SELECT sum(dse.vol) from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "') as dsvol, (psvol*100)/dsvol as svolp from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD_PLACEHOLDER].[company]) INNER JOIN Dse ON Dse.code = Company.cname) inner join sector on company.secid = sector.secid where dt between #" & AccessDate(dt2) & "# and #" & AccessDate(dt1) & "# and sector.bseg = '" & ListBox1.Text.Replace("'", "''") & "' group by code order by sum(dse.vol) desc"

                SecScriptVol(sqlstring)
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Colors each row of the SectorDayTrade layout by the Ch% text at sub-item 6: positive
    ''' SeaGreen, negative Red, zero SkyBlue. The text is compared with 0.0 through late-bound
    ''' conversion to a number, so "1.5" is green, "-0.75" red and "0" sky blue. It sets sub-items 0
    ''' to 9, so each row needs ten values.
    ''' </summary>
    Private Sub FormatList()
        For i As Integer = 0 To lvtrd.Items.Count - 1
            ' Without this, every sub-item takes the item's own style and the per-sub-item
            ' ForeColor settings below do not show.
            lvtrd.Items(i).UseItemStyleForSubItems = False
            If lvtrd.Items(i).SubItems(6).Text > 0.0 Then
                lvtrd.Items(i).SubItems(0).ForeColor = System.Drawing.Color.SeaGreen
                lvtrd.Items(i).SubItems(1).ForeColor = System.Drawing.Color.SeaGreen
                lvtrd.Items(i).SubItems(2).ForeColor = System.Drawing.Color.SeaGreen
                lvtrd.Items(i).SubItems(3).ForeColor = System.Drawing.Color.SeaGreen
                lvtrd.Items(i).SubItems(4).ForeColor = System.Drawing.Color.SeaGreen
                lvtrd.Items(i).SubItems(5).ForeColor = System.Drawing.Color.SeaGreen
                lvtrd.Items(i).SubItems(6).ForeColor = System.Drawing.Color.SeaGreen
                lvtrd.Items(i).SubItems(7).ForeColor = System.Drawing.Color.SeaGreen
                lvtrd.Items(i).SubItems(8).ForeColor = System.Drawing.Color.SeaGreen
                lvtrd.Items(i).SubItems(9).ForeColor = System.Drawing.Color.SeaGreen
            End If
            ' The three tests are separate Ifs rather than Else branches, but for a number at most
            ' one of them holds, so each row gets one color.
            If lvtrd.Items(i).SubItems(6).Text < 0.0 Then
                lvtrd.Items(i).SubItems(0).ForeColor = System.Drawing.Color.Red
                lvtrd.Items(i).SubItems(1).ForeColor = System.Drawing.Color.Red
                lvtrd.Items(i).SubItems(2).ForeColor = System.Drawing.Color.Red
                lvtrd.Items(i).SubItems(3).ForeColor = System.Drawing.Color.Red
                lvtrd.Items(i).SubItems(4).ForeColor = System.Drawing.Color.Red
                lvtrd.Items(i).SubItems(5).ForeColor = System.Drawing.Color.Red
                lvtrd.Items(i).SubItems(6).ForeColor = System.Drawing.Color.Red
                lvtrd.Items(i).SubItems(7).ForeColor = System.Drawing.Color.Red
                lvtrd.Items(i).SubItems(8).ForeColor = System.Drawing.Color.Red
                lvtrd.Items(i).SubItems(9).ForeColor = System.Drawing.Color.Red
            End If
            If lvtrd.Items(i).SubItems(6).Text = 0.0 Then
                lvtrd.Items(i).SubItems(0).ForeColor = System.Drawing.Color.SkyBlue
                lvtrd.Items(i).SubItems(1).ForeColor = System.Drawing.Color.SkyBlue
                lvtrd.Items(i).SubItems(2).ForeColor = System.Drawing.Color.SkyBlue
                lvtrd.Items(i).SubItems(3).ForeColor = System.Drawing.Color.SkyBlue
                lvtrd.Items(i).SubItems(4).ForeColor = System.Drawing.Color.SkyBlue
                lvtrd.Items(i).SubItems(5).ForeColor = System.Drawing.Color.SkyBlue
                lvtrd.Items(i).SubItems(6).ForeColor = System.Drawing.Color.SkyBlue
                lvtrd.Items(i).SubItems(7).ForeColor = System.Drawing.Color.SkyBlue
                lvtrd.Items(i).SubItems(8).ForeColor = System.Drawing.Color.SkyBlue
                lvtrd.Items(i).SubItems(9).ForeColor = System.Drawing.Color.SkyBlue
            End If
        Next
    End Sub

    ''' <summary>
    ''' Unchecking OptDayTrd raises its CheckedChanged handler, which rebuilds the day table.
    ''' </summary>
    Private Sub clearrdbtn()
        OptDayTrd.Checked = False
    End Sub

    ''' <summary>
    ''' Sets DateTimePicker1 to the third trading date before the end date. The inner query takes
    ''' the 3 latest distinct dates strictly before DateTimePicker2, and the outer TOP 1 ascending
    ''' takes the oldest of them. With earlier trading dates D1 to D9 below the end, the inner set
    ''' is D7 to D9 and the start becomes D7. With fewer dates the earliest one is used, and with
    ''' none the picker keeps its value.
    ''' </summary>
    Private Sub rdbtn3days_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtn3days.CheckedChanged
        Dim DBCon As OleDbConnection
        DBCon = GetEodConnection()
        Dim CMD As OleDbCommand
        Dim DR As OleDbDataReader
        Dim dts As Date
        dts = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        CMD = New OleDbCommand("SELECT top 1 dt from dse where dt in (select top 3 dt from dse where dt < #" & AccessDate(dts) & "# group by dt order by dt desc) order by dt asc", DBCon)
        ' Only the start picker changes here; lvtrd keeps its rows until a report runs again.
        DR = CMD.ExecuteReader()
        Try
            While DR.Read()
                ' Format with an empty style turns the date into a string, which is converted back
                ' to a Date when assigned to Value.
                DateTimePicker1.Value = Format(DR("dt"), "")
            End While
            DR.Close()
            DBCon.Close()
            DBCon.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as rdbtn3days with 5 distinct dates, so the start becomes the fifth trading date before
    ''' the end. It also runs when the option is unchecked.
    ''' </summary>
    Private Sub rdbtn1w_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtn1w.CheckedChanged
        Dim DBCon As OleDbConnection
        DBCon = GetEodConnection()
        Dim CMD As OleDbCommand
        Dim DR As OleDbDataReader
        Dim dts As Date
        dts = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        CMD = New OleDbCommand("SELECT top 1 dt from dse where dt in (select top 5 dt from dse where dt < #" & AccessDate(dts) & "# group by dt order by dt desc) order by dt asc", DBCon)
        DR = CMD.ExecuteReader()
        Try
            While DR.Read()
                DateTimePicker1.Value = Format(DR("dt"), "")
            End While
            DR.Close()
            DBCon.Close()
            DBCon.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as rdbtn3days with 10 distinct dates before the end date. With fewer than 10 earlier
    ''' dates, the start becomes the earliest stored date.
    ''' </summary>
    Private Sub rdbtn2w_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtn2w.CheckedChanged
        Dim DBCon As OleDbConnection
        DBCon = GetEodConnection()
        Dim CMD As OleDbCommand
        Dim DR As OleDbDataReader
        Dim dts As Date
        dts = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        CMD = New OleDbCommand("SELECT top 1 dt from dse where dt in (select top 10 dt from dse where dt < #" & AccessDate(dts) & "# group by dt order by dt desc) order by dt asc", DBCon)
        DR = CMD.ExecuteReader()
        Try
            While DR.Read()
                DateTimePicker1.Value = Format(DR("dt"), "")
            End While
            DR.Close()
            DBCon.Close()
            DBCon.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as rdbtn3days with 20 distinct dates strictly before the end. The Load handler counts
    ''' 20 dates including the end date itself, so this start lies one trading date earlier.
    ''' </summary>
    Private Sub rdbtn1m_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtn1m.CheckedChanged
        Dim DBCon As OleDbConnection
        DBCon = GetEodConnection()
        Dim CMD As OleDbCommand
        Dim DR As OleDbDataReader
        Dim dts As Date
        dts = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        CMD = New OleDbCommand("SELECT top 1 dt from dse where dt in (select top 20 dt from dse where dt < #" & AccessDate(dts) & "# group by dt order by dt desc) order by dt asc", DBCon)
        DR = CMD.ExecuteReader()
        Try
            While DR.Read()
                DateTimePicker1.Value = Format(DR("dt"), "")
            End While
            DR.Close()
            DBCon.Close()
            DBCon.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as rdbtn3days with 60 distinct dates before the end date. With fewer stored dates, the
    ''' start falls back to the earliest one.
    ''' </summary>
    Private Sub rdbtn3m_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtn3m.CheckedChanged
        Dim DBCon As OleDbConnection
        DBCon = GetEodConnection()
        Dim CMD As OleDbCommand
        Dim DR As OleDbDataReader
        Dim dts As Date
        dts = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        CMD = New OleDbCommand("SELECT top 1 dt from dse where dt in (select top 60 dt from dse where dt < #" & AccessDate(dts) & "# group by dt order by dt desc) order by dt asc", DBCon)
        DR = CMD.ExecuteReader()
        Try
            While DR.Read()
                DateTimePicker1.Value = Format(DR("dt"), "")
            End While
            DR.Close()
            DBCon.Close()
            DBCon.Dispose()
        Catch ex1 As OleDbException
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Enter fires when focus moves into a control of this group. Clearing the other groups'
    ''' options leaves optsecval, optsectrd and optsecvol as the only ones that can stay checked.
    ''' Each option that goes from checked to unchecked raises its own CheckedChanged handler, which
    ''' reruns its report.
    ''' </summary>
    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter
        OptDayTrd.Checked = False
        Opthl.Checked = False
        optscriptval.Checked = False
        optscripttrd.Checked = False
        optscriptvol.Checked = False
        optsecscripttrd.Checked = False
        optsecscriptval.Checked = False
        optsecscriptvol.Checked = False

    End Sub

    ''' <summary>
    ''' Leaves optscriptval, optscripttrd and optscriptvol as the only options that can stay
    ''' checked. Unchecked options rerun their reports through their CheckedChanged handlers.
    ''' </summary>
    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter
        OptDayTrd.Checked = False
        Opthl.Checked = False
        optsecval.Checked = False
        optsectrd.Checked = False
        optsecvol.Checked = False
        optsecscripttrd.Checked = False
        optsecscriptval.Checked = False
        optsecscriptvol.Checked = False
    End Sub

    ''' <summary>
    ''' Leaves OptDayTrd and Opthl as the only options that can stay checked, clearing the nine
    ''' aggregate report options.
    ''' </summary>
    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter
        optscriptval.Checked = False
        optscripttrd.Checked = False
        optscriptvol.Checked = False
        optsecval.Checked = False
        optsectrd.Checked = False
        optsecvol.Checked = False
        optsecscripttrd.Checked = False
        optsecscriptval.Checked = False
        optsecscriptvol.Checked = False
    End Sub

    ''' <summary>
    ''' Leaves optsecscripttrd, optsecscriptval and optsecscriptvol as the only options that can
    ''' stay checked, so ListBox1_SelectedIndexChanged then runs only sector-code reports.
    ''' </summary>
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter
        OptDayTrd.Checked = False
        Opthl.Checked = False
        optscriptval.Checked = False
        optscripttrd.Checked = False
        optscriptvol.Checked = False
        optsecval.Checked = False
        optsectrd.Checked = False
        optsecvol.Checked = False
    End Sub

    ''' <summary>
    ''' Clears all eleven report options, so none stays checked and ListBox1_SelectedIndexChanged
    ''' runs no report until one is chosen again.
    ''' </summary>
    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter
        OptDayTrd.Checked = False
        Opthl.Checked = False
        optscriptval.Checked = False
        optscripttrd.Checked = False
        optscriptvol.Checked = False
        optsecval.Checked = False
        optsectrd.Checked = False
        optsecvol.Checked = False
        optsecscripttrd.Checked = False
        optsecscriptval.Checked = False
        optsecscriptvol.Checked = False
    End Sub
End Class
