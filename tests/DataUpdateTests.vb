Imports System.Runtime.Remoting.Messaging

''' <summary>
''' Each test seeds the eod and arcdata databases through TestDb, clicks the DataUpdate form's
''' buttons, then checks the message boxes it raised and the rows it left behind.
''' </summary>
Public Class DataUpdateTests

    ' Runs the click, closing each message box it raises; returns their texts.
    Friend Shared Function Messages(click As Action) As List(Of String)
        Dim seen As New List(Of String)
        ' A Windows Forms timer ticks only while a message loop runs; the modal message box pumps
        ' one during click(), so the handler can close the box and let click() return.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' ToList takes a snapshot first, because closing a form removes it
                               ' from Application.OpenForms while the loop is still walking it.
                               For Each box In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                   ' The text is read by reflection from the box's non-public
                                   ' msgbox_text field, so the list keeps the order in which the
                                   ' boxes were raised and closed.
                                   seen.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                   box.Close()
                               Next
                           End Sub
        t.Start()
        click()
        ' Stopping the timer here means no tick from this call is left running into the next one.
        t.Stop()
        Return seen
    End Function

    ' Mono's WebBrowser has no engine here (it draws nothing and keeps no Url): this wraps its engine and
    ' records each address handed to the engine's Navigation.Go.
    Private Class Recorder
        Inherits Runtime.Remoting.Proxies.RealProxy
        ''' <summary>
        ''' urls is shared with every nested Recorder and with the caller's list, so all addresses
        ''' land in one list in call order.
        ''' </summary>
        Private ReadOnly target As Object, urls As List(Of String)
        Sub New(type As Type, target As Object, urls As List(Of String))
            MyBase.New(type)
            Me.target = target : Me.urls = urls
        End Sub
        Public Overrides Function Invoke(msg As IMessage) As IMessage
            Dim m = DirectCast(msg, IMethodCallMessage)
            ' Each call is passed on to the real engine first, so an address is recorded only
            ' after its Go returns without throwing.
            Dim result = m.MethodBase.Invoke(target, m.Args)
            ' Wrapping the returned Navigation object in a second Recorder over the same list is
            ' what lets its Go calls be seen at all.
            If m.MethodName = "get_Navigation" Then result = New Recorder(DirectCast(m.MethodBase, Reflection.MethodInfo).ReturnType, result, urls).GetTransparentProxy()
            ' A Go call whose first argument isn't a String is passed through but not recorded.
            If m.MethodName = "Go" AndAlso TypeOf m.Args(0) Is String Then urls.Add(m.Args(0))
            ' The ReturnMessage carries only the return value; no out arguments are handed back to
            ' the caller.
            Return New ReturnMessage(result, Nothing, 0, m.LogicalCallContext, m)
        End Function
    End Class

    Private Shared Function Shown(Optional urls As List(Of String) = Nothing) As DataUpdate
        Dim f As New DataUpdate()
        If urls IsNot Nothing Then
            ' webHost is a non-public field of WebBrowserBase; the proxy is built for the field's
            ' declared type so SetValue accepts it in place of the engine.
            Dim host = GetType(WebBrowserBase).GetField("webHost", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' The swap is made before Show, so addresses the form opens while loading are recorded
            ' too, as the first assertion of WebButtonsNavigateToTheWebaddressRow needs.
            host.SetValue(f.WebBrowser1, New Recorder(host.FieldType, host.GetValue(f.WebBrowser1), urls).GetTransparentProxy())
        End If
        f.Show()
        Return f
    End Function

    Private Shared Function Count(db As String, sql As String) As Long
        ' The text is appended after FROM, so sql may be a bare table name or a table followed by
        ' a WHERE clause.
        Return TestDb.Exec(db, "SELECT count(*) FROM " & sql)
    End Function

    <Fact>
    Public Sub UpdateDataCopiesEodRowsNewerThanTheArchive()
        ' The archive ends on 3/10, so of eod's rows only AAA on 3/11 and BBB on 3/12 are newer
        ' and get copied; AAA on 3/9 is skipped, giving 3 archive dse rows.
        TestDb.Reset("eod", "arcdata")
        TestDb.Exec("arcdata", "INSERT INTO dse (code, dt) VALUES ('AAA', ?)", #3/10/2013#)
        ' OLD's scandse row on 3/11 falls on a copied day and is gone afterwards, while AAA's 3/10
        ' row stays, leaving AAA, AAA, BBB by date.
        TestDb.Exec("arcdata", "INSERT INTO scandse (code, dt) VALUES ('AAA', ?), ('OLD', ?)", #3/10/2013#, #3/11/2013#)
        TestDb.Exec("eod", "INSERT INTO dse (code, dt, cp) VALUES ('AAA', ?, 9), ('AAA', ?, 11), ('BBB', ?, 12)", #3/9/2013#, #3/11/2013#, #3/12/2013#)
        ' Only the news dated after the archive's end ('new' on 3/11) is copied; 'old' on 3/10 is
        ' not.
        TestDb.Exec("eod", "INSERT INTO news VALUES ('AAA', ?, 'old'), ('AAA', ?, 'new')", #3/10/2013#, #3/11/2013#)
        TestDb.Exec("eod", "INSERT INTO indexreport (dt, gencindex) VALUES (?, 100)", #3/12/2013#)
        Using f = Shown()
            Assert.Equal({"Data Updated Successfully"}, Messages(AddressOf f.Button3.PerformClick))
            ' After the update the picker shows the newest copied day.
            Assert.Equal(#3/12/2013#, f.DateTimePicker1.Value)
        End Using
        Assert.Equal(3L, Count("arcdata", "dse"))
        Assert.Equal(12.0, TestDb.Exec("arcdata", "SELECT cp FROM dse WHERE code = 'BBB'"))
        Assert.Equal("new", TestDb.Exec("arcdata", "SELECT group_concat(news) FROM news"))
        Assert.Equal(1L, Count("arcdata", "indexreport"))
        Assert.Equal("AAA,AAA,BBB", TestDb.Exec("arcdata", "SELECT group_concat(code) FROM (SELECT code FROM scandse ORDER BY dt)"))
    End Sub

    <Fact>
    Public Sub UpdateDataCopiesTheLaterDaysWhenTheArchiveEndsOnEodsFirstDay()
        TestDb.Reset("eod", "arcdata")
        TestDb.Exec("eod", "INSERT INTO dse (code, dt) VALUES ('AAA', ?), ('AAA', ?)", #3/11/2013#, #3/12/2013#)
        ' The archive ends on 3/11, eod's first day, so only 3/12 is copied: 2 archive dse rows
        ' and a scandse row on 3/12.
        TestDb.Exec("arcdata", "INSERT INTO dse (code, dt) VALUES ('AAA', ?)", #3/11/2013#)
        Using f = Shown()
            Assert.Equal({"Data Updated Successfully"}, Messages(AddressOf f.Button3.PerformClick))
        End Using
        Assert.Equal(2L, Count("arcdata", "dse"))
        Assert.Equal(#3/12/2013#, TestDb.Exec("arcdata", "SELECT max(dt) FROM scandse"))
    End Sub

    <Fact>
    Public Sub UpdateDataCopiesNothingWhenTheArchiveIsBehindEodOrAlreadyAtItsEnd()
        TestDb.Reset("eod", "arcdata")
        TestDb.Exec("eod", "INSERT INTO dse (code, dt) VALUES ('AAA', ?), ('AAA', ?)", #3/11/2013#, #3/12/2013#)
        ' An archive ending on 3/8, before eod's first day 3/11, makes the update refuse and copy
        ' nothing.
        TestDb.Exec("arcdata", "INSERT INTO dse (code, dt) VALUES ('AAA', ?)", #3/8/2013#)
        Using f = Shown()
            Assert.Equal({"Your Database is out of date. Please Download Complete data"}, Messages(AddressOf f.Button3.PerformClick))
            ' Once the archive reaches eod's last day, 3/12, the same click reports there is
            ' nothing to update; the 2 dse rows counted below are the two this test inserted.
            TestDb.Exec("arcdata", "INSERT INTO dse (code, dt) VALUES ('AAA', ?)", #3/12/2013#)
            Assert.Equal({"Market Today is already Up to Date. No need to update data"}, Messages(AddressOf f.Button3.PerformClick))
        End Using
        Assert.Equal(2L, Count("arcdata", "dse"))
        Assert.Equal(0L, Count("arcdata", "scandse"))
    End Sub

    <Fact>
    Public Sub DeleteDataRemovesThePickedDaysArchiveRows()
        TestDb.Reset("arcdata")
        TestDb.Exec("arcdata", "INSERT INTO dse (code, dt) VALUES ('AAA', ?), ('AAA', ?)", #3/10/2013#, #3/11/2013#)
        TestDb.Exec("arcdata", "INSERT INTO news VALUES ('AAA', ?, 'x'), ('AAA', ?, 'y')", #3/10/2013#, #3/11/2013#)
        TestDb.Exec("arcdata", "INSERT INTO indexreport (dt) VALUES (?)", #3/10/2013#)
        TestDb.Exec("arcdata", "INSERT INTO scandse (code, dt) VALUES ('AAA', ?)", #3/10/2013#)
        Using f = Shown()
            ' At load the picker shows the newest archive day.
            Assert.Equal(#3/11/2013#, f.DateTimePicker1.Value)
            ' The time of day is set on purpose: the 3/10 rows are still deleted, so only the date
            ' part is used.
            f.DateTimePicker1.Value = #3/10/2013 2:30:00 PM#
            Assert.Equal({"Data Deleted Successfully"}, Messages(AddressOf f.Button5.PerformClick))
            ' After deleting, the picker moves to the newest day left, 3/11.
            Assert.Equal(#3/11/2013#, f.DateTimePicker1.Value)
        End Using
        Assert.Equal(#3/11/2013#, TestDb.Exec("arcdata", "SELECT group_concat(dt) FROM dse"))
        Assert.Equal("y", TestDb.Exec("arcdata", "SELECT group_concat(news) FROM news"))
        Assert.Equal(0L, Count("arcdata", "indexreport"))
        ' The scandse row on 3/10 stays; only dse, news and indexreport lose the picked day.
        Assert.Equal(1L, Count("arcdata", "scandse"))
    End Sub

    <Fact>
    Public Sub WebButtonsNavigateToTheWebaddressRow()
        TestDb.Reset("eod", "arcdata")
        TestDb.Exec("eod", "INSERT INTO webaddress VALUES ('http://127.0.0.1/dl', 'http://127.0.0.1/s1eod', 'http://127.0.0.1/s1alert', 'http://127.0.0.1/s2eod', 'http://127.0.0.1/s2alert')")
        Dim urls As New List(Of String)
        Using f = Shown(urls)
            ' Loading the form already asks the engine for one address, the third value of the
            ' webaddress row.
            Assert.Equal({"http://127.0.0.1/s1alert"}, urls)
            f.Button1.PerformClick()
            ' With neither radio button checked, Button1 asks for no address.
            Assert.Equal(1, urls.Count)
            f.RadioButton1.Checked = True
            f.Button1.PerformClick()
            f.RadioButton2.Checked = True
            f.Button1.PerformClick()
            f.Button2.PerformClick()
            f.Button4.PerformClick()
        End Using
        ' Every Go call in order, including one with an empty string, which is recorded like any
        ' other.
        Assert.Equal({"http://127.0.0.1/s1alert", "http://127.0.0.1/s1alert", "http://127.0.0.1/s1eod", "http://127.0.0.1/s1alert", "http://127.0.0.1/s2alert",
                      "http://127.0.0.1/s2eod", "http://127.0.0.1/dl", "", "http://127.0.0.1/s1alert"}, urls)
    End Sub
End Class
