''' <summary>
''' Tests the Company form's grid, detail tabs, column sorting, portfolio filter, annual report
''' picture and saved column settings. Shown fills eod, arcdata and pfsdb with three companies,
''' their reports and prices and one portfolio script, then opens the form. Each test picks sectors
''' or companies and asserts on the list views, labels and chart. The last test saves options in one
''' form and checks that a new form restores them.
''' </summary>
Public Class CompanyTests

    ' Two banks and a cement company; CITYBANK is the one portfolio script. Options start all unchecked.
    Private Shared Function Shown() As Company
        TestDb.Reset("eod", "arcdata", "pfsdb")
        TestDb.Exec("eod", "INSERT INTO sector (secid, bseg) VALUES (1, 'Bank'), (2, 'Cement')")
        TestDb.Exec("eod", "INSERT INTO company (cname, fname, secid, fv, aeps, eps, securities, auc, agm) VALUES " &
            "('ABBANK', 'AB Bank Ltd', 1, 10, 4, 5, 250000000, 1250, ?), ('CITYBANK', 'City Bank Ltd', 1, 10, 5, 5, 0, 0, ?), ('HCEM', 'Cement', 2, 10, 1, 1, 0, 0, ?)",
            #3/15/2024#, #3/15/2024#, #3/15/2024#)
        TestDb.Exec("eod", "INSERT INTO dse (code, dt, cp) VALUES ('ABBANK', ?, 40), ('CITYBANK', ?, 9), ('HCEM', ?, 50)", #5/2/2024#, #5/2/2024#, #5/2/2024#)
        TestDb.Exec("eod", "INSERT INTO financialreport (yr, cname, coeps) VALUES ('2022', 'ABBANK', 3), ('2023', 'ABBANK', 5)")
        TestDb.Exec("eod", "INSERT INTO quarterlyreport (yr, cname, q1eps, q2eps) VALUES ('2023', 'ABBANK', 1, 2), ('2022', 'ABBANK', 1, -1)")
        For d = 1 To 5
            TestDb.Exec("arcdata", "INSERT INTO dse (code, dt, op, hp, lp, cp, vol) VALUES ('ABBANK', ?, 38, 41, 37, ?, 1000)", New Date(2024, 4, 25 + d), 38 + d)
        Next
        TestDb.Exec("pfsdb", "INSERT INTO pfscripts (scripts) VALUES ('CITYBANK')")
        TestDb.Exec("pfsdb", "UPDATE options SET dt = ?", #5/2/2024#)
        Dim f As New Company()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub SectorListsItsCompaniesAndFillsTheColouredGrid()
        Using f = Shown()
            Assert.Equal(New Object() {"Bank", "Cement"}, f.ListBox2.Items.Cast(Of Object).ToArray())
            f.ListBox2.SelectedIndex = 0
            Assert.Equal(New Object() {"ABBANK", "CITYBANK"}, f.ListBox1.Items.Cast(Of Object).ToArray())
            ' order by fv, then price / annual EPS: CITYBANK (1.8) before ABBANK (10)
            Dim ab = f.lvcdata.Items(1)
            Assert.Equal("CITYBANK", f.lvcdata.Items(0).Text)
            ' For ABBANK, price 40 over annual EPS 4 gives 10.00 in SubItems(16), and 40 over EPS
            ' 5 gives 8.00 in SubItems(17).
            Assert.Equal({"ABBANK", "10", "40", "10.00", "8.00", "25.000", "125"},
                         {ab.Text, ab.SubItems(1).Text, ab.SubItems(2).Text, ab.SubItems(16).Text, ab.SubItems(17).Text, ab.SubItems(20).Text, ab.SubItems(21).Text})
            Assert.Equal(Drawing.Color.DarkOrchid, ab.SubItems(1).ForeColor)
            Assert.Equal(Drawing.Color.Blue, ab.SubItems(9).ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub CompanyShowsReportsDetailsAndChart()
        Using f = Shown()
            f.ListBox2.SelectedIndex = 0
            f.lvcdata.Items(1).Selected = True
            ' The financialreport rows go in 2022 first, yet lvfp lists 2023 first.
            Assert.Equal({"2023", "2022"}, f.lvfp.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            ' The 2023 quarter row (Q1 1, Q2 2) is marked LawnGreen in SubItems(2); the 2022 row
            ' (Q1 1, Q2 -1) is not.
            Assert.Equal(Drawing.Color.LawnGreen, f.lvqr.Items(0).SubItems(2).BackColor)
            Assert.NotEqual(Drawing.Color.LawnGreen, f.lvqr.Items(1).SubItems(2).BackColor)
            ' pe is 40/5 and ape is 40/4; the AGM date is shown as dd-MMM-yy.
            Assert.Equal({"AB Bank Ltd", "Bank", "8.00", "10.00", "40.00", "15-Mar-24"}, {f.fname.Text, f.bseg.Text, f.pe.Text, f.ape.Text, f.mp.Text, f.agm.Text})
            Assert.Equal(5, f.StockChartX1.RecordCount)
            ' ABBANK's arcdata closes are 38+d for 26 to 30 April, so the fifth record is 43.
            Assert.Equal(43.0, f.StockChartX1.GetValue("ABBANK.close", 5))
            f.ListBox1.SelectedIndex = 1
            ' Picking CITYBANK switches to tab 1 and empties the grid, while the detail labels
            ' follow the new company.
            Assert.Equal({"1", "0", "City Bank Ltd"}, {f.TabControl1.SelectedIndex.ToString, f.lvcdata.Items.Count.ToString, f.fname.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ColumnClickSortsByValueAscendingThenDescending()
        Using f = Shown()
            f.ListBox2.SelectedIndex = 0
            ' ListView's OnColumnClick is protected, so the column click is raised by reflection.
            Dim click = Sub(c As Integer) GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lvcdata, {New ColumnClickEventArgs(c)})
            click(2)
            ' The first click on MP sorts ascending and marks the header with '> ': CITYBANK (9)
            ' comes before ABBANK (40).
            Assert.Equal({"> MP", "CITYBANK"}, {f.lvcdata.Columns(2).Text, f.lvcdata.Items(0).Text})
            click(2)
            ' A second click on the same column reverses the order and changes the marker to '< '.
            Assert.Equal({"< MP", "ABBANK"}, {f.lvcdata.Columns(2).Text, f.lvcdata.Items(0).Text})
            click(0)
            ' Another column takes the marker and sorts ascending by name, and MP's header loses
            ' its marker.
            Assert.Equal({"MP", "> Script", "ABBANK"}, {f.lvcdata.Columns(2).Text, f.lvcdata.Columns(0).Text, f.lvcdata.Items(0).Text})
        End Using
    End Sub

    <Fact>
    Public Sub PortfolioSharesListsOnlyThePortfolioScripts()
        Using f = Shown()
            f.pfshares.Checked = True
            ' No sector is picked; the list holds only pfscripts' CITYBANK.
            Assert.Equal({"CITYBANK"}, f.lvcdata.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AnnualReportAndChartShowTheCompanyPickedBeforeTheSector()
        Using f = Shown()
            ' Both rows get the same PNG, so the picture cannot tell ABBANK from HCEM; the symbol
            ' check and the null case below can.
            Using bmp As New Drawing.Bitmap(2, 2), ms As New IO.MemoryStream()
                bmp.SetPixel(0, 0, Drawing.Color.Red)
                bmp.Save(ms, Drawing.Imaging.ImageFormat.Png)
                TestDb.Exec("eod", "INSERT INTO annualreport (cname, cpic) VALUES ('ABBANK', ?), ('HCEM', ?)", ms.ToArray(), ms.ToArray())
            End Using
            f.ListBox2.SelectedIndex = 0
            f.ListBox1.SelectedIndex = 0   ' ABBANK
            f.ListBox2.SelectedIndex = 1
            f.TabControl1.SelectedIndex = 3   ' Annual Report
            Assert.Equal(Drawing.Color.Red.ToArgb(), CType(f.DBPix1.Image, Drawing.Bitmap).GetPixel(0, 0).ToArgb())
            Assert.Equal({"ABBANK", "5", "43"}, {f.StockChartX1.Symbol, f.StockChartX1.RecordCount.ToString, f.StockChartX1.GetValue("ABBANK.close", 5).ToString})
            f.ListBox2.SelectedIndex = 0
            f.ListBox1.SelectedIndex = 1   ' CITYBANK has none
            f.ListBox2.SelectedIndex = 1
            ' CITYBANK has no annualreport row, so no picture is shown, although HCEM in the
            ' selected sector has one.
            Assert.Null(f.DBPix1.Image)
        End Using
    End Sub

    <Fact>
    Public Sub SavedSettingsShowTheirColumnsNextTime()
        Using f = Shown()
            ' With every option unchecked and no sector picked, the grid has no columns.
            Assert.Equal(0, f.lvcdata.Columns.Count)
            f.chkfv.Checked = True : f.chkq1eps.Checked = True
            f.btnUpdate.PerformClick()
        End Using
        Assert.Equal(1L, CLng(TestDb.Exec("pfsdb", "SELECT fv FROM options")))
        Using f As New Company()
            f.Show()
            Assert.True(f.chkfv.Checked And f.chkq1eps.Checked And Not f.chkmp.Checked)
            f.ListBox2.SelectedIndex = 0
            ' Column 0 (Script) is 120 wide, column 1 (fv, checked) is 50 and column 2 (MP,
            ' unchecked) is 0.
            Assert.Equal({120, 50, 0, 50, 50, 50, 0}, f.lvcdata.Columns.Cast(Of ColumnHeader).Take(7).Select(Function(c) c.Width).ToArray())
        End Using
    End Sub
End Class
