''' <summary>
''' Checks the pricedata form: each year option fills the code list from that year's table in strdb,
''' while the 2009 option reads arcdata's dse, and picking a code lists its rows newest first with
''' dates as dd-MMM-yy.
''' </summary>
Public Class PricedataTests

    <Fact>
    Public Sub AYearListsItsCodesAndACodeItsPricesNewestFirst()
        TestDb.Reset("strdb", "arcdata")
        TestDb.Exec("strdb", "INSERT INTO dse1998 (code, dt, cp) VALUES ('OLD', ?, 5)", #1/4/1998#)
        For d = 3 To 5
            TestDb.Exec("strdb", "INSERT INTO dse2005 VALUES ('ACI', ?, 1, 2, 1, ?, 0, 3, 4, 5)", New Date(2005, 1, d), 100 + d)
        Next
        TestDb.Exec("strdb", "INSERT INTO dse2005 (code, dt, cp) VALUES ('BATBC', ?, 500)", #1/3/2005#)
        TestDb.Exec("arcdata", "INSERT INTO dse VALUES ('GP', ?, 1, 2, 1, 300, -1.5, 3, 4, 5), ('GP', ?, 1, 2, 1, 310, 3.33, 3, 4, 5)", #3/4/2024#, #3/5/2024#)
        Using f As New pricedata()
            f.Show()
            ' At load the 1998 table is shown, with its one code.
            Assert.Equal({"OLD"}, f.ListBox1.Items.Cast(Of String))
            f.pricedata2005.Checked = True
            Assert.Equal({"ACI", "BATBC"}, f.ListBox1.Items.Cast(Of String))
            f.ListBox1.SelectedIndex = 0
            Assert.Equal({"05-Jan-05:105", "04-Jan-05:104", "03-Jan-05:103"}, f.lvpricedata.Items.Cast(Of ListViewItem).Select(Function(r) r.Text & ":" & r.SubItems(5).Text))
            f.pricedata2009.Checked = True
            Assert.Equal({"GP"}, f.ListBox1.Items.Cast(Of String))
            f.ListBox1.SelectedIndex = 0
            ' For the archive's rows, column 6 holds the change, -1.5 and 3.33 here.
            Assert.Equal({"05-Mar-24:3.33", "04-Mar-24:-1.5"}, f.lvpricedata.Items.Cast(Of ListViewItem).Select(Function(r) r.Text & ":" & r.SubItems(6).Text))
            f.DateTimePicker1.Value = #3/5/2024#
            ' Clearing the code and picking it again refills the list under the new date, which
            ' drops the 4 March row.
            f.ListBox1.SelectedIndex = -1
            f.ListBox1.SelectedIndex = 0
            Assert.Equal({"05-Mar-24"}, f.lvpricedata.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
        End Using
    End Sub
End Class
