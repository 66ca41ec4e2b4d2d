' Fills the company form's financial lists, its detail text boxes and its picture, and loads and
' saves a set of option checkboxes. FillFP and FillQR take a SQL string built by the caller. They
' rebuild their list's columns, add one item per row from the GetEodConnection database, and then
' colour the cells by position. FillTextBox runs a query into the detail text boxes, and
' clearfield blanks those boxes before and between rows. CallOptions and btnUpdate_Click read and
' write the same seventeen checkbox columns of the options table through GetPfsDbConnection.
Partial Class Company
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The query must return columns named yr, cname, coeps, ieoeps, rcoeps, rieoeps, nav, rnav,
    ''' conpat, ieonpat, cope, ieope, div and divyield. A missing name throws inside the loop, the
    ''' empty catches swallow it, and the list keeps only the rows added before the failure.
    ''' </summary>
    Sub FillFP(ByVal sqlstring As String)
        lvfp.Items.Clear()
        ' Columns are cleared and re-added on every call, so the header always matches the
        ' fourteen values each row adds, whatever was shown before.
        lvfp.Columns.Clear()
        lvfp.Columns.Add("Year", 40, HorizontalAlignment.Left)
        lvfp.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvfp.Columns.Add("EPS.Cont", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.IncExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.ResCont.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.ResIncExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("NAV", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("Res.NAV", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("NPATCont.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("NPATInc.ExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("ContPE.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("PE.IncExtraOrd.", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("Div", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("DivYield", 60, HorizontalAlignment.Right)

        Dim c As OleDb.OleDbConnection = GetEodConnection()
        Dim drder As OleDb.OleDbDataReader
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = c
        cmd.CommandText = sqlstring
        ' ExecuteReader is outside the main Try, so a failing query reaches the caller instead of
        ' the empty catches below.
        Try
            drder = cmd.ExecuteReader
        Catch
            c.Dispose()
            Throw
        End Try

        Try
            While drder.Read()
                ' The year becomes the item text, which is sub-item 0. A null field becomes an
                ' empty cell, because DBNull.ToString returns an empty string.
                Dim itemx As New ListViewItem(drder.Item("yr").ToString)
                itemx.SubItems.Add(drder.Item("cname").ToString)
                itemx.SubItems.Add(drder.Item("coeps").ToString)
                itemx.SubItems.Add(drder.Item("ieoeps").ToString)
                itemx.SubItems.Add(drder.Item("rcoeps").ToString)
                itemx.SubItems.Add(drder.Item("rieoeps").ToString)
                itemx.SubItems.Add(drder.Item("nav").ToString)
                itemx.SubItems.Add(drder.Item("rnav").ToString)
                itemx.SubItems.Add(drder.Item("conpat").ToString)
                itemx.SubItems.Add(drder.Item("ieonpat").ToString)
                itemx.SubItems.Add(drder.Item("cope").ToString)
                itemx.SubItems.Add(drder.Item("ieope").ToString)
                itemx.SubItems.Add(drder.Item("div").ToString)
                itemx.SubItems.Add(drder.Item("divyield").ToString)
                lvfp.Items.Add(itemx)
            End While

            drder.Close()
            c.Close()
            c.Dispose()

            ' Colouring runs after all rows are loaded. Sub-item indexes follow the column order
            ' above, so 0 is Year and 13 is DivYield.
            For x As Integer = 0 To lvfp.Items.Count - 1
                ' While this stays True, every cell uses the item's own colours, and the per-cell
                ' ForeColor values below would not show.
                lvfp.Items(x).UseItemStyleForSubItems = False
                lvfp.Items(x).SubItems(0).ForeColor = Color.CornflowerBlue
                lvfp.Items(x).SubItems(1).ForeColor = Color.CadetBlue
                lvfp.Items(x).SubItems(2).ForeColor = Color.Chocolate
                lvfp.Items(x).SubItems(3).ForeColor = Color.CadetBlue
                lvfp.Items(x).SubItems(4).ForeColor = Color.Chocolate
                lvfp.Items(x).SubItems(5).ForeColor = Color.Chocolate
                lvfp.Items(x).SubItems(6).ForeColor = Color.Chocolate
                lvfp.Items(x).SubItems(7).ForeColor = Color.Chocolate
                lvfp.Items(x).SubItems(8).ForeColor = Color.CadetBlue
                lvfp.Items(x).SubItems(9).ForeColor = Color.Coral
                lvfp.Items(x).SubItems(10).ForeColor = Color.Chocolate
                lvfp.Items(x).SubItems(11).ForeColor = Color.Chocolate
                lvfp.Items(x).SubItems(12).ForeColor = Color.CadetBlue
                lvfp.Items(x).SubItems(13).ForeColor = Color.DarkSalmon
            Next
        Catch oleex As OleDb.OleDbException

        Catch ex As Exception

        Finally
            drder.Close()
            c.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' The query must return yr, cname, q1eps, q2eps, q2epscum, q3eps, q3epscum, q4eps and
    ''' q4epscum. The cum columns fill the 6-, 9- and 12-month headers, and the others fill the
    ''' single-quarter headers.
    ''' </summary>
    Sub FillQR(ByVal sqlstring As String)
        lvqr.Items.Clear()
        lvqr.Columns.Clear()
        lvqr.Columns.Add("Year", 60, HorizontalAlignment.Left)
        lvqr.Columns.Add("Script", 100, HorizontalAlignment.Left)
        lvqr.Columns.Add("Q1EPS", 80, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q2EPS", 80, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q2EPS(6Months)", 120, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q3EPS", 80, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q3EPS(9Months)", 120, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q4EPS", 80, HorizontalAlignment.Right)
        lvqr.Columns.Add("Q4EPS(12Months)", 120, HorizontalAlignment.Right)

        Dim c As OleDb.OleDbConnection = GetEodConnection()
        Dim drder As OleDb.OleDbDataReader
        Dim cmd As New OleDb.OleDbCommand

        cmd.Connection = c
        cmd.CommandText = sqlstring
        Try
            drder = cmd.ExecuteReader
        Catch
            c.Dispose()
            Throw
        End Try
        Try
            While drder.Read()
                Dim itemx As New ListViewItem(drder.Item("yr").ToString)
                itemx.SubItems.Add(drder.Item("cname").ToString)
                itemx.SubItems.Add(drder.Item("q1eps").ToString)
                itemx.SubItems.Add(drder.Item("q2eps").ToString)
                itemx.SubItems.Add(drder.Item("q2epscum").ToString)
                itemx.SubItems.Add(drder.Item("q3eps").ToString)
                itemx.SubItems.Add(drder.Item("q3epscum").ToString)
                itemx.SubItems.Add(drder.Item("q4eps").ToString)
                itemx.SubItems.Add(drder.Item("q4epscum").ToString)
                lvqr.Items.Add(itemx)
            End While

            drder.Close()
            c.Close()
            c.Dispose()

            ' Only rows whose Q2 EPS is a positive number are marked. Those rows get a blue year
            ' and green backgrounds on the four single-quarter cells (indexes 2, 3, 5 and 7),
            ' while the cumulative cells at 4, 6 and 8 keep their default look.
            For x As Integer = 0 To lvqr.Items.Count - 1
                lvqr.Items(x).UseItemStyleForSubItems = False
                ' The test reads sub-item 3, which is Q2EPS. A blank cell from a null value does
                ' not parse as a number, so that row is left uncoloured.
                Dim q2 As Double
                ' TryParse uses the current culture. Text "1.25" gives 1.25 and the row is
                ' highlighted, while "0" or "-0.40" parse but fail the > 0 test, so those rows
                ' stay plain.
                If (Double.TryParse(lvqr.Items(x).SubItems(3).Text, q2) AndAlso q2 > 0) Then
                    lvqr.Items(x).SubItems(0).ForeColor = Color.Blue
                    lvqr.Items(x).SubItems(2).BackColor = Color.LawnGreen
                    lvqr.Items(x).SubItems(3).BackColor = Color.LawnGreen
                    lvqr.Items(x).SubItems(5).BackColor = Color.LawnGreen
                    lvqr.Items(x).SubItems(7).BackColor = Color.LawnGreen
                End If
            Next

        Catch oleex As OleDb.OleDbException

        Catch ex As Exception

        Finally
            drder.Close()
            c.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Every item in lvcdata must already have at least 25 sub-items, or the indexing throws.
    ''' Sub-items 4 and 5 are skipped and keep the list's default colour.
    ''' </summary>
    Private Sub FormatList()
        For x As Integer = 0 To lvcdata.Items.Count - 1
            ' Cleared first so that the individual ForeColor settings below take effect instead of
            ' the item-wide style.
            lvcdata.Items(x).UseItemStyleForSubItems = False
            lvcdata.Items(x).SubItems(0).ForeColor = Color.CadetBlue
            lvcdata.Items(x).SubItems(1).ForeColor = Color.DarkOrchid
            lvcdata.Items(x).SubItems(2).ForeColor = Color.Chocolate
            lvcdata.Items(x).SubItems(3).ForeColor = Color.CadetBlue
            lvcdata.Items(x).SubItems(6).ForeColor = Color.Chocolate
            lvcdata.Items(x).SubItems(7).ForeColor = Color.Chocolate
            lvcdata.Items(x).SubItems(8).ForeColor = Color.CadetBlue
            lvcdata.Items(x).SubItems(9).ForeColor = Color.Blue
            lvcdata.Items(x).SubItems(10).ForeColor = Color.Chocolate
            lvcdata.Items(x).SubItems(11).ForeColor = Color.CadetBlue
            lvcdata.Items(x).SubItems(12).ForeColor = Color.Chocolate
            lvcdata.Items(x).SubItems(13).ForeColor = Color.Blue
            lvcdata.Items(x).SubItems(14).ForeColor = Color.CadetBlue
            lvcdata.Items(x).SubItems(15).ForeColor = Color.Chocolate
            lvcdata.Items(x).SubItems(16).ForeColor = Color.CadetBlue
            lvcdata.Items(x).SubItems(17).ForeColor = Color.Chocolate
            lvcdata.Items(x).SubItems(18).ForeColor = Color.CadetBlue
            lvcdata.Items(x).SubItems(19).ForeColor = Color.Chocolate
            lvcdata.Items(x).SubItems(20).ForeColor = Color.Blue
            lvcdata.Items(x).SubItems(21).ForeColor = Color.CadetBlue
            lvcdata.Items(x).SubItems(22).ForeColor = Color.Chocolate
            lvcdata.Items(x).SubItems(23).ForeColor = Color.CadetBlue
            lvcdata.Items(x).SubItems(24).ForeColor = Color.Chocolate
        Next
    End Sub

    ''' <summary>
    ''' Saves each checkbox's state and shows a message box if the save fails. CallOptions reads the
    ''' same columns back into the checkboxes.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim cmd As OleDb.OleDbCommand
        Dim c As OleDb.OleDbConnection
        Dim drder As OleDb.OleDbDataReader
        Try
            c = GetPfsDbConnection()
            ' In Visual Basic, joining a CheckState with & writes its numeric value, so Unchecked
            ' is stored as 0, Checked as 1 and Indeterminate as 2. The statement has no WHERE
            ' clause, so every row in options receives the same values.
            cmd = New OleDb.OleDbCommand("Update options set fv= '" & chkfv.CheckState & "', mp= '" & chkmp.CheckState & "', q1eps= '" & chkq1eps.CheckState & "', hyeps= '" & chkhyeps.CheckState & "', q3eps= '" & chkq3eps.CheckState & "', yeps= '" & chkyeps.CheckState & "', ape= '" & chkape.CheckState & "', pe= '" & chkpe.CheckState & "', nav= '" & chknav.CheckState & "', nocf= '" & chknocf.CheckState & "', securities= '" & chksecurities.CheckState & "', sppub= '" & chksppub.CheckState & "', spdir= '" & chkspdir.CheckState & "', spins= '" & chkspins.CheckState & "', auc= '" & chkauc.CheckState & "', puc= '" & chkpuc.CheckState & "', scriptbox= '" & chkscriptbox.CheckState & "'", c)
            ' ExecuteReader still executes the UPDATE. The reader it returns only needs closing,
            ' which the Finally block does.
            drder = cmd.ExecuteReader
        Catch oleex As OleDb.OleDbException
            MessageBox.Show("The options could not be saved." & vbCrLf & oleex.Message)
        Catch ex As Exception
            MessageBox.Show("The options could not be saved." & vbCrLf & ex.Message)
        Finally
            ' Both null checks cover a failure that happens before the connection or the reader
            ' was assigned.
            If drder IsNot Nothing Then drder.Close()
            If c IsNot Nothing Then c.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the stored option values into the seventeen checkboxes. Each row read overwrites
    ''' every box, so if the table holds several rows, the last one decides.
    ''' </summary>
    Private Sub CallOptions()
        Dim cmd As OleDb.OleDbCommand
        Dim c As OleDb.OleDbConnection = GetPfsDbConnection()
        cmd = New OleDb.OleDbCommand("SELECT * FROM options", c)
        Dim drder As OleDb.OleDbDataReader
        ' This call sits outside the Try block, so a failing query or connection error propagates
        ' to the caller.
        drder = cmd.ExecuteReader
        Try
            While drder.Read()
                ' The Object-to-Boolean conversion is late-bound: a stored 0 gives False and 1
                ' gives True. A null or unconvertible value throws, the silent catch below ends
                ' the loop, and the remaining boxes keep their previous state.
                chkfv.Checked = drder.Item("fv")
                chkmp.Checked = drder.Item("mp")
                chkq1eps.Checked = drder.Item("q1eps")
                chkhyeps.Checked = drder.Item("hyeps")
                chkq3eps.Checked = drder.Item("q3eps")
                chkyeps.Checked = drder.Item("yeps")
                chkape.Checked = drder.Item("ape")
                chkpe.Checked = drder.Item("pe")
                chknav.Checked = drder.Item("nav")
                chknocf.Checked = drder.Item("nocf")
                chksecurities.Checked = drder.Item("securities")
                chkauc.Checked = drder.Item("auc")
                chkpuc.Checked = drder.Item("puc")
                chksppub.Checked = drder.Item("sppub")
                chkspdir.Checked = drder.Item("spdir")
                chkspins.Checked = drder.Item("spins")
                chkscriptbox.Checked = drder.Item("scriptbox")
            End While

            drder.Close()
            c.Close()
            c.Dispose()
        Catch oleex As OleDb.OleDbException
        Catch ex As Exception
        Finally
            drder.Close()
            c.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the company's picture from the cpic column of annualreport, matched on cname. It
    ''' returns Nothing when no row matches, or when the bytes cannot be read as an image, in which
    ''' case the error is also shown. Only the first matching row is used, and imageName is never
    ''' changed.
    ''' </summary>
    Public Function GetImageFromDB(ByRef imageName As String) As Bitmap
        Dim cn As OleDb.OleDbConnection = GetEodConnection()
        Dim command As OleDb.OleDbCommand = cn.CreateCommand()
        command.CommandText = "SELECT cpic FROM annualreport where cname = ?"
        ' OLE DB matches "?" placeholders by position, not by name.
        command.Parameters.AddWithValue("?", imageName)
        Dim dataread As OleDb.OleDbDataReader = command.ExecuteReader()

        If dataread.Read Then
            Try
                ' A null cpic fails this cast. The catch below then shows the message and returns
                ' Nothing.
                Dim buffer() As Byte = CType(dataread(0), Byte())
                Dim stream As New IO.MemoryStream(buffer)
                Dim src As New Bitmap(stream)
                ' A Bitmap built from a stream needs that stream to stay open for the Bitmap's
                ' whole life. Copying into a new Bitmap lets the source image and the memory
                ' stream be released right away while img remains usable.
                Dim img As New Bitmap(src)
                src.Dispose()
                stream.Close()

                ' The Finally block still runs after this Return, so the reader, command and
                ' connection are released on success too.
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
            ' A company with no stored picture leaves the box empty.
            dataread.Close()
            cn.Close()
            command.Dispose()
            cn.Dispose()
        End If
        ' Reached only through the Else branch; the Try branch always returns on its own.
        Return Nothing
    End Function

    ''' <summary>
    ''' Loads one company's details into the text boxes from a caller-built query. Blank fields come
    ''' from nulls, from a query that returns no rows, or from a read that failed partway, since
    ''' errors inside the loop are swallowed.
    ''' </summary>
    Sub FillTextBox(ByVal Sqlstring As String)
        ' Clearing before the query means that an empty result leaves blank boxes rather than the
        ' previous company's values.
        clearfield()
        Dim c As OleDb.OleDbConnection = GetEodConnection()
        Dim drder As OleDb.OleDbDataReader
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = c
        cmd.CommandText = Sqlstring
        ' This call sits outside the Try block, so a bad query reaches the caller. It also leaves
        ' the earlier cleared fields blank.
        drder = cmd.ExecuteReader
        Try
            While drder.Read()
                ' Each row starts from blank boxes, so with several rows the last one fills the
                ' form.
                clearfield()

                ' Every field is tested for DBNull first. Converting DBNull to a String for Text
                ' throws, and the swallowed error would leave all later fields empty.
                If drder.Item("bseg") Is System.DBNull.Value Then
                    bseg.Text = String.Empty
                Else
                    bseg.Text = drder.Item("bseg")
                End If

                If (drder.Item("pe") Is System.DBNull.Value) Then
                    pe.Text = String.Empty
                Else
                    ' Prices and ratios always show two decimals. For example, 12.5 displays as
                    ' "12.50" and 7 as "7.00".
                    pe.Text = Format(drder.Item("pe"), "0.00")
                End If

                If (drder.Item("ape") Is System.DBNull.Value) Then
                    ape.Text = String.Empty
                Else
                    ape.Text = Format(drder.Item("ape"), "0.00")
                End If

                If (drder.Item("mp") Is System.DBNull.Value) Then
                    mp.Text = String.Empty
                Else
                    mp.Text = Format(drder.Item("mp"), "0.00")
                End If

                If drder.Item("fname") Is System.DBNull.Value Then
                    fname.Text = String.Empty
                Else
                    fname.Text = drder.Item("fname")
                End If

                If drder.Item("q1eps") Is System.DBNull.Value Then
                    q1eps.Text = String.Empty
                Else
                    ' Fields without a Format call are converted implicitly and appear in the
                    ' default text form of their stored value.
                    q1eps.Text = drder.Item("q1eps")
                End If

                If drder.Item("lq1eps") Is System.DBNull.Value Then
                    lq1eps.Text = String.Empty
                Else
                    lq1eps.Text = drder.Item("lq1eps")
                End If

                If drder.Item("q1end") Is System.DBNull.Value Then
                    q1end.Text = String.Empty
                Else
                    q1end.Text = drder.Item("q1end")
                End If

                If drder.Item("hyeps") Is System.DBNull.Value Then
                    hyeps.Text = String.Empty
                Else
                    hyeps.Text = drder.Item("hyeps")
                End If

                If drder.Item("lhyeps") Is System.DBNull.Value Then
                    lhyeps.Text = String.Empty
                Else
                    lhyeps.Text = drder.Item("lhyeps")
                End If

                If drder.Item("hyend") Is System.DBNull.Value Then
                    hyend.Text = String.Empty
                Else
                    hyend.Text = drder.Item("hyend")
                End If

                If drder.Item("q3eps") Is System.DBNull.Value Then
                    q3eps.Text = String.Empty
                Else
                    q3eps.Text = drder.Item("q3eps")
                End If

                If drder.Item("lq3eps") Is System.DBNull.Value Then
                    lq3eps.Text = String.Empty
                Else
                    lq3eps.Text = drder.Item("lq3eps")
                End If

                If drder.Item("q3end") Is System.DBNull.Value Then
                    q3end.Text = String.Empty
                Else
                    q3end.Text = drder.Item("q3end")
                End If

                If drder.Item("eps") Is System.DBNull.Value Then
                    eps.Text = String.Empty
                Else
                    eps.Text = drder.Item("eps")
                End If

                If drder.Item("lyeps") Is System.DBNull.Value Then
                    lyeps.Text = String.Empty
                Else
                    lyeps.Text = drder.Item("lyeps")
                End If

                If drder.Item("yend") Is System.DBNull.Value Then
                    yend.Text = String.Empty
                Else
                    yend.Text = drder.Item("yend")
                End If

                If drder.Item("nav") Is System.DBNull.Value Then
                    nav.Text = String.Empty
                Else
                    nav.Text = drder.Item("nav")
                End If

                If drder.Item("npat") Is System.DBNull.Value Then
                    npat.Text = String.Empty
                Else
                    npat.Text = drder.Item("npat")
                End If

                If drder.Item("nocf") Is System.DBNull.Value Then
                    nocf.Text = String.Empty
                Else
                    nocf.Text = drder.Item("nocf")
                End If

                If drder.Item("auc") Is System.DBNull.Value Then
                    auc.Text = String.Empty
                Else
                    auc.Text = drder.Item("auc")
                End If

                If drder.Item("puc") Is System.DBNull.Value Then
                    puc.Text = String.Empty
                Else
                    puc.Text = drder.Item("puc")
                End If

                If drder.Item("fv") Is System.DBNull.Value Then
                    fv.Text = String.Empty
                Else
                    fv.Text = drder.Item("fv")
                End If

                If drder.Item("mktlot") Is System.DBNull.Value Then
                    mktlot.Text = String.Empty
                Else
                    mktlot.Text = drder.Item("mktlot")
                End If

                If drder.Item("category") Is System.DBNull.Value Then
                    category.Text = String.Empty
                Else
                    category.Text = drder.Item("category")
                End If

                ' The column name differs from the box: lstyr fills listedyr, and further down
                ' fcashdiv fills cashdiv.
                If drder.Item("lstyr") Is System.DBNull.Value Then
                    listedyr.Text = String.Empty
                Else
                    listedyr.Text = drder.Item("lstyr")
                End If

                If drder.Item("securities") Is System.DBNull.Value Then
                    securities.Text = String.Empty
                Else
                    securities.Text = drder.Item("securities")
                End If

                If drder.Item("spdir") Is System.DBNull.Value Then
                    spdir.Text = String.Empty
                Else
                    spdir.Text = drder.Item("spdir")
                End If

                If drder.Item("spgovt") Is System.DBNull.Value Then
                    spgovt.Text = String.Empty
                Else
                    spgovt.Text = drder.Item("spgovt")
                End If

                If drder.Item("spins") Is System.DBNull.Value Then
                    spins.Text = String.Empty
                Else
                    spins.Text = drder.Item("spins")
                End If

                If drder.Item("spfrgn") Is System.DBNull.Value Then
                    spfrgn.Text = String.Empty
                Else
                    spfrgn.Text = drder.Item("spfrgn")
                End If

                If drder.Item("sppub") Is System.DBNull.Value Then
                    sppub.Text = String.Empty
                Else
                    sppub.Text = drder.Item("sppub")
                End If

                If drder.Item("stockdiv") Is System.DBNull.Value Then
                    stockdiv.Text = String.Empty
                Else
                    stockdiv.Text = drder.Item("stockdiv")
                End If

                If drder.Item("fcashdiv") Is System.DBNull.Value Then
                    cashdiv.Text = String.Empty
                Else
                    cashdiv.Text = drder.Item("fcashdiv")
                End If

                If drder.Item("icashdiv") Is System.DBNull.Value Then
                    icashdiv.Text = String.Empty
                Else
                    ' The value is already text before Format runs, and an empty format string
                    ' leaves it as it is, so this shows the plain stored text.
                    icashdiv.Text = Format(drder.Item("icashdiv").ToString(), "")
                End If

                If drder.Item("aeps") Is System.DBNull.Value Then
                    aeps.Text = String.Empty
                Else
                    aeps.Text = drder.Item("aeps")
                End If

                If drder.Item("fdecdt") Is System.DBNull.Value Then
                    fdecdt.Text = String.Empty
                Else
                    ' Dates display as a two-digit day, a three-letter month abbreviation and a
                    ' two-digit year, joined by hyphens.
                    fdecdt.Text = Format(drder.Item("fdecdt"), "dd-MMM-yy")
                End If

                If drder.Item("frecdt") Is System.DBNull.Value Then
                    frecdt.Text = String.Empty
                Else
                    frecdt.Text = Format(drder.Item("frecdt"), "dd-MMM-yy")
                End If

                If drder.Item("agm") Is System.DBNull.Value Then
                    agm.Text = String.Empty
                Else
                    agm.Text = Format(drder.Item("agm"), "dd-MMM-yy")
                End If

                If drder.Item("idecdt") Is System.DBNull.Value Then
                    idecdt.Text = String.Empty
                Else
                    idecdt.Text = Format(drder.Item("idecdt"), "dd-MMM-yy")
                End If

                If drder.Item("irecdt") Is System.DBNull.Value Then
                    irecdt.Text = String.Empty
                Else
                    irecdt.Text = Format(drder.Item("irecdt"), "dd-MMM-yy")
                End If
            End While

            drder.Close()
            c.Close()
            c.Dispose()

        Catch oleex As OleDb.OleDbException
        Catch ex As Exception

        Finally
            drder.Close()
            c.Dispose()
        End Try
    End Sub

    Private Sub btnUpdate_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Empties every text box that FillTextBox writes. A new field added there needs a matching
    ''' Clear here, or it could keep stale text when a query returns no rows.
    ''' </summary>
    Private Sub clearfield()
        DBPix1.Refresh()
        fname.Clear()
        mp.Clear()
        ape.Clear()
        pe.Clear()
        auc.Clear()
        puc.Clear()
        category.Clear()
        securities.Clear()
        mktlot.Clear()
        aeps.Clear()
        nav.Clear()
        nocf.Clear()
        fv.Clear()
        listedyr.Clear()
        npat.Clear()
        q1eps.Clear()
        lq1eps.Clear()
        q1end.Clear()
        hyeps.Clear()
        lhyeps.Clear()
        hyend.Clear()
        q3eps.Clear()
        lq3eps.Clear()
        q3end.Clear()
        eps.Clear()
        lyeps.Clear()
        yend.Clear()
        cashdiv.Clear()
        icashdiv.Clear()
        fdecdt.Clear()
        frecdt.Clear()
        agm.Clear()
        idecdt.Clear()
        irecdt.Clear()
        stockdiv.Clear()
        spdir.Clear()
        spgovt.Clear()
        spfrgn.Clear()
        sppub.Clear()
        spins.Clear()
    End Sub

End Class
