Imports System.Data.OleDb
''' <summary>
''' Form state is the text boxes plus ListBox1's current text. Loading fills the boxes from the
''' Company row with that name, and saving writes them back to the row with the same name. Each
''' database action gets a new connection from one of the two helpers below instead of keeping one
''' open for the life of the form.
''' </summary>
Public Class UpdateCompanyData
    ''' <summary>
    ''' Returns a connection already opened on eod.mdb in the application folder through the ACE
    ''' 12.0 OLE DB provider, and the caller owns closing it. That provider must be installed for
    ''' the bitness of the running process.
    ''' </summary>
    Private Function GetEodConnection() As OleDbConnection
        Dim workingPath As String = Application.StartupPath
        ' Application.StartupPath has no trailing backslash, hence the leading one here. The
        ' password option rides on the same string after a semicolon, so the connection-string
        ' parser reads it as its own key rather than as part of the file path.
        workingPath &= "\eod.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim eodstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + workingPath
        Dim conn As OleDbConnection = New OleDbConnection(eodstring)
        ' Open throws if the file is missing or the provider cannot load, and the exception goes
        ' straight to the caller. There is no Try in this helper.
        conn.Open()

        Return conn
    End Function
    ''' <summary>
    ''' Same as GetEodConnection, but for arcdata.mdb.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDbConnection
        Dim workingPath As String = Application.StartupPath
        workingPath &= "\arcdata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim eodstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + workingPath
        Dim conn As OleDbConnection = New OleDbConnection(eodstring)
        ' Only btnarcdata_Click uses this connection. Every other database action in the form goes
        ' to eod.mdb.
        conn.Open()

        Return conn
    End Function
    ''' <summary>
    ''' Fills ListBox1 with EQ company names and then selects the first one, so the boxes show a
    ''' company as soon as the form appears. Open or query errors here are not caught inside this
    ''' handler.
    ''' </summary>
    Private Sub UpdateCompanyData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        Dim conn As OleDbConnection = GetEodConnection()
        ' LIKE '%EQ%' matches EQ anywhere in category, and ordering by Cname fixes the list order.
        Dim comm As OleDbCommand = New OleDbCommand("SELECT * FROM Company where category like '%EQ%' ORDER BY Cname", conn)
        Dim dataread As OleDbDataReader
        ' SELECT * brings back every column, but only cname is read from each row.
        dataread = comm.ExecuteReader()
        Do While (dataread.Read)


            ' Each item is a cname value, and its text later serves as the WHERE key for both
            ' loading and saving. One item maps to one row only while cname is unique.
            ListBox1.Items.Add(dataread.Item("cname"))

        Loop
        conn.Close()
        ' Items were just cleared, so SelectedIndex is -1 and this selects index 0, the first
        ' company. That raises SelectedIndexChanged, which loads its fields. With no EQ rows the
        ' list is empty and nothing is selected.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
        ' Select gives the list keyboard focus, so arrow keys move through companies right after
        ' loading.
        ListBox1.Select()


    End Sub
    ''' <summary>
    ''' Runs on clicks, arrow keys and the programmatic selections made in Load and
    ''' chkeq_CheckedChanged. When nothing is selected, ListBox1.Text is empty and the query looks
    ''' for cname = ''. The boxes then stay blank unless a row with an empty name exists.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Clearing first means a name that matches no row leaves the boxes blank instead of
        ' showing the previous company.
        clearfield()
        ' FillTextBox opens the connection and runs the query outside its own Try, so open and
        ' query failures land in this Catch instead.
        Try
            Dim names As String


            ' Doubling each apostrophe keeps a name that contains one inside the SQL literal.
            names = "SELECT * FROM Company where cname = '" & ListBox1.Text.Replace("'", "''") & "'"
            ' FillTextBox clears the boxes a second time. That is harmless here and keeps the
            ' method correct when it is called on its own.
            FillTextBox(names)




        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace as well as the message, so
            ' the box can be long.
            MsgBox("Error: " + ex.ToString)
        End Try

        ' Focus goes back to the list so arrow keys keep stepping through companies.
        ListBox1.Focus()


    End Sub
    ''' <summary>
    ''' Fills every box from the rows of the given SELECT, and a NULL column gives an empty box.
    ''' </summary>
    Sub FillTextBox(ByVal Sqlstring As String)
        Dim tableString As String

        ' The boxes are blanked before reading, so a query that returns no rows leaves every box
        ' empty.
        clearfield()
        ' The connection is opened and the reader created before the Try. An error in either
        ' reaches the caller, and only reading errors are handled below.
        Dim conn As OleDbConnection = GetEodConnection()

        Dim command As New OleDbCommand
        Dim dtrd As OleDbDataReader
        tableString = Sqlstring
        command.Connection = conn
        command.CommandText = tableString
        dtrd = command.ExecuteReader()
        Try
            ' If several rows share the name, every box ends up holding the last row read.
            While dtrd.Read
                ' Assigning the Object from the reader straight to Text relies on Visual Basic's
                ' implicit string conversion. Numbers therefore appear in their default form for
                ' the current culture. Item throws if a column name is not in the result, and that
                ' jumps to the Catch: boxes filled before it keep their values, and later ones
                ' stay cleared.
                If dtrd.Item("cname") Is DBNull.Value Then script.Text = String.Empty Else script.Text = dtrd.Item("cname")
                If dtrd.Item("fname") Is DBNull.Value Then fname.Text = String.Empty Else fname.Text = dtrd.Item("fname")
                If dtrd.Item("secid") Is DBNull.Value Then secid.Text = String.Empty Else secid.Text = dtrd.Item("secid")
                If dtrd.Item("q1eps") Is DBNull.Value Then q1eps.Text = String.Empty Else q1eps.Text = dtrd.Item("q1eps")
                If dtrd.Item("lq1eps") Is DBNull.Value Then lq1eps.Text = String.Empty Else lq1eps.Text = dtrd.Item("lq1eps")
                If dtrd.Item("q1end") Is DBNull.Value Then q1end.Text = String.Empty Else q1end.Text = dtrd.Item("q1end")
                If dtrd.Item("hyeps") Is DBNull.Value Then hyeps.Text = String.Empty Else hyeps.Text = dtrd.Item("hyeps")
                If dtrd.Item("lhyeps") Is DBNull.Value Then lhyeps.Text = String.Empty Else lhyeps.Text = dtrd.Item("lhyeps")
                If dtrd.Item("hyend") Is DBNull.Value Then hyend.Text = String.Empty Else hyend.Text = dtrd.Item("hyend")
                If dtrd.Item("q3eps") Is DBNull.Value Then q3eps.Text = String.Empty Else q3eps.Text = dtrd.Item("q3eps")
                If dtrd.Item("lq3eps") Is DBNull.Value Then lq3eps.Text = String.Empty Else lq3eps.Text = dtrd.Item("lq3eps")
                If dtrd.Item("q3end") Is DBNull.Value Then q3end.Text = String.Empty Else q3end.Text = dtrd.Item("q3end")
                If dtrd.Item("eps") Is DBNull.Value Then eps.Text = String.Empty Else eps.Text = dtrd.Item("eps")
                If dtrd.Item("lyeps") Is DBNull.Value Then lyeps.Text = String.Empty Else lyeps.Text = dtrd.Item("lyeps")
                If dtrd.Item("yend") Is DBNull.Value Then yend.Text = String.Empty Else yend.Text = dtrd.Item("yend")
                If dtrd.Item("nav") Is DBNull.Value Then nav.Text = String.Empty Else nav.Text = dtrd.Item("nav")
                If dtrd.Item("npat") Is DBNull.Value Then npat.Text = String.Empty Else npat.Text = dtrd.Item("npat")
                If dtrd.Item("nocf") Is DBNull.Value Then nocf.Text = String.Empty Else nocf.Text = dtrd.Item("nocf")
                If dtrd.Item("mfunitcp") Is DBNull.Value Then mfunitcp.Text = String.Empty Else mfunitcp.Text = dtrd.Item("mfunitcp")
                If dtrd.Item("mfcp") Is DBNull.Value Then mfcp.Text = String.Empty Else mfcp.Text = dtrd.Item("mfcp")
                If dtrd.Item("mfmktval") Is DBNull.Value Then mfmktval.Text = String.Empty Else mfmktval.Text = dtrd.Item("mfmktval")
                If dtrd.Item("auc") Is DBNull.Value Then auc.Text = String.Empty Else auc.Text = dtrd.Item("auc")
                If dtrd.Item("puc") Is DBNull.Value Then puc.Text = String.Empty Else puc.Text = dtrd.Item("puc")
                If dtrd.Item("fv") Is DBNull.Value Then fv.Text = String.Empty Else fv.Text = dtrd.Item("fv")
                If dtrd.Item("mktlot") Is DBNull.Value Then mktlot.Text = String.Empty Else mktlot.Text = dtrd.Item("mktlot")
                ' category is what decides the list a company appears in. Text holding EQ puts it
                ' in the EQ list, and text holding MF puts it in the MF list.
                If dtrd.Item("category") Is DBNull.Value Then category.Text = String.Empty Else category.Text = dtrd.Item("category")
                ' The column is lstyr while the box is listedyr, and the save maps it back to
                ' lstyr. In the same way fcashdiv fills cashdiv and rightissue fills right.
                If dtrd.Item("lstyr") Is DBNull.Value Then listedyr.Text = String.Empty Else listedyr.Text = dtrd.Item("lstyr")
                If dtrd.Item("securities") Is DBNull.Value Then securities.Text = String.Empty Else securities.Text = dtrd.Item("securities")
                If dtrd.Item("spdir") Is DBNull.Value Then spdir.Text = String.Empty Else spdir.Text = dtrd.Item("spdir")
                If dtrd.Item("spgovt") Is DBNull.Value Then spgovt.Text = String.Empty Else spgovt.Text = dtrd.Item("spgovt")
                If dtrd.Item("spins") Is DBNull.Value Then spins.Text = String.Empty Else spins.Text = dtrd.Item("spins")
                If dtrd.Item("spfrgn") Is DBNull.Value Then spfrgn.Text = String.Empty Else spfrgn.Text = dtrd.Item("spfrgn")
                If dtrd.Item("sppub") Is DBNull.Value Then sppub.Text = String.Empty Else sppub.Text = dtrd.Item("sppub")
                If dtrd.Item("stockdiv") Is DBNull.Value Then stockdiv.Text = String.Empty Else stockdiv.Text = dtrd.Item("stockdiv")
                If dtrd.Item("fcashdiv") Is DBNull.Value Then cashdiv.Text = String.Empty Else cashdiv.Text = dtrd.Item("fcashdiv")
                ' icashdiv and rightissue are shown as their plain string form, with no number
                ' format applied.
                If dtrd.Item("icashdiv") Is DBNull.Value Then icashdiv.Text = String.Empty Else icashdiv.Text = Format(dtrd.Item("icashdiv").ToString(), "")
                ' aeps is shown as stored. The four ** buttons overwrite it with a figure computed
                ' from other boxes, and that figure is saved only when the update button is
                ' pressed.
                If dtrd.Item("aeps") Is DBNull.Value Then aeps.Text = String.Empty Else aeps.Text = dtrd.Item("aeps")
                ' Dates are shown as day, abbreviated month and two-digit year, and this same text
                ' is what a save writes back to the column.
                If dtrd.Item("fdecdt") Is DBNull.Value Then fdecdt.Text = String.Empty Else fdecdt.Text = Format(dtrd.Item("fdecdt"), "dd-MMM-yy")
                ' A stored date of 5 March 2021 is shown as 05-Mar-21. The month abbreviation
                ' comes from the current culture.
                If dtrd.Item("frecdt") Is DBNull.Value Then frecdt.Text = String.Empty Else frecdt.Text = Format(dtrd.Item("frecdt"), "dd-MMM-yy")
                If dtrd.Item("agm") Is DBNull.Value Then agm.Text = String.Empty Else agm.Text = Format(dtrd.Item("agm"), "dd-MMM-yy")
                If dtrd.Item("idecdt") Is DBNull.Value Then idecdt.Text = String.Empty Else idecdt.Text = Format(dtrd.Item("idecdt"), "dd-MMM-yy")
                If dtrd.Item("irecdt") Is DBNull.Value Then irecdt.Text = String.Empty Else irecdt.Text = Format(dtrd.Item("irecdt"), "dd-MMM-yy")
                If dtrd.Item("rightissue") Is DBNull.Value Then right.Text = String.Empty Else right.Text = Format(dtrd.Item("rightissue").ToString(), "")
                If dtrd.Item("rightrecdt") Is DBNull.Value Then rightrecdt.Text = String.Empty Else rightrecdt.Text = Format(dtrd.Item("rightrecdt"), "dd-MMM-yy")

            End While


        Catch ex As Exception

            ' On an error partway through a row, the boxes already set keep the values from that
            ' row.
            MsgBox("Error: " + ex.ToString)

        Finally
            ' The reader is closed before its connection, and this runs whether reading finished
            ' or failed.
            dtrd.Close()
            conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Blanks exactly the boxes that FillTextBox fills and updbtn1_Click saves. A box added to one
    ''' of those methods needs adding here as well, or stale text from the previous company would
    ''' survive a load.
    ''' </summary>
    Private Sub clearfield()
        fv.Clear()
        npat.Clear()
        listedyr.Clear()
        fname.Clear()
        secid.Clear()
        script.Clear()
        auc.Clear()
        puc.Clear()
        category.Clear()
        securities.Clear()
        mktlot.Clear()
        aeps.Clear()
        nav.Clear()
        nocf.Clear()
        mfunitcp.Clear()
        mfmktval.Clear()
        mfcp.Clear()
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
        right.Clear()
        fdecdt.Clear()
        frecdt.Clear()
        agm.Clear()
        idecdt.Clear()
        irecdt.Clear()
        rightrecdt.Clear()
        stockdiv.Clear()
        spdir.Clear()
        spgovt.Clear()
        spfrgn.Clear()
        sppub.Clear()
        spins.Clear()
    End Sub


    ''' <summary>
    ''' Saves every box back to the Company row whose name is selected in the list.
    ''' </summary>
    Private Sub updbtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles updbtn1.Click

        Dim fname1 As String
        Dim aeps1 As String
        Dim auc1 As String
        Dim puc1 As String
        Dim category1 As String
        Dim fv1 As String
        Dim listedyr1 As String
        Dim lyeps1 As String
        Dim yend1 As String
        Dim cashdiv1 As String
        Dim fdecdt1 As String
        Dim frecdt1 As String
        Dim agm1 As String
        Dim idecdt1 As String
        Dim irecdt1 As String
        Dim icashdiv1 As String
        Dim rightrecdt1 As String
        Dim right1 As String
        Dim stockdiv1 As String
        Dim mktlot1 As String
        Dim securities1 As String
        Dim nav1 As String
        Dim q1eps1 As String
        Dim lq1eps1 As String
        Dim hyend1 As String
        Dim eps1 As String
        Dim script1 As String
        Dim secid1 As String
        Dim mfcp1 As String
        Dim mfmktval1 As String
        Dim mfunitcp1 As String
        Dim q3end1 As String
        Dim q3eps1 As String
        Dim lq3eps1 As String
        Dim q1end1 As String
        Dim hyeps1 As String
        Dim lhyeps1 As String
        Dim nocf1 As String
        Dim npat1 As String
        Dim spgovt1 As String
        Dim sppub1 As String
        Dim spins1 As String
        Dim spfrgn1 As String
        Dim spdir1 As String
        ' Starting at Nothing lets the Finally tell whether a connection was ever opened. It stays
        ' Nothing when an exception comes before GetEodConnection.
        Dim conn As OleDbConnection = Nothing
        Try
            'Any text in a textbox is enclosed in single quotes, an empty textbox becomes NULL
            Select Case auc.Text
                ' Only the empty string counts as blank. Text made of spaces is saved as a quoted
                ' literal, and numbers and dates are sent as quoted text too.
                Case Is <> String.Empty
                    ' A box holding 12.5 becomes the literal '12.5', and a name such as O'Neil
                    ' becomes 'O''Neil', which the SQL engine reads back as O'Neil.
                    auc1 = "'" & auc.Text.Replace("'", "''") & "'"
                Case Else
                    auc1 = "NULL"
            End Select
            Select Case puc.Text
                Case Is <> String.Empty
                    puc1 = "'" & puc.Text.Replace("'", "''") & "'"
                Case Else
                    puc1 = "NULL"
            End Select
            Select Case fv.Text
                Case Is <> String.Empty
                    fv1 = "'" & fv.Text.Replace("'", "''") & "'"
                Case Else
                    fv1 = "NULL"
            End Select
            Select Case mktlot.Text
                Case Is <> String.Empty
                    mktlot1 = "'" & mktlot.Text.Replace("'", "''") & "'"
                Case Else
                    mktlot1 = "NULL"
            End Select
            Select Case securities.Text
                Case Is <> String.Empty
                    securities1 = "'" & securities.Text.Replace("'", "''") & "'"
                Case Else
                    securities1 = "NULL"
            End Select
            Select Case category.Text
                Case Is <> String.Empty
                    category1 = "'" & category.Text.Replace("'", "''") & "'"
                Case Else
                    category1 = "NULL"
            End Select
            ' The text from the listedyr box is written to the lstyr column in the second UPDATE.
            Select Case listedyr.Text
                Case Is <> String.Empty
                    listedyr1 = "'" & listedyr.Text.Replace("'", "''") & "'"
                Case Else
                    listedyr1 = "NULL"
            End Select
            Select Case fname.Text
                Case Is <> String.Empty
                    fname1 = "'" & fname.Text.Replace("'", "''") & "'"
                Case Else
                    fname1 = "NULL"
            End Select
            ' An empty script box produces NULL, and the last UPDATE then sets cname to NULL. That
            ' row can no longer be found by any name in the list.
            Select Case script.Text
                Case Is <> String.Empty
                    script1 = "'" & script.Text.Replace("'", "''") & "'"
                Case Else
                    script1 = "NULL"
            End Select
            Select Case secid.Text
                Case Is <> String.Empty
                    secid1 = "'" & secid.Text.Replace("'", "''") & "'"
                Case Else
                    secid1 = "NULL"
            End Select
            Select Case nocf.Text
                Case Is <> String.Empty
                    nocf1 = "'" & nocf.Text.Replace("'", "''") & "'"
                Case Else
                    nocf1 = "NULL"
            End Select

            Select Case aeps.Text
                Case Is <> String.Empty
                    aeps1 = "'" & aeps.Text.Replace("'", "''") & "'"
                Case Else
                    aeps1 = "NULL"
            End Select

            Select Case npat.Text
                Case Is <> String.Empty
                    npat1 = "'" & npat.Text.Replace("'", "''") & "'"
                Case Else
                    npat1 = "NULL"
            End Select
            Select Case nav.Text
                Case Is <> String.Empty
                    nav1 = "'" & nav.Text.Replace("'", "''") & "'"
                Case Else
                    nav1 = "NULL"
            End Select
            Select Case mfunitcp.Text
                Case Is <> String.Empty
                    mfunitcp1 = "'" & mfunitcp.Text.Replace("'", "''") & "'"
                Case Else
                    mfunitcp1 = "NULL"
            End Select
            Select Case mfmktval.Text
                Case Is <> String.Empty
                    mfmktval1 = "'" & mfmktval.Text.Replace("'", "''") & "'"
                Case Else
                    mfmktval1 = "NULL"
            End Select
            Select Case mfcp.Text
                Case Is <> String.Empty
                    mfcp1 = "'" & mfcp.Text.Replace("'", "''") & "'"
                Case Else
                    mfcp1 = "NULL"
            End Select
            Select Case q1eps.Text
                Case Is <> String.Empty
                    q1eps1 = "'" & q1eps.Text.Replace("'", "''") & "'"
                Case Else
                    q1eps1 = "NULL"
            End Select
            Select Case lq1eps.Text
                Case Is <> String.Empty
                    lq1eps1 = "'" & lq1eps.Text.Replace("'", "''") & "'"
                Case Else
                    lq1eps1 = "NULL"
            End Select

            Select Case q1end.Text
                Case Is <> String.Empty
                    q1end1 = "'" & q1end.Text.Replace("'", "''") & "'"
                Case Else
                    q1end1 = "NULL"
            End Select
            Select Case hyeps.Text
                Case Is <> String.Empty
                    hyeps1 = "'" & hyeps.Text.Replace("'", "''") & "'"
                Case Else
                    hyeps1 = "NULL"
            End Select
            Select Case lhyeps.Text
                Case Is <> String.Empty
                    lhyeps1 = "'" & lhyeps.Text.Replace("'", "''") & "'"
                Case Else
                    lhyeps1 = "NULL"
            End Select
            Select Case hyend.Text
                Case Is <> String.Empty
                    hyend1 = "'" & hyend.Text.Replace("'", "''") & "'"
                Case Else
                    hyend1 = "NULL"
            End Select
            Select Case q3eps.Text
                Case Is <> String.Empty
                    q3eps1 = "'" & q3eps.Text.Replace("'", "''") & "'"
                Case Else
                    q3eps1 = "NULL"
            End Select
            Select Case lq3eps.Text
                Case Is <> String.Empty
                    lq3eps1 = "'" & lq3eps.Text.Replace("'", "''") & "'"
                Case Else
                    lq3eps1 = "NULL"
            End Select

            Select Case q3end.Text
                Case Is <> String.Empty
                    q3end1 = "'" & q3end.Text.Replace("'", "''") & "'"
                Case Else
                    q3end1 = "NULL"
            End Select
            Select Case eps.Text
                Case Is <> String.Empty
                    eps1 = "'" & eps.Text.Replace("'", "''") & "'"
                Case Else
                    eps1 = "NULL"
            End Select

            Select Case lyeps.Text
                Case Is <> String.Empty
                    lyeps1 = "'" & lyeps.Text.Replace("'", "''") & "'"
                Case Else
                    lyeps1 = "NULL"
            End Select
            Select Case yend.Text
                Case Is <> String.Empty
                    yend1 = "'" & yend.Text.Replace("'", "''") & "'"
                Case Else
                    yend1 = "NULL"
            End Select
            ' The cashdiv box feeds the fcashdiv column, matching the way FillTextBox reads it.
            Select Case cashdiv.Text
                Case Is <> String.Empty
                    cashdiv1 = "'" & cashdiv.Text.Replace("'", "''") & "'"
                Case Else
                    cashdiv1 = "NULL"
            End Select
            Select Case stockdiv.Text
                Case Is <> String.Empty
                    stockdiv1 = "'" & stockdiv.Text.Replace("'", "''") & "'"
                Case Else
                    stockdiv1 = "NULL"
            End Select
            ' Date boxes go out as quoted text such as '05-Mar-21', so the database's handling of
            ' that text for the column's type decides what value is stored.
            Select Case fdecdt.Text
                Case Is <> String.Empty
                    fdecdt1 = "'" & fdecdt.Text.Replace("'", "''") & "'"
                Case Else
                    fdecdt1 = "NULL"
            End Select
            Select Case frecdt.Text
                Case Is <> String.Empty
                    frecdt1 = "'" & frecdt.Text.Replace("'", "''") & "'"
                Case Else
                    frecdt1 = "NULL"
            End Select
            Select Case agm.Text
                Case Is <> String.Empty
                    agm1 = "'" & agm.Text.Replace("'", "''") & "'"
                Case Else
                    agm1 = "NULL"
            End Select
            Select Case idecdt.Text
                Case Is <> String.Empty
                    idecdt1 = "'" & idecdt.Text.Replace("'", "''") & "'"
                Case Else
                    idecdt1 = "NULL"
            End Select
            Select Case irecdt.Text
                Case Is <> String.Empty
                    irecdt1 = "'" & irecdt.Text.Replace("'", "''") & "'"
                Case Else
                    irecdt1 = "NULL"
            End Select

            Select Case icashdiv.Text
                Case Is <> String.Empty
                    icashdiv1 = "'" & icashdiv.Text.Replace("'", "''") & "'"
                Case Else
                    icashdiv1 = "NULL"
            End Select
            Select Case rightrecdt.Text
                Case Is <> String.Empty
                    rightrecdt1 = "'" & rightrecdt.Text.Replace("'", "''") & "'"
                Case Else
                    rightrecdt1 = "NULL"
            End Select

            Select Case right.Text
                Case Is <> String.Empty
                    right1 = "'" & right.Text.Replace("'", "''") & "'"
                Case Else
                    right1 = "NULL"
            End Select

            Select Case spdir.Text
                Case Is <> String.Empty
                    spdir1 = "'" & spdir.Text.Replace("'", "''") & "'"
                Case Else
                    spdir1 = "NULL"
            End Select

            Select Case spgovt.Text
                Case Is <> String.Empty
                    spgovt1 = "'" & spgovt.Text.Replace("'", "''") & "'"
                Case Else
                    spgovt1 = "NULL"
            End Select

            Select Case spins.Text
                Case Is <> String.Empty
                    spins1 = "'" & spins.Text.Replace("'", "''") & "'"
                Case Else
                    spins1 = "NULL"
            End Select
            Select Case spfrgn.Text
                Case Is <> String.Empty
                    spfrgn1 = "'" & spfrgn.Text.Replace("'", "''") & "'"
                Case Else
                    spfrgn1 = "NULL"
            End Select
            Select Case sppub.Text
                Case Is <> String.Empty
                    sppub1 = "'" & sppub.Text.Replace("'", "''") & "'"
                Case Else
                    sppub1 = "NULL"
            End Select

            ' The row is found by the name still selected in the list, not by the script box, so
            ' typing a new code in script renames cname in the last statement.
            conn = GetEodConnection()
            'And compile an SQL statement
            Dim data As New OleDbCommand("Update company set fname = " & fname1 _
                                               & ", secid = " & secid1 _
                                               & " where cname = '" & ListBox1.Text.Replace("'", "''") & "'", conn)
            ' ExecuteReader runs the UPDATE when it is called, and the reader itself returns no
            ' rows.
            Dim reader As OleDbDataReader = data.ExecuteReader
            ' Each reader is closed before the next command runs, so only one reader is ever open
            ' on the shared connection.
            reader.Close()

            ' The columns are split over several UPDATE statements on one connection, each keyed
            ' by the same list name.
            Dim data1 As New OleDbCommand("Update company set auc = " & auc1 _
                                               & ", puc = " & puc1 _
                                               & ", securities = " & securities1 _
                                               & ", category = " & category1 _
                                               & ", fv = " & fv1 _
                                               & ", mktlot = " & mktlot1 _
                                               & ", lstyr = " & listedyr1 _
                                               & " where cname = '" & ListBox1.Text.Replace("'", "''") & "'", conn)
            Dim reader1 As OleDbDataReader = data1.ExecuteReader
            reader1.Close()

            Dim data2 As New OleDbCommand("Update company set aeps = " & aeps1 _
                                               & ", nav = " & nav1 _
                                               & ", nocf = " & nocf1 _
                                               & ", npat = " & npat1 _
                                               & ", mfunitcp = " & mfunitcp1 _
                                               & ", mfmktval = " & mfmktval1 _
                                               & ", mfcp = " & mfcp1 _
                                               & " where cname = '" & ListBox1.Text.Replace("'", "''") & "'", conn)
            Dim reader2 As OleDbDataReader = data2.ExecuteReader
            reader2.Close()

            Dim data3 As New OleDbCommand("Update company set q1eps = " & q1eps1 _
                                               & ", lq1eps = " & lq1eps1 _
                                               & ", q1end = " & q1end1 _
                                               & ", hyeps = " & hyeps1 _
                                               & ", lhyeps = " & lhyeps1 _
                                               & ", hyend = " & hyend1 _
                                               & ", q3eps = " & q3eps1 _
                                               & ", lq3eps = " & lq3eps1 _
                                               & ", q3end = " & q3end1 _
                                               & ", eps = " & eps1 _
                                               & ", lyeps = " & lyeps1 _
                                               & ", yend = " & yend1 _
                                               & " where cname = '" & ListBox1.Text.Replace("'", "''") & "'", conn)
            Dim reader3 As OleDbDataReader = data3.ExecuteReader
            reader3.Close()

            Dim data4 As New OleDbCommand("Update company set fcashdiv = " & cashdiv1 _
                                               & ", stockdiv = " & stockdiv1 _
                                               & ", fdecdt = " & fdecdt1 _
                                               & ", frecdt = " & frecdt1 _
                                               & ", agm = " & agm1 _
                                               & " where cname = '" & ListBox1.Text.Replace("'", "''") & "'", conn)
            Dim reader4 As OleDbDataReader = data4.ExecuteReader
            reader4.Close()

            ' rightissue takes the value of the right box, the same pairing FillTextBox uses.
            Dim data5 As New OleDbCommand("Update company set idecdt = " & idecdt1 _
                                              & ", irecdt = " & irecdt1 _
                                              & ", icashdiv = " & icashdiv1 _
                                              & ", rightrecdt = " & rightrecdt1 _
                                              & ", rightissue = " & right1 _
                                              & " where cname = '" & ListBox1.Text.Replace("'", "''") & "'", conn)
            Dim reader5 As OleDbDataReader = data5.ExecuteReader
            reader5.Close()

            ' The cname change comes last because every earlier WHERE looks the row up by its old
            ' name. Run first, it would leave the later statements matching no row. After a
            ' rename, the list still holds the old name until it is reloaded, and selecting that
            ' name then shows blank boxes.
            Dim sp As New OleDbCommand("Update company set spdir = " & spdir1 _
                                             & ", spgovt = " & spgovt1 _
                                             & ", spins = " & spins1 _
                                             & ", spfrgn = " & spfrgn1 _
                                             & ", sppub = " & sppub1 _
                                             & ", cname = " & script1 _
                                             & "  where cname = '" & ListBox1.Text.Replace("'", "''") & "'", conn)
            Dim readersp As OleDbDataReader = sp.ExecuteReader
            readersp.Close()

        Catch ex As Exception
            ' Any failure while building or running the statements ends up here. Statements that
            ' already ran are not undone.
            MsgBox("Error: " + ex.ToString)
        Finally
            ' The connection is closed whether the save succeeded or not, but only if it was
            ' actually opened.
            If conn IsNot Nothing Then conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes only fname, cname and secid, in a single UPDATE keyed by the list's selected name.
    ''' Because cname is changed in the same statement, the WHERE still matches the old name, since
    ''' it is evaluated against the row before the update.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        Dim fname1 As String
        Dim script1 As String
        Dim secid1 As String
        Select Case fname.Text
            Case Is <> String.Empty
                fname1 = "'" & fname.Text.Replace("'", "''") & "'"
            Case Else
                fname1 = "NULL"
        End Select
        Select Case script.Text
            Case Is <> String.Empty
                script1 = "'" & script.Text.Replace("'", "''") & "'"
            Case Else
                script1 = "NULL"
        End Select
        Select Case secid.Text
            Case Is <> String.Empty
                secid1 = "'" & secid.Text.Replace("'", "''") & "'"
            Case Else
                secid1 = "NULL"
        End Select

        ' The quoted literals are built before the connection is opened, so the quoting itself
        ' never touches the database.
        Dim conn As OleDbConnection = GetEodConnection()
        'And compile an SQL statement
        Dim data As New OleDbCommand("Update company set fname = " & fname1 _
                                           & ", cname = " & script1 _
                                           & ", secid = " & secid1 _
                                           & " where cname = '" & ListBox1.Text.Replace("'", "''") & "'", conn)
        Dim reader As OleDbDataReader = data.ExecuteReader

    End Sub
    ''' <summary>
    ''' DataUpdate is the form's default instance, so repeated clicks bring back the same window
    ''' instead of opening new ones. IndicatorsScan and CompanyNews are used the same way.
    ''' </summary>
    Private Sub btncompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdate.Click

        DataUpdate.Show()
        DataUpdate.BringToFront()
        ' The window is maximized again on every click, even if it was resized since the last one.
        DataUpdate.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Shows the newest dt of the dse, news and indexreport tables in arcdata.mdb. TOP 1 with ORDER
    ''' BY dt DESC picks the latest date, and an empty table leaves its box unchanged. When rows tie
    ''' on dt, Access can return all of them, but they carry the same date, so the box ends the
    ''' same.
    ''' </summary>
    Private Sub btnarcdata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnarcdata.Click
        ' Open and query errors are not caught in this handler. Each reader is closed before the
        ' next query on the same connection.
        Dim conn As OleDbConnection = GetArcdataConnection()
        Dim dse As New OleDbCommand("SELECT top 1 dt from dse order by dt desc", conn)
        Dim dsereader As OleDbDataReader = dse.ExecuteReader
        Do While (dsereader.Read)

            ' The picker parses the assigned text back into its Value, so the dd-MMM-yy form has
            ' to be readable as a date under the current culture.
            DateTimePicker1.Text = Format(dsereader.Item("dt"), "dd-MMM-yy")

        Loop
        dsereader.Close()
        Dim news As New OleDbCommand("SELECT top 1 dt from news order by dt desc", conn)
        Dim newsreader As OleDbDataReader = news.ExecuteReader
        Do While (newsreader.Read)
            DateTimePicker2.Text = Format(newsreader.Item("dt"), "dd-MMM-yy")
        Loop
        newsreader.Close()
        Dim index As New OleDbCommand("SELECT top 1 dt from indexreport order by dt desc", conn)
        Dim indexreader As OleDbDataReader = index.ExecuteReader
        Do While (indexreader.Read)
            DateTimePicker3.Text = Format(indexreader.Item("dt"), "dd-MMM-yy")
        Loop
        indexreader.Close()
        conn.Close()


    End Sub

    ''' <summary>
    ''' The same three lookups against eod.mdb, filling DateTimePicker4 to DateTimePicker6.
    ''' </summary>
    Private Sub btneod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btneod.Click
        ' eod.mdb is expected to hold its own dse, news and indexreport tables with a dt column. A
        ' missing table makes ExecuteReader throw out of this handler.
        Dim conn As OleDbConnection = GetEodConnection()
        Dim dse As New OleDbCommand("SELECT top 1 dt from dse order by dt desc", conn)
        Dim dsereader As OleDbDataReader = dse.ExecuteReader
        Do While (dsereader.Read)

            DateTimePicker4.Text = Format(dsereader.Item("dt"), "dd-MMM-yy")

        Loop
        dsereader.Close()
        Dim news As New OleDbCommand("SELECT top 1 dt from news order by dt desc", conn)
        Dim newsreader As OleDbDataReader = news.ExecuteReader
        Do While (newsreader.Read)
            DateTimePicker5.Text = Format(newsreader.Item("dt"), "dd-MMM-yy")
        Loop
        newsreader.Close()
        Dim index As New OleDbCommand("SELECT top 1 dt from indexreport order by dt desc", conn)
        Dim indexreader As OleDbDataReader = index.ExecuteReader
        Do While (indexreader.Read)
            DateTimePicker6.Text = Format(indexreader.Item("dt"), "dd-MMM-yy")
        Loop
        indexreader.Close()
        conn.Close()
    End Sub

    ''' <summary>
    ''' Same show, front and maximize steps as the other navigation buttons, applied to the
    ''' IndicatorsScan form.
    ''' </summary>
    Private Sub mktscan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mktscan.Click
        IndicatorsScan.Show()
        IndicatorsScan.BringToFront()
        IndicatorsScan.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub nav_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nav.TextChanged

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' The four ** buttons sit beside the q1eps, eps, q3eps and hyeps boxes, and each writes an
    ''' annualised figure into aeps. Val reads the leading number with "." as the decimal mark and
    ''' gives 0 for blank or non-numeric text, so an empty source box yields 0.000.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        aeps.Text = ""
        ' One quarter's EPS times four: a q1eps of 0.45 gives 1.800.
        aeps.Text = Format(Val(q1eps.Text) * 4, "0.000")
    End Sub

    ''' <summary>
    ''' Val stops at the first character it cannot read as part of a number, so an eps of 1,250.50
    ''' gives 1 and the box shows 1.000.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        aeps.Text = ""
        ' Full-year EPS is copied as it is, reformatted to three decimals: 1.2 gives 1.200.
        aeps.Text = Format(Val(eps.Text), "0.000")
    End Sub

    ''' <summary>
    ''' The three decimals come from rounding: a q3eps of 1 gives 1 / 3 * 4 = 1.3333…, shown as
    ''' 1.333.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        aeps.Text = ""
        ' q3eps is taken as nine months of earnings and scaled to twelve: 1.5 / 3 * 4 gives 2.000.
        aeps.Text = Format(Val(q3eps.Text) / 3 * 4, "0.000")
    End Sub

    ''' <summary>
    ''' A negative half-year figure stays negative: -0.25 gives -0.500.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        aeps.Text = ""
        ' Half-year EPS doubled: 0.8 gives 1.600.
        aeps.Text = Format(Val(hyeps.Text) * 2, "0.000")
    End Sub


    ''' <summary>
    ''' CompanyNews is brought up the same way as DataUpdate and IndicatorsScan.
    ''' </summary>
    Private Sub btnnews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnnews.Click
        CompanyNews.Show()
        CompanyNews.BringToFront()
        CompanyNews.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Checked lists companies whose category contains EQ, and unchecked lists those containing MF.
    ''' The box starts unchecked while the load already shows EQ companies, so the first tick
    ''' reloads the same list.
    ''' </summary>
    Private Sub chkeq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkeq.CheckedChanged
        ' Clearing first replaces the old list and resets SelectedIndex to -1, which the +1 step
        ' below relies on to land on index 0.
        ListBox1.Items.Clear()

        If chkeq.Checked = True Then


            Dim conn As OleDbConnection = GetEodConnection()
            ' Through the OLE DB provider, Access takes % as the LIKE wildcard. Ascending order by
            ' cname gives the same order as the load query.
            Dim comm As OleDbCommand = New OleDbCommand("SELECT * FROM Company where category like '%EQ%' order by cname asc", conn)
            Dim dataread As OleDbDataReader
            dataread = comm.ExecuteReader()
            Do While (dataread.Read)
                ListBox1.Items.Add(dataread.Item("cname"))

            Loop
            conn.Close()
            ' As on load, this moves the selection from -1 to the first item and fires the field
            ' load. An empty list is left without a selection.
            If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            ListBox1.Select()
        Else

            Dim conn As OleDbConnection = GetEodConnection()
            ' A category containing both EQ and MF matches both queries, so that company shows up
            ' in either list.
            Dim comm As OleDbCommand = New OleDbCommand("SELECT * FROM Company where category like '%MF%' order by cname asc", conn)
            Dim dataread As OleDbDataReader
            dataread = comm.ExecuteReader()
            Do While (dataread.Read)
                ListBox1.Items.Add(dataread.Item("cname"))

            Loop
            conn.Close()
            ' Same first-item selection for the MF list, skipped when it is empty.
            If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            ListBox1.Select()
        End If

    End Sub
End Class
