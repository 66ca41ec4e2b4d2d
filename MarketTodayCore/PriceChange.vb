' Shows a form that fills two lists from the Access file eod.mdb, one with company names and one
' with sector segments, and refills the list view lvtrd with closing prices when an item is picked
' in either list. Load must run first, because each selection handler passes its list's Text as
' the query parameter. Each handler opens its own connection, reads all rows, then closes it.
Imports System.Data.OleDb
Public Class PriceChange

    ''' <summary>
    ''' Looks for eod.mdb in the program's startup folder. The connection comes back already open,
    ''' so the caller must close it.
    ''' </summary>
    Private Function GetEodConnection() As OleDbConnection
        Dim connectionString As String
        Dim datasource As String = Application.StartupPath
        datasource += "\eod.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        ' Create a new data connection object.
        connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + datasource
        Dim connection As New OleDbConnection(connectionString)
        connection.Open()
        Return connection
    End Function
    ''' <summary>
    ''' Builds the connection the same way as GetEodConnection, but for arcdata.mdb in the startup
    ''' folder, and also returns it open.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDbConnection
        Dim connectionString As String
        Dim datasource As String = Application.StartupPath
        datasource += "\arcdata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        ' Create a new data connection object.
        connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + datasource
        Dim connection As New OleDbConnection(connectionString)
        connection.Open()
        Return connection
    End Function

    Private Sub PriceChange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        Dim objCommand, objCommand2 As OleDbCommand
        Dim conEod As OleDbConnection = GetEodConnection()

        objCommand = New OleDbCommand("SELECT * FROM company ORDER BY cname asc", conEod)
        objCommand2 = New OleDbCommand("SELECT * from sector order by bseg asc", conEod)


        Dim objDataReader As OleDbDataReader = objCommand.ExecuteReader
        ' The second reader is opened while the first is still open on the same connection.
        Dim objDataReader2 As OleDbDataReader = objCommand2.ExecuteReader
        Do While objDataReader.Read
            ListBox1.Items.Add(objDataReader("cname"))
        Loop
        Do While objDataReader2.Read
            ListBox2.Items.Add(objDataReader2("bseg"))
        Loop
        ' Neither reader is closed on its own; both become unusable once the connection closes.
        conEod.Close()
    End Sub


    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        lvtrd.Items.Clear()
        ' The ten headers are rebuilt on every selection, because either handler may have run
        ' last.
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
        Dim auditConnection As OleDbConnection = GetEodConnection()
        Dim command As OleDbCommand
        Dim dataReader As OleDbDataReader
        Dim lvi As ListViewItem
        ' Each scalar subquery takes the N latest dates in indexreport and sorts them ascending,
        ' so its top row is the close N index days back. For example, with dates D1 > D2 > D3, eps
        ' sorts to D3 and gets the close three days back, while cps gets the latest. The outer TOP
        ' 1 over dse has no ORDER BY and only supplies a single row, so the loop reads at most one
        ' row.
        command = New OleDbCommand("SELECT top 1 cp, (SELECT top 1 cp from dse where dt in (select top 1 dt from indexreport order by dt desc) and code = ? order by dt asc) as cps, (SELECT top 1 cp from dse where dt in (select " & _
                           "top 2 dt from indexreport order by dt desc) and code = ? order by dt asc) as dps, (SELECT top 1 cp from dse where dt in (select top 3 dt from indexreport order by dt desc) and code =" & _
                           " ? order by dt asc) as eps, (SELECT top 1 cp from dse where dt in (select top 4 dt from indexreport order by dt desc) and code = ? order by dt asc) " & _
                           "as fps, (SELECT top 1 cp from dse where dt in (select top 5 dt from indexreport order by dt desc) and code = ? order by dt asc) as gps, (SELECT top 1 cp from dse where dt in (select " & _
                           "top 6 dt from indexreport order by dt desc) and code = ? order by dt asc) as hps, (SELECT top 1 cp from dse where dt in (select top 7 dt from indexreport order by dt desc) and " & _
                           "code = ? order by dt asc) as ips from dse", auditConnection)
        ' OleDb binds parameters by position, so the selected name is added once for each of the
        ' seven placeholders, in order.
        For paramIndex As Integer = 1 To 7
            command.Parameters.AddWithValue("?", ListBox1.Text)
        Next
        dataReader = command.ExecuteReader()
        Do While dataReader.Read
            ' The seven closes fill the first seven cells from left to right, latest first, so
            ' they sit under the Date to Ch% headers.
            lvi = New ListViewItem(dataReader.Item("cps").ToString)
            lvi.SubItems.Add(dataReader.Item("dps").ToString)
            lvi.SubItems.Add(dataReader.Item("eps").ToString)
            lvi.SubItems.Add(dataReader.Item("fps").ToString)
            lvi.SubItems.Add(dataReader.Item("gps").ToString)
            lvi.SubItems.Add(dataReader.Item("hps").ToString)
            lvi.SubItems.Add(dataReader.Item("ips").ToString)

            lvtrd.Items.Add(lvi)
        Loop
        dataReader.Close()
        auditConnection.Close()
        auditConnection.Dispose()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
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
        Dim auditConnection As OleDbConnection = GetEodConnection()
        Dim command As OleDbCommand
        Dim dataReader As OleDbDataReader
        Dim lvi As ListViewItem

        ' Links dse rows to companies by matching code against the company name, then keeps only
        ' companies whose sector segment equals the selected one. DISTINCTROW drops repeated
        ' joined rows, and the results are sorted by code.
        command = New OleDbCommand("SELECT DISTINCTROW dse.code, dse.cp, dse.dt FROM (Dse INNER JOIN company ON Dse.code = Company.cname) inner join sector on company.secid=sector.secid where sector.bseg = ? order by code", auditConnection)
        command.Parameters.AddWithValue("?", ListBox2.Text)

        dataReader = command.ExecuteReader()

        Do While dataReader.Read
            ' Only cp is shown in each row, so the list view gets one close per code and date,
            ' placed in the Date column.
            lvi = New ListViewItem(dataReader.Item("cp").ToString)
            lvtrd.Items.Add(lvi)
        Loop
        dataReader.Close()
        auditConnection.Close()
        auditConnection.Dispose()
    End Sub
End Class
