''' <summary>
''' Tests the CompanyNews form's filters over news rows built in eod and arcdata. Shown resets both
''' databases, adds three companies, two sectors and dated news, then opens the form; Listed reads
''' each lvnews row back as code:text in the list's order. The first test checks that each of eleven
''' keyword filters keeps exactly one of AAA's twelve texts, and checks what the misc filter and a
''' change of company list. The second test checks the sector buttons against the date pickers.
''' </summary>
Public Class CompanyNewsTests

    ' Companies AAA and CCC (Bank) and BBB (Fuel; CCC is a mutual fund) in eod, the sectors in both databases,
    ' and the given news (code, text) in arcdata, the n-th dated 1 Mar 2013 + n days.
    Private Shared Function Shown(ParamArray news As String()) As CompanyNews
        TestDb.Reset("eod", "arcdata")
        ' CCC (category MF) is absent from the company list when the form opens, yet it is listed
        ' under Bank, as the two tests assert.
        TestDb.Exec("eod", "INSERT INTO company (cname, category, secid) VALUES ('AAA', 'EQ', 1), ('BBB', 'EQ', 2), ('CCC', 'MF', 1)")
        For Each db In {"eod", "arcdata"}
            ' Fuel is inserted first, yet the form lists Bank before Fuel, so the list does not
            ' follow insertion order.
            TestDb.Exec(db, "INSERT INTO sector (secid, bseg) VALUES (2, 'Fuel'), (1, 'Bank')")
        Next
        For i = 0 To news.Length - 1 Step 2
            ' There is no column list, so the values must follow the news table's own column
            ' order: code, date, text.
            TestDb.Exec("arcdata", "INSERT INTO news VALUES (?, ?, ?)", news(i), #3/1/2013#.AddDays(i \ 2), news(i + 1))
        Next
        Dim f As New CompanyNews()
        f.Show()
        Return f
    End Function

    Private Shared Function Listed(f As CompanyNews) As String()
        Return f.lvnews.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & ":" & i.SubItems(2).Text).ToArray()
    End Function

    <Fact>
    Public Sub CompanyNewsUnderEachFilterAndTheClickedItemsText()
        Dim texts = {"The Board of Directors has recommended 10% cash dividend", "EPS was Tk 2.50", "The company has credited the stock dividend",
                     "Trading of the shares will resume", "A director will buy at prevailing market price through Stock Exchange",
                     "Right issue approved", "No unusual price hike found", "Sales as reported by the selling agent",
                     "The company will be placed in A category", "The company has informed about a project", "Earning per share rose", "AGM held"}
        ' BBB's news is the first row, dated 1 March; AAA's twelve texts follow on 2 to 13 March.
        Dim news As New List(Of String) From {"BBB", "AGM of BBB"}
        For Each t In texts
            news.Add("AAA") : news.Add(t)
        Next
        Using f = Shown(news.ToArray())
            Assert.Equal({"AAA", "BBB"}, f.ListBox1.Items.Cast(Of String))
            ' The form opens on AAA with the newest news first, so its texts appear in reverse
            ' order and BBB's news is not shown.
            Assert.Equal(texts.Reverse().Select(Function(t) "AAA:" & t), Listed(f))
            Dim filters = {f.rddividend, f.rdfp, f.rdstockcredit, f.rdrecdt, f.rddirbuysell, f.rdright, f.rdunusual, f.rdsellingagent, f.rdcat, f.rdpro, f.rddisc}
            For i = 0 To filters.Length - 1
                filters(i).Checked = True
                Assert.Equal({"AAA:" & texts(i)}, Listed(f))
            Next
            f.rdmisc.Checked = True
            ' Misc keeps seven of the twelve texts, newest first, including some that a keyword
            ' filter also keeps (1, EPS, and 2, stock credit).
            Assert.Equal({11, 10, 9, 7, 5, 2, 1}.Select(Function(i) "AAA:" & texts(i)), Listed(f))
            f.ListBox1.SelectedIndex = 1
            Assert.Equal({"BBB:AGM of BBB"}, Listed(f))
            f.lvnews.Items(0).Selected = True
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lvnews, {EventArgs.Empty})
            Assert.Equal("AGM of BBB", f.rtNews.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SectorListsItsCompaniesAndItsNewsBetweenTheDates()
        ' These are dated 1 to 6 March 2013 in this order: AAA 5%, CCC 7%, BBB 9%, AAA NAV, AAA
        ' 2%, BBB AGM.
        Using f = Shown("AAA", "The board of directors has recommended 5% dividend", "CCC", "The board of directors has recommended 7% dividend",
                        "BBB", "The board of directors has recommended 9% dividend", "AAA", "NAV as on 31 Dec", "AAA", "The board of directors has recommended 2% dividend",
                        "BBB", "AGM held")
            Assert.Equal({"Bank", "Fuel"}, f.ListBox2.Items.Cast(Of String))
            f.ListBox2.SelectedIndex = 0
            Assert.Equal({"AAA", "CCC"}, f.ListBox1.Items.Cast(Of String))
            f.DateTimePicker1.Value = #3/2/2013 3:00:00 PM#
            f.DateTimePicker2.Value = #3/5/2013 3:00:00 PM#
            f.cmdsectordiv.PerformClick()
            ' The pickers start at 3 PM on 2 March, yet CCC's news of 2 March at 00:00 is kept, so
            ' only the dates count. AAA's 5% (1 March) and BBB (Fuel) are left out, and the result
            ' is sorted because its order is not asserted.
            Assert.Equal({"AAA:The board of directors has recommended 2% dividend", "CCC:The board of directors has recommended 7% dividend"}, Listed(f).OrderBy(Function(x) x))
            f.cmdsectorfp.PerformClick()
            Assert.Equal({"AAA:NAV as on 31 Dec"}, Listed(f))
            f.cmdnewsdt.PerformClick()
            ' Only news dated on the second picker's day (5 March) is listed, whatever its
            ' company.
            Assert.Equal({"AAA:The board of directors has recommended 2% dividend"}, Listed(f))
            f.DateTimePicker2.Value = #3/3/2013#
            f.cmdnewsdt.PerformClick()
            ' Moving the second picker to 3 March lists BBB's news of that day, although BBB is
            ' not in the selected sector.
            Assert.Equal({"BBB:The board of directors has recommended 9% dividend"}, Listed(f))
        End Using
    End Sub
End Class
