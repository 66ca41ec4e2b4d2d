''' <summary>
''' Covers the company editing form: which companies it lists, how the picked one's fields show,
''' saving and renaming, the latest-date buttons, the aeps buttons and the buttons that open other
''' forms. Shown seeds eod and opens the form. The saving tests then open a new form or query eod
''' directly, so each saved value must survive a reload.
''' </summary>
Public Class UpdateCompanyDataTests

    ' AAA and BBB (EQ) and CCC (a mutual fund) in eod.
    Private Shared Function Shown() As UpdateCompanyData
        TestDb.Reset("eod", "arcdata")
        ' BBB is inserted first, yet the list shows AAA first. The nulls check that empty columns
        ' show as blank.
        TestDb.Exec("eod", "INSERT INTO company (cname, fname, secid, category, eps, q1eps, agm, icashdiv) VALUES ('BBB', 'Beta Fuel', 2, 'EQ', 1.25, 0.45, ?, '5%'), ('AAA', 'Alpha Bank', 1, 'EQ', 2.5, NULL, NULL, NULL), ('CCC', 'Gamma Fund', 1, 'MF', NULL, NULL, NULL, NULL)", #3/5/2013#)
        ' The four period ends are written as text after the insert.
        TestDb.Exec("eod", "UPDATE company SET q1end = '31-Mar-24', hyend = '30-Jun-24', q3end = '30-Sep-24', yend = '31-Dec-24' WHERE cname = 'BBB'")
        Dim f As New UpdateCompanyData()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub ListsEqOrMfCompaniesAndShowsTheSelectedOnesFields()
        Using f = Shown()
            Assert.Equal({"AAA", "BBB"}, f.ListBox1.Items.Cast(Of String))
            ' The first listed company is selected on load, and its null agm and q1eps show as
            ' empty text.
            Assert.Equal({"AAA", "Alpha Bank", "1", "2.5", "", ""}, {f.script.Text, f.fname.Text, f.secid.Text, f.eps.Text, f.agm.Text, f.q1eps.Text})
            f.ListBox1.SelectedIndex = 1
            ' The agm date shows as dd-MMM-yy.
            Assert.Equal({"BBB", "Beta Fuel", "2", "1.25", "05-Mar-13", "0.45", "5%"}, {f.script.Text, f.fname.Text, f.secid.Text, f.eps.Text, f.agm.Text, f.q1eps.Text, f.icashdiv.Text})
            f.chkeq.Checked = True
            Assert.Equal({"AAA", "BBB"}, f.ListBox1.Items.Cast(Of String))
            ' Unchecked, the list switches to mutual funds and selects CCC, the only one, loading
            ' its name.
            f.chkeq.Checked = False
            Assert.Equal({"CCC"}, f.ListBox1.Items.Cast(Of String))
            Assert.Equal("Gamma Fund", f.fname.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveDataWritesEveryStatementsFieldsAndARestartShowsThem()
        Using f = Shown()
            f.ListBox1.SelectedIndex = 1
            ' BBB is picked and a spread of its fields is edited, including clearing icashdiv.
            f.fname.Text = "Beta Fuel Ltd" : f.fv.Text = "10" : f.nav.Text = "31.5" : f.lyeps.Text = "1.1"
            f.agm.Text = "20-Apr-13" : f.icashdiv.Text = "" : f.sppub.Text = "40"
            f.updbtn1.PerformClick()
        End Using
        Using f As New UpdateCompanyData()
            f.Show()
            f.ListBox1.SelectedIndex = 1
            ' eps was not touched and keeps 1.25, and the cleared dividend comes back empty.
            Assert.Equal({"Beta Fuel Ltd", "10", "31.5", "1.1", "20-Apr-13", "", "40", "1.25"}, {f.fname.Text, f.fv.Text, f.nav.Text, f.lyeps.Text, f.agm.Text, f.icashdiv.Text, f.sppub.Text, f.eps.Text})
            ' the period ends are text columns and keep the text as typed; agm is a date column
            Assert.Equal({"31-Mar-24", "30-Jun-24", "30-Sep-24", "31-Dec-24"}, {f.q1end.Text, f.hyend.Text, f.q3end.Text, f.yend.Text})
        End Using
        Assert.Equal("31-Mar-24", TestDb.Exec("eod", "SELECT q1end FROM company WHERE cname = 'BBB'"))
        ' agm reads back as a date, and AAA's row is unchanged by BBB's save.
        Assert.Equal(#4/20/2013#, TestDb.Exec("eod", "SELECT agm FROM company WHERE cname = 'BBB'"))
        Assert.Equal("Alpha Bank", TestDb.Exec("eod", "SELECT fname FROM company WHERE cname = 'AAA'"))
    End Sub

    <Fact>
    Public Sub SaveDataWithANewScriptCodeRenamesTheCompanyAndKeepsTheOtherEdits()
        Using f = Shown()
            f.ListBox1.SelectedIndex = 1
            ' Changing the script code makes the save rename BBB to BBX.
            f.script.Text = "BBX" : f.nav.Text = "31.5" : f.sppub.Text = "40"
            f.updbtn1.PerformClick()
        End Using
        ' The other edits land on the renamed row.
        Assert.Equal({31.5, 40.0}, {TestDb.Exec("eod", "SELECT nav FROM company WHERE cname = 'BBX'"), TestDb.Exec("eod", "SELECT sppub FROM company WHERE cname = 'BBX'")})
    End Sub

    <Fact>
    Public Sub OpensOnDatabasesWithNoCompanyAndBothListsStayEmpty()
        ' With no company rows, toggling the filter both ways must still leave the list empty.
        TestDb.Reset("eod", "arcdata")
        Using f As New UpdateCompanyData()
            f.Show()
            f.chkeq.Checked = True
            f.chkeq.Checked = False
            Assert.Equal(0, f.ListBox1.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ArcdataAndEodButtonsShowTheLatestDates()
        Using f = Shown()
            For Each db In {"arcdata", "eod"}
                ' eod's dates are ten days later, so each picker shows which database it came
                ' from.
                Dim d = If(db = "eod", 10, 0)
                TestDb.Exec(db, "INSERT INTO dse (code, dt) VALUES ('AAA', ?), ('AAA', ?)", #3/4/2013#.AddDays(d), #3/1/2013#.AddDays(d))
                TestDb.Exec(db, "INSERT INTO news (code, dt) VALUES ('AAA', ?), ('AAA', ?)", #3/2/2013#.AddDays(d), #3/3/2013#.AddDays(d))
                TestDb.Exec(db, "INSERT INTO indexreport (dt) VALUES (?)", #3/1/2013#.AddDays(d))
            Next
            f.btnarcdata.PerformClick()
            f.btneod.PerformClick()
            ' Each database fills three pickers with its latest dse, news and index dates. arcdata
            ' gives 4, 3 and 1 Mar, and eod gives 14, 13 and 11 Mar.
            Assert.Equal({"04-Mar-13", "03-Mar-13", "01-Mar-13", "14-Mar-13", "13-Mar-13", "11-Mar-13"},
                         {f.DateTimePicker1.Text, f.DateTimePicker2.Text, f.DateTimePicker3.Text, f.DateTimePicker4.Text, f.DateTimePicker5.Text, f.DateTimePicker6.Text})
        End Using
    End Sub

    <Fact>
    Public Sub StarButtonsAnnualiseEpsIntoAeps()
        Using f = Shown()
            f.q1eps.Text = "0.45" : f.eps.Text = "1.2" : f.q3eps.Text = "1.5" : f.hyeps.Text = ""
            Dim results As New List(Of String)
            ' Button5 gives 0.45 × 4 and Button2 keeps eps 1.2 as it is. Button3 gives 1.5 × 4 / 3
            ' = 2.000, and Button4 gives zero because the half-year is blank. All results have
            ' three decimals.
            For Each b In {f.Button5, f.Button2, f.Button3, f.Button4}
                b.PerformClick()
                results.Add(f.aeps.Text)
            Next
            Assert.Equal({"1.800", "1.200", "2.000", "0.000"}, results)
        End Using
    End Sub

    <Fact>
    Public Sub DataUpdateAndNewsButtonsOpenTheirForms()
        Using f = Shown()
            f.btnupdate.PerformClick()
            f.btnnews.PerformClick()
            ' Both buttons' forms appear among the open forms, and they are closed at the end so
            ' later tests do not see them.
            Dim opened = Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is DataUpdate OrElse TypeOf x Is CompanyNews).ToList()
            Assert.Equal(2, opened.Count)
            opened.ForEach(Sub(x) x.Close())
        End Using
    End Sub
End Class
