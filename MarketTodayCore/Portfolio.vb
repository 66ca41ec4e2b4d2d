' A Windows Forms window that maximizes itself on load and fills a ledger list and a set of
' account summary text boxes from an Access database read through OleDb. Load runs lvportfolio
' first, which rebuilds the list columns, adds one item per portfolio row, shades the Rate column
' and sizes the list to the form. FillScripts then copies the pfinf values into the text boxes.
' Each read opens its own connection through GetPortfolioConnection. Key handlers move focus
' between the entry text boxes on Tab and Enter.
Imports System.Data.OleDb


Public Class Portfolio

    Public Declare Function GetAsyncKeyState Lib "user32.dll" (ByVal vKey As Integer) As UShort

    ''' <summary>
    ''' The database file must sit in the application's startup folder, and the ACE provider must be
    ''' installed. The connection is opened here, so callers get one that is ready for commands.
    ''' </summary>
    Private Function GetPortfolioConnection() As OleDbConnection
        Dim dbName As String = Application.StartupPath
        dbName += "\pfmdb.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim dbConnectionString As String = _
            "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & dbName

        Dim dbConnection As New OleDbConnection(dbConnectionString)
        dbConnection.Open()

        Return dbConnection
    End Function

    Private Sub Portfolio_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        lvportfolio()
        FillScripts()
    End Sub

    Private Sub lvportfolio()

        ' Both items and columns are cleared, so calling this again rebuilds the list without
        ' duplicate columns.
        lvledger.Items.Clear()
        lvledger.Columns.Clear()

        lvledger.Columns.Add("Date", 120, HorizontalAlignment.Left)
        lvledger.Columns.Add("Script", 120, HorizontalAlignment.Left)
        lvledger.Columns.Add("Volume", 90, HorizontalAlignment.Center)
        lvledger.Columns.Add("Rate", 90, HorizontalAlignment.Center)
        lvledger.Columns.Add("Total Cost", 90, HorizontalAlignment.Right)
        Dim dbConnection As OleDbConnection = GetPortfolioConnection()
        Dim da As New OleDbCommand("SELECT * from portfolio", dbConnection)

        Dim dr As OleDbDataReader = da.ExecuteReader()


        While dr.Read
            ' The dt value is shown as day, short month name and two-digit year.
            Dim viw As New ListViewItem(Format(dr("dt"), "dd-MMM-yy"))
            viw.SubItems.Add(dr("script").ToString)
            viw.SubItems.Add(Format(dr("vol").ToString, ""))
            viw.SubItems.Add(dr("rate").ToString)
            viw.SubItems.Add(dr("tcost").ToString)
            lvledger.Items.Add(viw)
        End While

        Try

        Catch ex As Exception
            dr.Close()
        End Try

        ' A subitem's own BackColor only shows once UseItemStyleForSubItems is False; index 3 is
        ' the Rate column (Date 0, Script 1, Volume 2, Rate 3).
        For i = 0 To lvledger.Items.Count - 1
            lvledger.Items(i).UseItemStyleForSubItems = False
            lvledger.Items(i).SubItems(3).BackColor = Color.Beige
        Next

        ' Runs after the items are added, so the list is sized to the form's width once the load
        ' finishes.
        Call Form_Resize()
    End Sub
    ''' <summary>
    ''' Every pfinf row overwrites the same boxes, so the last row read is the one left on screen. A
    ''' null column blanks its box.
    ''' </summary>
    Private Sub FillScripts()
        Dim dbConnection As OleDbConnection = GetPortfolioConnection()
        Dim da As New OleDbCommand("SELECT * from pfinf", dbConnection)
        Dim dr As OleDbDataReader = da.ExecuteReader()
        While dr.Read
            ' Only deposit and withdraw are formatted to two decimals, so 1500 shows as "1500.00";
            ' the remaining boxes show the value as converted to text.
            If dr("deposit") Is DBNull.Value Then deposit.Text = String.Empty Else deposit.Text = Format(dr("deposit"), "0.00")
            If dr("withdraw") Is DBNull.Value Then withdraw.Text = String.Empty Else withdraw.Text = Format(dr("withdraw"), "0.00")
            If dr("netdeposit") Is DBNull.Value Then netdeposit.Text = String.Empty Else netdeposit.Text = dr("netdeposit")
            If dr("interest") Is DBNull.Value Then interest.Text = String.Empty Else interest.Text = dr("interest")
            If dr("accruedcharges") Is DBNull.Value Then accruedcharges.Text = String.Empty Else accruedcharges.Text = dr("accruedcharges")
            If dr("realized") Is DBNull.Value Then realized.Text = String.Empty Else realized.Text = dr("realized")
            If dr("unrealized") Is DBNull.Value Then unrealized.Text = String.Empty Else unrealized.Text = dr("unrealized")
            If dr("equity") Is DBNull.Value Then equity.Text = String.Empty Else equity.Text = dr("equity")
            If dr("ppower") Is DBNull.Value Then ppower.Text = String.Empty Else ppower.Text = dr("ppower")
            If dr("currbalance") Is DBNull.Value Then currbalance.Text = String.Empty Else currbalance.Text = dr("currbalance")

        End While

        Try

        Catch ex As Exception
            dr.Close()
            dbConnection.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Leaves room for ListBox1 beside the list; for example, a 1200-wide form with a 300-wide
    ''' ListBox1 gives a 900-wide list.
    ''' </summary>
    Private Sub Form_Resize()
        lvledger.Width = Me.Width - (ListBox1.Width)
    End Sub

    ''' <summary>
    ''' Tab swaps focus between TextBox1 and TextBox2, and setting Handled marks the key as
    ''' consumed.
    ''' </summary>
    Private Sub TextBox1_Keydown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown, TextBox2.KeyDown
        If e.KeyCode = Keys.Tab Then
            If sender.Name = "TextBox1" Then
                TextBox2.Focus()
                e.Handled = True
            ElseIf sender.Name = "TextBox2" Then
                TextBox1.Focus()
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TextBox1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress, TextBox3.KeyPress
        ' Enter (character 13) moves focus forward from TextBox1 to TextBox2, TextBox3 and then
        ' TextBox4, and setting Handled marks the key as consumed.
        If e.KeyChar = Chr(13) Then
            If sender.name = "TextBox1" Then
                TextBox2.Focus()
                e.Handled = True
            ElseIf sender.name = "TextBox2" Then
                TextBox3.Focus()
                e.Handled = True
            ElseIf sender.name = "TextBox3" Then
                TextBox4.Focus()
                e.Handled = True
            ElseIf sender.name = "TextBox4" Then
                e.Handled = True
            End If
        End If
    End Sub


End Class
