''' <summary>
''' Seeds two glossary rows with pictures of different sizes and opens the form. It checks the list
''' order and that clicking a row shows that row's picture.
''' </summary>
Public Class fmtpediaTests

    ''' <summary>
    ''' Encodes a blank bitmap as PNG bytes, so the picture's size alone tells the rows apart.
    ''' </summary>
    Private Shared Function Png(width As Integer, height As Integer) As Byte()
        Using b As New Bitmap(width, height), s As New IO.MemoryStream()
            b.Save(s, Imaging.ImageFormat.Png)
            Return s.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub GlossaryListAndTheClickedRowsPicture()
        TestDb.Reset("pediadb")
        TestDb.Exec("pediadb", "INSERT INTO pedia VALUES (1, ?, 'Market', 'Bull', 'Rising prices'), (2, ?, 'Market', 'Bear', 'Falling prices')", Png(30, 20), Png(40, 10))
        Using f As New fmtpedia()
            f.Show()
            ' Bear comes before Bull although its id is 2.
            Assert.Equal({"2 Bear", "1 Bull"}, f.lvmarket.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(2).Text))
            f.lvmarket.Items(1).Selected = True
            ' OnClick is protected, so reflection raises the click after Bull is selected.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lvmarket, {EventArgs.Empty})
            Assert.Equal(New Size(30, 20), f.DBPix1.Image.Size)
        End Using
    End Sub
End Class
