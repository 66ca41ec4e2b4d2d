''' <summary>
''' Checks the share analysis form against eight identical trading days: a sector's day-trade list,
''' the top row of each period report, and the period buttons. Shown seeds both databases and opens
''' the form. The tests then work only through its controls, whose handlers reload the list.
''' </summary>
Public Class ShareAnalysisTests

    ' Sectors Bank (AAA up, BBB down) and Pharma (CCC unchanged) in both databases, eight trading days from 1 Jan 2024
    ' in eod's and arcdata's dse: per day AAA, BBB and CCC have value 10/30/60, trades 1/3/6 and volume 1/3/6 lakh.
    Private Shared Function Shown() As ShareAnalysis
        TestDb.Reset("eod", "arcdata")
        TestDb.Exec("eod", "INSERT INTO company (cname, secid) VALUES ('AAA', 1), ('BBB', 1), ('CCC', 2)")
        For Each db In {"eod", "arcdata"}
            TestDb.Exec(db, "INSERT INTO sector (secid, bseg) VALUES (1, 'Bank'), (2, 'Pharma')")
            For i = 0 To 7
                Dim d = #1/1/2024#.AddDays(i)
                TestDb.Exec(db, "INSERT INTO dse VALUES ('AAA', ?, 9, 12, 8, 10, 1, 1, 100000, 10), ('BBB', ?, 31, 32, 28, 30, -1, 3, 300000, 30), " &
                            "('CCC', ?, 60, 61, 59, 60, 0, 6, 600000, 60)", d, d, d)
            Next
        Next
        Dim f As New ShareAnalysis()
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Joins the first row's cells with spaces, so one string pins each column's text and order.
    ''' </summary>
    Private Shared Function Row(f As ShareAnalysis) As String
        Return String.Join(" ", f.lvtrd.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
    End Function

    <Fact>
    Public Sub SectorsDayTradeOnTheLastDateColouredByChange()
        Using f = Shown()
            ' The pickers open on the first and last trading days in the data.
            Assert.Equal({#1/1/2024#, #1/8/2024#}, {f.DateTimePicker1.Value.Date, f.DateTimePicker2.Value.Date})
            f.ListBox1.SelectedItem = "Bank"
            Assert.Equal({"AAA", "BBB"}, f.lvtrd.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
            Assert.Equal("08-Jan-24 AAA 9 12 8 10 1 1 100000 10", Row(f))
            ' The colour sits on the last cell and follows the change: AAA's +1 gives SeaGreen and
            ' BBB's −1 gives Red.
            Assert.Equal({Color.SeaGreen, Color.Red}, f.lvtrd.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(9).ForeColor))
        End Using
    End Sub

    <Fact>
    Public Sub EachReportOverThePickedPeriod()
        Using f = Shown()
            f.ListBox1.SelectedItem = "Bank"
            f.OptDayTrd.Checked = False
            f.DateTimePicker1.Value = #1/5/2024#
            ' Each report is checked alone and unchecked before the next, so the row read belongs
            ' to it.
            Dim reports = {f.optscriptval, f.optscripttrd, f.optscriptvol, f.optsecval, f.optsectrd, f.optsecvol, f.optsecscriptval, f.optsecscripttrd, f.optsecscriptvol, f.Opthl}
            ' Over 5 to 8 Jan, CCC trades 4 × 6 = 24 and holds 60 of 100 = 60.00. Within Bank, BBB
            ' holds 30 of 40 = 75.00. AAA's low 8 and high 12 give 1.5.
            Dim firstRows = {"1 CCC 2.40 60.00", "1 CCC 24 60.00", "1 CCC 24 60.00", "1 Pharma 2.40 60.00", "1 Pharma 24 60.00", "1 Pharma 24.00 60.00",
                             "1 BBB 1.20 75.00", "1 BBB 12 75.00", "1 BBB 12.00 75.00", "AAA 8 12 1.5"}
            For i = 0 To reports.Length - 1
                reports(i).Checked = True
                Assert.Equal(firstRows(i), Row(f))
                reports(i).Checked = False
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PeriodButtonsSetTheStartDateTradingDaysBeforeTheEnd()
        Using f = Shown()
            Dim starts As New List(Of Date)
            For Each b In {f.rdbtn3days, f.rdbtn1w, f.rdbtn2w}
                b.Checked = True
                starts.Add(f.DateTimePicker1.Value.Date)
            Next
            ' Three and five trading days back from 8 Jan reach 5 and 3 Jan. Two weeks runs past
            ' the data and stops at 1 Jan.
            Assert.Equal({#1/5/2024#, #1/3/2024#, #1/1/2024#}, starts)
        End Using
    End Sub
End Class
