' Sorts list-view rows by column, fills the iload list with script names or company names
' depending on which radio button changed, and charts the company clicked in lvperatio. The sorter
' reads one column's cell text and picks numeric, date or text comparison per pair of items. The
' two radio handlers clear iload, read names in ascending order, and close the reader and
' connection in Finally blocks. The click handler empties the chart and redraws it only after the
' company's data loads.
Imports AxSTOCKCHARTXLib
Imports System.Data.OleDb
Imports STOCKCHARTXLib
Imports System.Windows.Forms


Partial Public Class RealTimeScan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares two ListViewItems by the text of one column; the column and direction are fixed
    ''' when the sorter is built, so changing either needs a new instance.
    ''' </summary>
    Class clsListviewSorter : Implements IComparer
        Private m_ColumnNumber As Integer
        Private m_SortOrder As SortOrder
        Public Sub New(ByVal column_number As Integer, ByVal sort_order As SortOrder)
            m_ColumnNumber = column_number
            m_SortOrder = sort_order
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item_x As ListViewItem = CType(x, ListViewItem)
            Dim item_y As ListViewItem = CType(y, ListViewItem)
            Dim string_x As String
            ' An item with fewer subitems than the column index compares as empty text, which is
            ' neither numeric nor a date, so it falls through to the string comparison.
            If item_x.SubItems.Count <= m_ColumnNumber Then
                string_x = ""
            Else
                string_x = item_x.SubItems(m_ColumnNumber).Text
            End If
            Dim string_y As String
            If item_y.SubItems.Count <= m_ColumnNumber Then
                string_y = ""
            Else
                string_y = item_y.SubItems(m_ColumnNumber).Text
            End If

            If m_SortOrder = SortOrder.Ascending Then
                ' Cells are compared by value only when both parse as numbers: "9" sorts before
                ' "10", where text order would put "10" first. A mixed pair such as "5" and "abc"
                ' drops through to text order.
                If IsNumeric(string_x) And IsNumeric(string_y) Then
                    Return CDbl(string_x).CompareTo(CDbl(string_y))
                ElseIf IsDate(string_x) And IsDate(string_y) Then
                    Dim date_x As DateTime = DateTime.Parse(string_x)
                    Dim date_y As DateTime = DateTime.Parse(string_y)
                    Return date_x.CompareTo(date_y)
                Else
                    Return String.Compare(string_x, string_y)
                End If
            Else
                ' Descending runs the same three tests with the operands swapped, which reverses
                ' each result.
                If IsNumeric(string_x) And IsNumeric(string_y) Then
                    Return CDbl(string_y).CompareTo(CDbl(string_x))
                ElseIf IsDate(string_x) And IsDate(string_y) Then
                    Dim date_x As DateTime = DateTime.Parse(string_x)
                    Dim date_y As DateTime = DateTime.Parse(string_y)
                    Return date_y.CompareTo(date_x)
                Else
                    Return String.Compare(string_y, string_x)
                End If
            End If
        End Function
    End Class
#Region "Shared Data and Variables"
    ' Declare type for temporary save of latest Quote Data

    Private Structure BarData
        Public jDate As Double
        Public OpenPrice As Double
        Public HighPrice As Double
        Public LowPrice As Double
        Public ClosePrice As Double
        Public Volume As Double
    End Structure


#End Region


    Private Sub rdbpfs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbpfs.CheckedChanged
        ' CheckedChanged fires when a button is unchecked as well as checked, so this also runs
        ' when the other option is chosen; clearing first keeps the lists from piling up.
        iload.Items.Clear()
        Dim conn4 As OleDbConnection
        conn4 = GetPfsDBConnection()
        Dim cmmd4 As New OleDbCommand("SELECT scripts FROM pfscripts ORDER BY scripts asc", conn4)
        Dim DBR4 As OleDbDataReader = Nothing

        Try
            DBR4 = cmmd4.ExecuteReader
            Do While DBR4.Read
                iload.Items.Add(DBR4("scripts"))
            Loop
        Finally
            ' The reader is closed only if ExecuteReader returned one, and the connection is
            ' closed even when reading fails.
            If DBR4 IsNot Nothing Then DBR4.Close()
            conn4.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on Click and reads SelectedItems(0), so it depends on an item being selected.
    ''' </summary>
    Private Sub lvperatio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvperatio.Click
        Dim strsql As String = "Select company.*, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, dse.cp as mp" & _
                " from (([MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]) INNER JOIN Dse ON Dse.code = Company.cname)" & _
               " where cname = '" & lvperatio.SelectedItems(0).SubItems(0).Text & "'"
        ' Old series are cleared and removed first so the new company's chart starts empty.
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()

        ' The chart is drawn only when LoadData3 returns True. A ListViewItem's Text is the same
        ' as SubItems(0).Text, so both calls get the same code.
        If Not LoadData3("" & lvperatio.SelectedItems(0).SubItems(0).Text & "") Then
            MsgBox("Couldn't load " & lvperatio.SelectedItems(0).SubItems(0).Text & "", MsgBoxStyle.Exclamation, "Market Today")
        Else : LoadChart3("" & lvperatio.SelectedItems(0).Text & "")
        End If


    End Sub

Private Sub rdball_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdball.CheckedChanged
        iload.Items.Clear()
        Dim conn As OleDbConnection

        conn = GetEodConnection()

        ' Follows the pfscripts handler's pattern but lists every company name from the eod
        ' connection.
        Dim cmmd As New OleDbCommand("SELECT * FROM Company ORDER BY Cname", conn)
        Dim DBR As OleDbDataReader = Nothing

        Try
            DBR = cmmd.ExecuteReader
            Do While DBR.Read
                iload.Items.Add(DBR("cname"))
            Loop
        Finally
            If DBR IsNot Nothing Then DBR.Close()
            conn.Close()
        End Try
    End Sub
End Class
