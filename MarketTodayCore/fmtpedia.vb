' Shows records from an Access database table in a list view and, when the user clicks the list or
' presses a key in it, loads the picture stored for the selected record into a picture control.
' Every query opens its own connection through one helper, reads with a data reader and closes
' everything before returning. The load handler maximizes the window, fills the list with the
' newest ids first, then sizes the controls.
Imports System.Data.OleDb
Public Class fmtpedia

    ''' <summary>
    ''' Builds the connection string from the folder the application started in, so the database
    ''' file must sit beside the executable. The connection comes back already open, and the caller
    ''' must close and dispose it.
    ''' </summary>
    Private Function GetFmtPediaConnection() As OleDbConnection
        Dim cnString As String
        Dim strPath As String

        strPath = Application.StartupPath
        strPath = strPath & "\pediadb.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        cnString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strPath


        Dim cn As OleDbConnection = New OleDbConnection(cnString)
        cn.Open()
        Return cn
    End Function


    Private Sub marketneconomy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Dim strsql As String = "SELECT * FROM pedia order by cid desc"
        FillMktEconomyData(strsql)
        ' This runs after the window is maximized, so the sizes are taken from the maximized form.
        Form_Resize()
    End Sub


    Private Sub Form_Resize()
        lvmarket.Width = Me.Width
        ' The list takes the top quarter of the form's height. For example, an 800-pixel form
        ' gives a 200-pixel list and a 600-pixel panel below it.
        lvmarket.Height = (Me.Height / 4) * 1
        lvmarket.Location = New Point(0, 0)
        Panel3.Height = Me.Height - lvmarket.Height
        Panel3.Location = New Point(0, lvmarket.Height)
        Panel3.Width = Me.Width - 75
        DBPix1.Height = 10000
        DBPix1.Width = Panel3.Width
    End Sub

    ''' <summary>
    ''' Rebuilds the columns and rows from scratch for any query that returns cid, ccat, csubcat and
    ''' cdesc columns. The first column holds the id used later to look up the picture.
    ''' </summary>
    Public Sub FillMktEconomyData(ByVal sqlstring As String)
        lvmarket.Items.Clear()
        lvmarket.Columns.Clear()
        lvmarket.Columns.Add("Sl.Content", 50, HorizontalAlignment.Left)
        lvmarket.Columns.Add("Category", 100, HorizontalAlignment.Left)
        lvmarket.Columns.Add("Sub-Category", 200, HorizontalAlignment.Left)
        lvmarket.Columns.Add("Description", 700, HorizontalAlignment.Left)

        Dim cn As OleDbConnection
        cn = GetFmtPediaConnection()
        Dim commandoledb As New OleDb.OleDbCommand

        Dim dataread As OleDbDataReader


        commandoledb.Connection = cn
        commandoledb.CommandText = sqlstring
        ' ExecuteReader sits outside the Try, so a failing query raises to the caller instead of
        ' showing a message box.
        dataread = commandoledb.ExecuteReader

        Try
            Do While dataread.Read

                Dim itemx As New ListViewItem(dataread.Item("cid").ToString)
                itemx.SubItems.Add(dataread.Item("ccat").ToString)
                itemx.SubItems.Add(dataread.Item("csubcat").ToString)
                itemx.SubItems.Add(dataread.Item("cdesc").ToString)
                lvmarket.Items.Add(itemx)

            Loop
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dataread.Close()
            cn.Close()
            commandoledb.Dispose()
            cn.Dispose()
        End Try
    End Sub

    Private Sub lvmarket_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvmarket.Click
        If lvmarket.SelectedItems.Count = 0 Then Exit Sub
        ' SubItems(0) is the item's own text, which is the cid value.
        DBPix1.Image = GetImageFromDB(lvmarket.SelectedItems(0).SubItems(0).Text)
    End Sub

    Private Sub lvmarket_KeyUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvmarket.KeyUp
        If lvmarket.SelectedItems.Count = 0 Then Exit Sub
        DBPix1.Image = GetImageFromDB(lvmarket.SelectedItems(0).SubItems(0).Text)
    End Sub

    Private Sub lvmarket_KeyDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvmarket.KeyDown
        If lvmarket.SelectedItems.Count = 0 Then Exit Sub
        DBPix1.Image = GetImageFromDB(lvmarket.SelectedItems(0).SubItems(0).Text)
    End Sub

    Public Function GetImageFromDB(ByRef imageName As String) As Bitmap
        Dim cn As OleDbConnection
        cn = GetFmtPediaConnection()
        Dim commandoledb As New OleDb.OleDbCommand
        commandoledb.Connection = cn


        Dim command As OleDbCommand = cn.CreateCommand()
        command.CommandText = "SELECT * FROM pedia where cid = ?"
        ' The lookup value is read from the current selection, so a selected item must exist when
        ' this runs.
        command.Parameters.AddWithValue("?", lvmarket.SelectedItems(0).SubItems(0).Text)
        Dim dataread As OleDbDataReader = command.ExecuteReader()


        If dataread.Read Then
            Try
                ' The second column of the row is expected to hold the image bytes. A null or
                ' non-byte value throws here, and the error is shown in a message box.
                Dim buffer() As Byte = CType(dataread(1), Byte())
                Dim stream As New IO.MemoryStream(buffer)
                Dim src As New Bitmap(stream)
                ' Copying into a new bitmap lets the source bitmap and its stream be released,
                ' because a bitmap built from a stream needs that stream to stay open.
                Dim img As New Bitmap(src)
                src.Dispose()
                stream.Close()

                Return img

            Catch ex As Exception

                MessageBox.Show(ex.Message)
                Return Nothing
            Finally
                dataread.Close()
                cn.Close()
                command.Dispose()
                cn.Dispose()
            End Try

        Else
            dataread.Close()
            cn.Close()
            command.Dispose()
            cn.Dispose()
        End If
        ' This line is reached only when no row matches the id.
        Return Nothing
    End Function

    Private Sub lvmarket_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvmarket.SelectedIndexChanged

    End Sub
End Class
