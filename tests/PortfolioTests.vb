''' <summary>
''' Checks the Portfolio form against a seeded pfmdb database: at load it lists the ledger and the
''' account figures, and Enter in an entry box moves the focus to the next box. Press raises a key
''' by calling Control's protected OnKeyPress through reflection.
''' </summary>
Public Class PortfolioTests

    Private Shared Sub Press(box As TextBox, key As Char)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(key)})
    End Sub

    <Fact>
    Public Sub LedgerWithTheRateColouredAndTheAccountFigures()
        TestDb.Reset("pfmdb")
        TestDb.Exec("pfmdb", "INSERT INTO portfolio VALUES (?, 'AAA', 100, 20.5, 2050)", #1/5/2024#)
        TestDb.Exec("pfmdb", "INSERT INTO pfinf (deposit, netdeposit) VALUES (1234.567, 9500)")
        Using f As New Portfolio()
            f.Show()
            Dim row = f.lvledger.Items(0)
            Assert.Equal({"05-Jan-24", "AAA", "100", "20.5", "2050"}, row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
            Assert.Equal(Color.Beige, row.SubItems(3).BackColor)
            ' The deposit of 1234.567 shows rounded to 1234.57, and withdraw stays blank because
            ' the row gives it no value.
            Assert.Equal({"1234.57", "", "9500"}, {f.deposit.Text, f.withdraw.Text, f.netdeposit.Text})
        End Using
    End Sub

    <Fact>
    Public Sub EnterMovesBetweenTheEntryBoxes()
        TestDb.Reset("pfmdb")
        Using f As New Portfolio()
            f.Show()
            f.TextBox1.Focus()
            Press(f.TextBox1, ChrW(13))
            Assert.True(f.TextBox2.Focused)
            Press(f.TextBox3, ChrW(13))
            Assert.True(f.TextBox4.Focused)
        End Using
    End Sub
End Class
