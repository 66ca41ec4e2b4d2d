' Shows company announcements from local Access databases in a form. On load it fills a sector
' list and a company list from eod.mdb. Choosing a sector narrows the company list. Choosing a
' company or a category radio button runs a parameterized query against the news table in
' arcdata.mdb. Every news query goes through FillNews, which rebuilds the three-column list view,
' and selecting a row copies its full text into the rich text box below.
Imports System.Data.OleDb
Public Class CompanyNews
    ''' <summary>
    ''' Returns an already opened connection to eod.mdb in the application folder, which holds the
    ''' Company and sector tables; the caller must close it.
    ''' </summary>
    Private Function GetEodConnection() As OleDbConnection
        Dim s As String = Application.StartupPath
        s = s & "\eod.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        ' The ACE 12.0 OLE DB provider must be installed for either database to open.
        Dim source As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + s

        Dim sqlcon = New OleDbConnection(source)
        sqlcon.Open()
        Return sqlcon
    End Function
    ''' <summary>
    ''' Same pattern as GetEodConnection but for arcdata.mdb, which holds the news table; FillNews
    ''' uses this one for every news query.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDbConnection
        Dim s As String = Application.StartupPath
        s = s & "\arcdata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim source As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + s

        Dim sqlcon = New OleDbConnection(source)
        sqlcon.Open()
        Return sqlcon
    End Function
    Private Sub CompanyNews_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Setting this raises rdnews_CheckedChanged at once, before ListBox1 has been filled, so
        ' that first query runs with whatever ListBox1.Text holds at this point.
        rdnews.Checked = True
        Dim cn = GetEodConnection()

        ' LIKE with wildcards on both sides keeps any company whose category contains "eq"
        ' anywhere. The sector filter in ListBox2_SelectedIndexChanged does not apply this
        ' condition.
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * FROM Company where category like '%eq%' ORDER BY Cname", cn)
        Dim cmd1 As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * from sector order by bseg asc", cn)
        Dim r As OleDbDataReader = cmd.ExecuteReader
        Dim r1 As OleDbDataReader = cmd1.ExecuteReader
        While r.Read
            ListBox1.Items.Add(r("cname"))
        End While
        While r1.Read
            ListBox2.Items.Add(r1("bseg"))
        End While

        cn.Close()

        Form_Resize()
        ' SelectedIndex starts at -1, so adding 1 selects item 0. That raises
        ' ListBox1_SelectedIndexChanged, and the first company's news loads with the default radio
        ' button.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
        ListBox1.Select()

    End Sub
    ''' <summary>
    ''' Lays out the controls as fractions of the form's size. Example with a 900x800 form: ListBox2
    ''' is 267 high at the top (800/3 rounded), ListBox1 is 533 high below it, and both are 100
    ''' wide. Panel1 is 800 wide and 620 high, starting at (100,180) under Panel2's 180. Inside it,
    ''' lvnews is 785x465 and rtNews is 785x155 directly below. In the code shown, it runs only from
    ''' Load.
    ''' </summary>
    Private Sub Form_Resize()

        ListBox2.Height = (Me.Height / 3) * 1
        ListBox2.Location = New Point(0, 0)
        ListBox1.Height = (Me.Height / 3) * 2
        ListBox1.Location = New Point(0, ListBox2.Height)
        ListBox2.Width = (Me.Width / 9) * 1
        ListBox1.Width = ListBox2.Width

        Panel1.Width = (Me.Width / 9) * 8
        Panel2.Height = (Me.Height / 4) * 0.9
        Panel1.Height = (Me.Height / 4) * 3.1
        Panel1.Location = New Point(ListBox1.Width, Panel2.Height)
        lvnews.Width = Panel1.Width - 15
        rtNews.Width = Panel1.Width - 15
        lvnews.Height = (Panel1.Height / 4) * 3
        rtNews.Height = (Panel1.Height / 4) * 1
        lvnews.Location = New Point(0, 0)
        rtNews.Location = New Point(0, lvnews.Height)
    End Sub
    ''' <summary>
    ''' Overload for queries with no placeholders; passes an empty parameter array.
    ''' </summary>
    Sub FillNews(ByVal sqlstring As String)
        FillNews(sqlstring, New Object() {})
    End Sub
    ''' <summary>
    ''' Clears the list view and rebuilds its Date, Script and News columns. Runs sqlstring on a
    ''' fresh arcdata connection and adds one row per record. Records must expose dt, code and news
    ''' fields. The click and key handlers read column index 2 as the full text.
    ''' </summary>
    Private Sub FillNews(ByVal sqlstring As String, ByVal ParamArray values() As Object)
        lvnews.Items.Clear()
        lvnews.Columns.Clear()
        lvnews.Columns.Add("Date", 90, HorizontalAlignment.Left)
        lvnews.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvnews.Columns.Add("News", 1000, HorizontalAlignment.Left)

        Dim tithi As OleDbConnection = GetArcdataConnection()

        Dim r As OleDbDataReader
        Dim com As OleDbCommand = New OleDbCommand()

        com.Connection = tithi
        com.CommandText = sqlstring
        For Each value As Object In values
            ' OLE DB binds "?" placeholders by position, not by name, so values must come in the
            ' same order as the question marks in sqlstring.
            com.Parameters.AddWithValue("?", value)
        Next
        r = com.ExecuteReader
        Try
            While r.Read()

                ' Example: a dt of 5 March 2021 shows as "05-Mar-21"; the month abbreviation
                ' follows the current culture.
                Dim item As New ListViewItem(Format(r("dt"), "dd-MMM-yy"))

                item.SubItems.Add(Format(r("code").ToString(), ""))
                item.SubItems.Add(r("news").ToString())

                lvnews.Items.Add(item)
            End While

            r.Close()
            tithi.Close()
            tithi.Dispose()

        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the news list for the selected company, using whichever category radio button is
    ''' checked. Every branch filters on code = ListBox1.Text and sorts newest first. If more than
    ''' one button were checked, each matching branch would run in turn, and only the last one's
    ''' rows would remain, because FillNews clears the list each time.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        rtNews.Clear()
        Try

            If rdnews.Checked Then
                Dim sqlstringnews As String
                sqlstringnews = "Select * from news where code = ? order by dt desc"
                FillNews(sqlstringnews, ListBox1.Text)
            End If
            If rddividend.Checked Then
                Dim sqlstringdividend As String
                sqlstringdividend = "Select * from news where code = ? and news like '%the board of directors has recommended%' order by dt desc"
                FillNews(sqlstringdividend, ListBox1.Text)
            End If
            If rdfp.Checked Then
                Dim sqlstringfp As String
                sqlstringfp = "Select * from news where code = ? and news like '%eps%' order by dt desc"
                FillNews(sqlstringfp, ListBox1.Text)
            End If
            If rdstockcredit.Checked Then
                Dim sqlstringstockcredit As String
                sqlstringstockcredit = "Select * from news where code = ? and news like '%has credited the stock dividend%' order by dt desc"
                FillNews(sqlstringstockcredit, ListBox1.Text)
            End If
            If rdrecdt.Checked Then
                Dim sqlstringrecdt As String
                sqlstringrecdt = "Select * from news where code = ? and news like '%Trading of the shares%' order by dt desc"
                FillNews(sqlstringrecdt, ListBox1.Text)
            End If
            If rddirbuysell.Checked Then
                Dim sqlstringdirbuysell As String
                sqlstringdirbuysell = "Select * from news where code = ? and news like '%at prevailing market price through Stock Exchange%' order by dt desc"
                FillNews(sqlstringdirbuysell, ListBox1.Text)
            End If
            If rdright.Checked Then
                Dim sqlstringright As String
                sqlstringright = "Select * from news where code = ? and news like '%right%' order by dt desc"
                FillNews(sqlstringright, ListBox1.Text)
            End If
            If rdunusual.Checked Then
                Dim sqlstringunusual As String
                sqlstringunusual = "Select * from news where code = ? and news like '%unusual price hike%' order by dt desc"
                FillNews(sqlstringunusual, ListBox1.Text)
            End If
            If rdmisc.Checked Then
                Dim sqlstringmisc As String
                ' The miscellaneous category drops rows matching the unusual-price, trading, "as
                ' on", dividend, director-trade and placement phrases. Rows matching other
                ' category phrases, such as "eps", "right" or "has informed", can still appear
                ' here.
                sqlstringmisc = "Select * from news where code = ? and news not like '%unusual price hike%' and news not like '%Trading of the shares%' and news not like '%as on%' and news not like '%the board of directors has recommended%' and news not like '%trading of the shares%' and news not like '%at prevailing market price through Stock Exchange%' and news not like '%the company will be placed%'  order by dt desc"
                FillNews(sqlstringmisc, ListBox1.Text)
            End If
            If rdsellingagent.Checked Then
                Dim sqlstringsellingagent As String
                sqlstringsellingagent = "Select * from news where code = ? and news like '%as reported by the selling agent%' order by dt desc"
                FillNews(sqlstringsellingagent, ListBox1.Text)
            End If
            If rdcat.Checked Then
                Dim sqlstringcat As String
                sqlstringcat = "Select * from news where code = ? and news like '%the company will be placed%' order by dt desc"
                FillNews(sqlstringcat, ListBox1.Text)
            End If
            If rdpro.Checked Then
                Dim sqlstringpro As String
                sqlstringpro = "Select * from news where code = ? and news like '%has informed%' order by dt desc"
                FillNews(sqlstringpro, ListBox1.Text)
            End If
            If rddisc.Checked Then
                Dim sqlstringdisc As String
                sqlstringdisc = "Select * from news where code = ? and news like '%earning per share%' order by dt desc"
                FillNews(sqlstringdisc, ListBox1.Text)
            End If

        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Click, KeyDown and KeyUp all copy the first selected row's News cell into rtNews. KeyDown
    ''' fires before an arrow key moves the selection, so KeyUp is the one that shows the newly
    ''' reached row.
    ''' </summary>
    Private Sub lvnews_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lvnews.Click
        If lvnews.SelectedItems.Count > 0 Then
            rtNews.Text = lvnews.SelectedItems.Item(0).SubItems(2).Text
        End If
    End Sub
    Private Sub lvnews_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles lvnews.KeyDown
        If lvnews.SelectedItems.Count > 0 Then
            rtNews.Text = lvnews.SelectedItems.Item(0).SubItems(2).Text
        End If
    End Sub
    Private Sub lvnews_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles lvnews.KeyUp
        If lvnews.SelectedItems.Count > 0 Then
            rtNews.Text = lvnews.SelectedItems.Item(0).SubItems(2).Text
        End If
    End Sub
    ''' <summary>
    ''' Each radio handler below repeats its matching query from ListBox1_SelectedIndexChanged. None
    ''' of them tests Checked, so each also runs when its button is being cleared.
    ''' </summary>
    Private Sub rdnews_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdnews.CheckedChanged
        Dim sqlstringdividend As String
        sqlstringdividend = "Select * from news where code = ? order by dt desc"
        FillNews(sqlstringdividend, ListBox1.Text)

    End Sub
    Private Sub rddividend_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rddividend.CheckedChanged
        Dim sqlstringdividend As String
        sqlstringdividend = "Select * from news where code = ? and news like '%the board of directors has recommended%' order by dt desc"
        FillNews(sqlstringdividend, ListBox1.Text)

    End Sub
    Private Sub rdfp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdfp.CheckedChanged
        Dim sqlstringfp As String
        sqlstringfp = "Select * from news where code = ? and news like '%eps%' order by dt desc"
        FillNews(sqlstringfp, ListBox1.Text)

    End Sub
    Private Sub rdstockcredit_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdstockcredit.CheckedChanged
        Dim sqlstringstockcredit As String
        sqlstringstockcredit = "Select * from news where code = ? and news like '%has credited the stock dividend%' order by dt desc"
        FillNews(sqlstringstockcredit, ListBox1.Text)

    End Sub
    Private Sub rdrecdt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdrecdt.CheckedChanged
        Dim sqlstringrecdt As String
        sqlstringrecdt = "Select * from news where code = ? and news like '%Trading of the shares%' order by dt desc"
        FillNews(sqlstringrecdt, ListBox1.Text)

    End Sub
    Private Sub rddirbuysell_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rddirbuysell.CheckedChanged
        Dim sqlstringdirbuysell As String
        sqlstringdirbuysell = "Select * from news where code = ? and news like '%at prevailing market price through Stock Exchange%' order by dt desc"
        FillNews(sqlstringdirbuysell, ListBox1.Text)

    End Sub
    Private Sub rdright_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdright.CheckedChanged
        Dim sqlstringright As String
        sqlstringright = "Select * from news where code = ? and news like '%right%' order by dt desc"
        FillNews(sqlstringright, ListBox1.Text)

    End Sub
    Private Sub rdunusual_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdunusual.CheckedChanged
        Dim sqlstringunusual As String
        sqlstringunusual = "Select * from news where code = ? and news like '%unusual price hike%' order by dt desc"
        FillNews(sqlstringunusual, ListBox1.Text)

    End Sub
    Private Sub rdmisc_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdmisc.CheckedChanged
        Dim sqlstringmisc As String
        sqlstringmisc = "Select * from news where code = ? and news not like '%unusual price hike%' and news not like '%Trading of the shares%' and news not like '%as on%' and news not like '%the board of directors has recommended%' and news not like '%trading of the shares%' and news not like '%at prevailing market price through Stock Exchange%' and news not like '%the company will be placed%'  order by dt desc"
        FillNews(sqlstringmisc, ListBox1.Text)

    End Sub
    Private Sub rdsellingagent_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdsellingagent.CheckedChanged
        Dim sqlstringsellingagent As String
        sqlstringsellingagent = "Select * from news where code = ? and news like '%as reported by the selling agent%' order by dt desc"
        FillNews(sqlstringsellingagent, ListBox1.Text)

    End Sub
    Private Sub rdcat_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdcat.CheckedChanged
        Dim sqlstringcat As String
        sqlstringcat = "Select * from news where code = ? and news like '%the company will be placed%' order by dt desc"
        FillNews(sqlstringcat, ListBox1.Text)

    End Sub
    Private Sub rdpro_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdpro.CheckedChanged
        Dim sqlstringpro As String
        sqlstringpro = "Select * from news where code = ? and news like '%has informed%' order by dt desc"
        FillNews(sqlstringpro, ListBox1.Text)

    End Sub
    Private Sub rddisc_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rddisc.CheckedChanged
        Dim sqlstringdisc As String
        sqlstringdisc = "Select * from news where code = ? and news like '%earning per share%' order by dt desc"
        FillNews(sqlstringdisc, ListBox1.Text)

    End Sub

    ''' <summary>
    ''' Replaces the company list with the companies in the chosen sector, joined on secid and
    ''' sorted by name. Clearing ListBox1 first resets its selection, so the news list is not
    ''' rebuilt here until a company is picked.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ListBox1.Items.Clear()
        Dim cn As OleDbConnection = GetEodConnection()

        Dim cmd2 As New OleDbCommand("SELECT company.cname, Sector.bseg FROM (company INNER JOIN Sector ON Sector.Secid = company.secid) where sector.bseg= ? order by cname asc", cn)
        cmd2.Parameters.AddWithValue("?", ListBox2.Text)
        Dim r2 As OleDbDataReader = cmd2.ExecuteReader()
        While r2.Read
            ListBox1.Items.Add(r2("cname"))
        End While
        cn.Close()
    End Sub
    Private Sub cmdsectordiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsectordiv.Click

        ' Rebuilding the date from its year, month and day drops the picker's time of day, so the
        ' value is midnight.
        Dim dtbegin As New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)

        Dim dtend As New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        Dim sqlstringsectordiv As String
        ' The bracketed [MS Access;DATABASE=...] prefix lets this query, which runs on the arcdata
        ' connection, read the company table from eod.mdb. News rows are joined to companies by
        ' matching code against the company name, then to sectors by secid, and filtered to
        ' dividend-recommendation text.
        sqlstringsectordiv = "SELECT news.code, news.news, news.dt FROM (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN News ON News.Code = Company.Cname) inner join sector on company.secid = sector.secid where news like '%the board of directors has recommended%' and sector.bseg = ? and dt between ? and ?"
        ' Three values are bound in order to the sector placeholder and the two BETWEEN
        ' placeholders.
        FillNews(sqlstringsectordiv, ListBox2.Text, dtend, dtbegin)

    End Sub

    Private Sub cmdsectorfp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsectorfp.Click

        Dim dtbegin As New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)

        Dim dtend As New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        Dim sqlstringsectorfp As String
        ' Same cross-database join as the dividend button, but it keeps news containing "As on"
        ' for the selected sector and date range.
        sqlstringsectorfp = "SELECT news.code, news.news, news.dt FROM (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN News ON News.Code = Company.Cname) inner join sector on company.secid = sector.secid where news like '%As on%' and sector.bseg = ? and dt between ? and ?"
        FillNews(sqlstringsectorfp, ListBox2.Text, dtend, dtbegin)

    End Sub

    ''' <summary>
    ''' Lists every company's news for the single day in DateTimePicker2, sorted by code. Because
    ''' the parameter is midnight and the test is equality, only rows whose stored dt has no time of
    ''' day will match.
    ''' </summary>
    Private Sub cmdnewsdt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnewsdt.Click
        Dim dtbegin As New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)

        Dim dtend As New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)
        Dim sqlstringnews As String
        sqlstringnews = "Select * From News where dt = ? order by code"
        FillNews(sqlstringnews, dtend)

    End Sub

    Private Sub ListBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub cmdsectordiv_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsectordiv.Click

    End Sub

    Private Sub lvnews_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvnews.SelectedIndexChanged

    End Sub
End Class
