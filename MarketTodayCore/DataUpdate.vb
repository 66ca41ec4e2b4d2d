' Keeps a local archive database, arcdata.mdb, up to date from a daily file, eod.mdb, both kept
' beside the executable, and shows web pages whose addresses come from eod.mdb's webaddress table.
' Two helpers each open a new connection to one of the files, and every handler opens what it
' needs, reads or writes, and closes it again, so handlers share no connection. DateTimePicker1
' carries the archive's latest dse date between steps: loading, updating and deleting all refresh
' it, and the delete handler uses it as the day to remove. The update handler compares it with the
' first and last dates in eod.mdb to decide whether rows can be copied.
Imports System.Data.OleDb

Public Class DataUpdate


    ''' <summary>
    ''' Builds an ACE OLE DB connection string to eod.mdb in the startup folder, with the database
    ''' password in the string, and returns the connection already opened, so callers must not call
    ''' Open again and must close it themselves.
    ''' </summary>
    Private Function GetEodConnection() As OleDbConnection
        Dim strcon, strcomp As String

        strcomp = Application.StartupPath
        strcomp = strcomp + "\eod.mdb;Jet OLEDB:Database Password=DB_PASSWORD;"
        strcon = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strcomp
        GetEodConnection = New OleDbConnection(strcon)
        GetEodConnection.Open()
    End Function
    ''' <summary>
    ''' Same as GetEodConnection but for arcdata.mdb; each call yields a separate open connection.
    ''' </summary>
    Private Function GetArcDataConnection() As OleDbConnection
        Dim strcon, strcomp As String

        strcomp = Application.StartupPath
        strcomp = strcomp + "\arcdata.mdb;Jet OLEDB:Database Password=DB_PASSWORD;"
        strcon = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strcomp
        GetArcDataConnection = New OleDbConnection(strcon)
        GetArcDataConnection.Open()
    End Function
    ''' <summary>
    ''' Maximizes the form, shows the archive's latest trading date in DateTimePicker1, and loads
    ''' the update-alert page whose address is stored in webaddress.s1updatealert.
    ''' </summary>
    Private Sub DataUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized

        Dim arccon = GetArcDataConnection()
        ' TOP 1 with descending order returns the single newest dt; on an empty dse table the loop
        ' below never runs and the picker keeps its designer value.
        Dim custcommand As New OleDbCommand("SELECT top 1 dt from dse order by dt desc", arccon)
        Dim custreader As OleDbDataReader = custcommand.ExecuteReader()

        While custreader.Read()
            DateTimePicker1.Value = custreader("dt")
            DateTimePicker1.Refresh()
        End While
        custreader.Close()
        arccon.Close()

        Dim contp As OleDbConnection
        Dim sql As String
        sql = "Select * from webaddress"
        contp = GetEodConnection()
        Dim cmdtp As New OleDbCommand
        Dim cust As OleDbDataReader
        cmdtp.Connection = contp
        cmdtp.CommandText = sql
        cust = cmdtp.ExecuteReader()

        ' Each row read calls Navigate again, so if webaddress holds several rows the browser ends
        ' on the last row's address.
        While cust.Read
            WebBrowser1.Navigate(cust("s1updatealert"))
            WebBrowser1.Refresh()
        End While
        cust.Close()
        contp.Close()

    End Sub

    ''' <summary>
    ''' Splits the form height into a top quarter for Panel2 and the rest for Panel1, since 0.75 / 3
    ''' = 0.25 and 2.25 / 3 = 0.75; for a height of 800, Panel2 is 200 high at the top and Panel1 is
    ''' 600 high starting at y = 200.
    ''' </summary>
    Private Sub Form_Resize()
        Panel2.Height = CInt(Me.Height / 3 * 0.75)
        Panel1.Height = CInt(Me.Height / 3 * 2.25)
        Panel1.Width = Me.Width - 20
        Panel2.Location = New System.Drawing.Point(0, 0)
        Panel1.Location = New System.Drawing.Point(0, Panel2.Height)

    End Sub

    ''' <summary>
    ''' Opens the end-of-day page for the selected source: column s1eod when RadioButton1 is
    ''' checked, s2eod when RadioButton2 is checked.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If RadioButton1.Checked = True Then
            WebBrowser1.Refresh()
            Dim contp As OleDbConnection
            Dim sql As String
            sql = "Select * from webaddress"
            contp = GetEodConnection()
            Dim cmdtp As New OleDbCommand
            Dim cust As OleDbDataReader
            cmdtp.Connection = contp
            cmdtp.CommandText = sql
            cust = cmdtp.ExecuteReader()

            ' The catch closes the reader and connection if Navigate or a column read throws, so
            ' the eod.mdb connection is not left open.
            Try

                While cust.Read
                    WebBrowser1.Navigate(cust("s1eod"))
                End While
                cust.Close()
                contp.Close()

            Catch ex As Exception
                cust.Close()
                contp.Close()
            End Try

        End If


        If RadioButton2.Checked = True Then

            WebBrowser1.Refresh()
            Dim contp As OleDbConnection
            Dim sql As String
            sql = "Select * from webaddress"
            contp = GetEodConnection()
            Dim cmdtp As New OleDbCommand
            Dim cust As OleDbDataReader
            cmdtp.Connection = contp
            cmdtp.CommandText = sql
            cust = cmdtp.ExecuteReader()

            While cust.Read
                WebBrowser1.Navigate(cust("s2eod"))
            End While
            cust.Close()
            contp.Close()


        Else

        End If

    End Sub

    ''' <summary>
    ''' Navigates the browser to the address held in the download column of webaddress.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Dim contp As OleDbConnection
        Dim sql As String
        sql = "Select * from webaddress"
        contp = GetEodConnection()
        Dim cmdtp As New OleDbCommand
        Dim cust As OleDbDataReader
        cmdtp.Connection = contp
        cmdtp.CommandText = sql
        cust = cmdtp.ExecuteReader()

        Try

            While cust.Read
                WebBrowser1.Navigate(cust("download"))
            End While
            cust.Close()
            contp.Close()

        Catch ex As Exception
            cust.Close()
            contp.Close()
        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

    ''' <summary>
    ''' Updates the archive from eod.mdb. It reads eod.mdb's first and last dse dates into
    ''' DateTimePicker2 and DateTimePicker3 and the archive's last date into DateTimePicker1, then
    ''' picks one of three outcomes: a gap between the files, nothing new, or a copy of every row
    ''' newer than the archive's last date.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        Dim contp As OleDbConnection
        contp = GetEodConnection()
        Dim cmdtp As New OleDbCommand("SELECT top 1 dt from dse order by dt asc", contp)
        Dim cust As OleDbDataReader = cmdtp.ExecuteReader()

        Dim custcommand As OleDbCommand
        Dim custcommand2 As OleDbCommand
        Dim custcommand3 As OleDbCommand
        Dim custcommand4 As OleDbCommand
        Dim custcommand5 As OleDbCommand

        Dim custreader As OleDbDataReader
        Dim custreader2 As OleDbDataReader

        While cust.Read()

            DateTimePicker2.Value = cust("dt")
            DateTimePicker2.Refresh()
        End While

        ' A second reader is opened on the same connection while the first is still open; both are
        ' closed together further down.
        Dim cmdtp2 As New OleDbCommand("SELECT top 1 dt from dse order by dt desc", contp)
        Dim cust2 As OleDbDataReader = cmdtp2.ExecuteReader()

        While cust2.Read()

            DateTimePicker3.Value = cust2("dt")
            DateTimePicker3.Refresh()
        End While
        cust.Close()
        cust2.Close()
        contp.Close()

        ' This connection and its reader stay open for the copy commands below and are closed only
        ' after the three-way date check.
        Dim arccon = GetArcDataConnection()
        Dim custcommand7 As New OleDbCommand("SELECT top 1 dt from dse order by dt desc", arccon)
        Dim custreader4 As OleDbDataReader = custcommand7.ExecuteReader()

        While custreader4.Read()
            DateTimePicker1.Value = custreader4("dt")
            DateTimePicker1.Refresh()
        End While

        Dim D1 = DateTimePicker1.Value.Year
        Dim D2 = DateTimePicker1.Value.Month
        Dim D3 = DateTimePicker1.Value.Day

        ' Rebuilds the archive's last date at midnight, dropping any time part, so "dt > DTval"
        ' compares against the start of that day.
        Dim DTval = New Date(D1, D2, D3)

        custcommand = New OleDbCommand()
        custcommand2 = New OleDbCommand()
        custcommand3 = New OleDbCommand()
        custcommand4 = New OleDbCommand()
        custcommand5 = New OleDbCommand()

        custcommand.Connection = arccon
        custcommand2.Connection = arccon
        custcommand3.Connection = arccon
        custcommand4.Connection = arccon
        custcommand5.Connection = arccon

        ' If the archive ends before eod.mdb begins, rows in between exist in neither file, so the
        ' user is told to download the full data and nothing is copied. Example: eod.mdb spans day
        ' 5 to day 12 and the archive ends at day 3.
        If DateTimePicker1.Value < DateTimePicker2.Value Then
            custreader4.Close()
            arccon.Close()
            MsgBox("Your Database is out of date. Please Download Complete data", MsgBoxStyle.Information, "Market Today 7.0")
        Else
            ' Equal last dates mean eod.mdb holds nothing newer than the archive.
            If DateTimePicker1.Value = DateTimePicker3.Value Then
                custreader4.Close()
                arccon.Close()
                MsgBox("Market Today is already Up to Date. No need to update data", MsgBoxStyle.Information, "Market Today 7.0")
            Else
                ' Copying runs only when the archive's last date is not earlier than the first
                ' date in eod.mdb.
                If DateTimePicker1.Value >= DateTimePicker2.Value Then

                    Dim arcupdate = GetArcDataConnection()

                    ' Removes scandse rows after the archive's last date before they are copied
                    ' again below, so rerunning the update does not duplicate them.
                    Dim deleteall = "delete * from scandse where dt>?"
                    Dim custcom55 = New OleDbCommand(deleteall, arcupdate)
                    ' OLE DB binds "?" placeholders by position, so the parameter name given here
                    ' is not used in matching.
                    custcom55.Parameters.Add("?", OleDbType.Date).Value = DTval
                    Dim xso = custcom55.ExecuteNonQuery()
                    arcupdate.Close()

                    ' The bracketed source uses Access's external-database syntax to read
                    ' eod.mdb's table directly inside the engine. SELECT * requires both tables to
                    ' have the same columns in the same order. Example: archive ends at day 10 and
                    ' eod.mdb at day 12, so rows for days 11 and 12 are appended.
                    custcommand.CommandText = "insert into dse select * from [MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD].[dse] where dt>?"
                    custcommand.Parameters.Add("?", OleDbType.Date).Value = DTval
                    custcommand.ExecuteNonQuery()
                    custcommand2.CommandText = "insert into news select * from [MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD].[news] where dt>?"
                    custcommand2.Parameters.Add("?", OleDbType.Date).Value = DTval
                    custcommand2.ExecuteNonQuery()
                    custcommand3.CommandText = "insert into indexreport select * from [MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD].[indexreport] where dt>?"
                    custcommand3.Parameters.Add("?", OleDbType.Date).Value = DTval
                    custcommand3.ExecuteNonQuery()
                    ' scandse is filled from eod.mdb's dse table, not from a scandse table, so it
                    ' receives the same new rows as the archive's dse.
                    custcommand5.CommandText = "insert into scandse select * from [MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=DB_PASSWORD].[dse] where dt>?"
                    custcommand5.Parameters.Add("?", OleDbType.Date).Value = DTval
                    custcommand5.ExecuteNonQuery()
                End If

                arccon.Close()
                custreader4.Close()

                ' Rereads the archive's newest date on a new connection so DateTimePicker1 shows
                ' the date reached by the copy.
                Dim arccon2 = GetArcDataConnection()
                Dim custcommand6 As New OleDbCommand("SELECT top 1 dt from dse order by dt desc", arccon2)
                Dim custreader3 As OleDbDataReader = custcommand6.ExecuteReader()

                While custreader3.Read()
                    DateTimePicker1.Value = custreader3("dt")
                    DateTimePicker1.Refresh()
                End While
                custreader3.Close()
                arccon2.Close()
                MsgBox("Data Updated Successfully", MsgBoxStyle.Information, "Market Today 7.0")

            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the browser, then loads the s1updatealert page, as the form does on load.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        WebBrowser1.Navigate("")
        Dim contp As OleDbConnection
        Dim sql As String
        sql = "Select * from webaddress"
        contp = GetEodConnection()
        Dim cmdtp As New OleDbCommand
        Dim cust As OleDbDataReader
        cmdtp.Connection = contp
        cmdtp.CommandText = sql
        cust = cmdtp.ExecuteReader()

        Try

            While cust.Read
                WebBrowser1.Navigate(cust("s1updatealert"))
            End While
            cust.Close()
            contp.Close()

        Catch ex As Exception
            cust.Close()
            contp.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads a fixed external site rather than an address read from the database.
    ''' </summary>
    Private Sub btnweb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnweb.Click
        WebBrowser1.Navigate("http://www.norrino.org")
    End Sub

    Private Sub btnnotification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnpedia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnpedia_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpedia.Click

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button becomes checked and when it becomes unchecked, so
    ''' this navigation runs on either change.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        WebBrowser1.Refresh()
        Dim contp As OleDbConnection
        Dim sql As String
        sql = "Select * from webaddress"
        contp = GetEodConnection()
        Dim cmdtp As New OleDbCommand
        Dim cust As OleDbDataReader
        cmdtp.Connection = contp
        cmdtp.CommandText = sql
        cust = cmdtp.ExecuteReader()

        While cust.Read
            WebBrowser1.Navigate(cust("s1updatealert"))
        End While
        cust.Close()
        contp.Close()

    End Sub

    ''' <summary>
    ''' Shows the second source's update-alert page from column s2updatealert; like the handler
    ''' above, it runs whenever RadioButton2's checked state changes.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        WebBrowser1.Refresh()
        Dim contp As OleDbConnection
        Dim sql As String
        sql = "Select * from webaddress"
        contp = GetEodConnection()
        Dim cmdtp As New OleDbCommand
        Dim cust As OleDbDataReader
        cmdtp.Connection = contp
        cmdtp.CommandText = sql
        cust = cmdtp.ExecuteReader()

        While cust.Read
            WebBrowser1.Navigate(cust("s2updatealert"))
        End While
        cust.Close()
        contp.Close()
    End Sub

    ''' <summary>
    ''' Rolls the archive back by one day. It deletes dse, news and indexreport rows dated on the
    ''' day shown in DateTimePicker1, then reloads the newest remaining date into the picker, so
    ''' repeated clicks remove one day at a time from the newest end.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim custcommand As OleDbCommand
        Dim custcommand2 As OleDbCommand
        Dim custcommand3 As OleDbCommand
        Dim custreader As OleDbDataReader

        Dim arcupdate = GetArcDataConnection()

        ' The delete date is the picker's value at midnight, and "dt = ?" matches it exactly, so
        ' rows dated that day but carrying a time part other than midnight are not removed.
        Dim DeletingDate = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)

        Dim deleteall = "delete * from dse where dt=?"
        Dim custcom55 = New OleDbCommand(deleteall, arcupdate)
        custcom55.Parameters.Add("?", OleDbType.Date).Value = DeletingDate
        Dim xso = custcom55.ExecuteNonQuery()

        Dim deletenews = "delete * from news where dt=?"
        Dim custcom56 = New OleDbCommand(deletenews, arcupdate)
        custcom56.Parameters.Add("?", OleDbType.Date).Value = DeletingDate
        Dim xso1 = custcom56.ExecuteNonQuery()

        Dim deleteindex = "delete * from indexreport where dt=?"
        Dim custcom57 = New OleDbCommand(deleteindex, arcupdate)
        custcom57.Parameters.Add("?", OleDbType.Date).Value = DeletingDate
        Dim xso2 = custcom57.ExecuteNonQuery()


        Try
            arcupdate.Close()
        Catch exp As Exception
            arcupdate.Close()
        End Try

        ' Reads the archive's new latest date after the delete so the picker points at the next
        ' day a further click would remove.
        Dim arccon = GetArcDataConnection()
        Dim custcommand1 As New OleDbCommand("SELECT top 1 dt from dse order by dt desc", arccon)
        Dim custreader2 As OleDbDataReader = custcommand1.ExecuteReader()

        Try
            While custreader2.Read()
                DateTimePicker1.Value = custreader2("dt")
                DateTimePicker1.Refresh()
            End While
            custreader2.Close()
            arccon.Close()
            MsgBox("Data Deleted Successfully", MsgBoxStyle.Information, "Market Today 7.0")

        Catch exe As Exception
            arccon.Close()

        End Try

    End Sub
End Class
