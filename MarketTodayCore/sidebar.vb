' Lists equity companies from the end-of-day Access database and, when one is picked, shows its
' figures, its yearly financial reports and a price and volume chart.
' Listbox1_SelectedIndexChanged drives the path: FillTextBox fills the text boxes from a company
' row joined with its Dse price, FillFP fills the report list, LoadData reads price history from a
' second database into the shared Data array, and LoadChart pushes that array into the chart.
' LoadData must run before LoadChart, because LoadChart only reads Data. Both connection helpers
' return an already opened connection, and each caller is left to close it.
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Color
Imports System.Runtime.InteropServices

Public Class sidebar

    Private Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer

    ''' <summary>
    ''' Set by LoadChart to about the middle bar index: 10 loaded bars give UBound(Data) = 10, so 10
    ''' / 2 + 1 = 6.
    ''' </summary>
    Dim currentBar As Integer
    ''' <summary>
    ''' One daily price bar; jDate holds the Julian value from GetJDate, and the other fields come
    ''' straight from the price table.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Structure BarData
        Dim jDate As Double
        Dim OpenPrice As Double
        Dim HighPrice As Double
        Dim LowPrice As Double
        Dim ClosePrice As Double
        Dim Volume As Double
    End Structure
    ''' <summary>
    ''' Filled by LoadData, which always leaves one unfilled element at the end, so UBound(Data)
    ''' equals the number of loaded bars.
    ''' </summary>
    Private Data() As BarData

    Private m_name As String
    Private m_objectType As Integer
    Private m_record As Integer
    Private m_X As Single
    Private m_Y As Single

#Region " FETCHING DATABASE "
    ''' <summary>
    ''' Builds the path from the application's startup folder to eod.mdb, opens the connection and
    ''' returns it still open. If Open fails, the exception reaches the caller before any of the
    ''' caller's Try blocks.
    ''' </summary>
    Private Function GetEodConnection() As OleDbConnection
        Dim conString As String
        Dim dbsource As String
        dbsource = Application.StartupPath
        dbsource = dbsource & "\eod.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        conString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _
     dbsource
        Dim Con As OleDbConnection = New OleDbConnection(conString)
        Con.Open()
        Return Con
    End Function
    ''' <summary>
    ''' Same as GetEodConnection but for arcdata.mdb; only LoadData uses it to read price history.
    ''' </summary>
    Private Function GetArcDataConnection() As OleDbConnection
        Dim conString As String
        Dim dbsource As String
        dbsource = Application.StartupPath
        dbsource = dbsource & "\arcdata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        conString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _
     dbsource
        Dim Con As OleDbConnection = New OleDbConnection(conString)
        Con.Open()
        Return Con
    End Function
#End Region

#Region " FETCHING COMPANY DATA "
    ''' <summary>
    ''' Hides the report list until a company is chosen, then fills Listbox1 with the cname of every
    ''' Company row whose category contains EQ, in alphabetical order.
    ''' </summary>
    Private Sub UpdateCompanyData_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lvfp.Visible = False
        Dim conn As OleDbConnection
        conn = GetEodConnection()
        ' The Finally closes the connection even if reading fails partway, which also ends the
        ' open reader.
        Try
            Dim sqlstring As New OleDbCommand(("SELECT * FROM Company where category like '%EQ%' order by cname asc"), conn)
            Dim sdr As OleDbDataReader = sqlstring.ExecuteReader()
            While sdr.Read()
                Listbox1.Items.Add(sdr("cname"))
            End While
        Finally
            conn.Close()
        End Try
    End Sub
#End Region

#Region " FETCHING INDIVIDUAL COMPANY DATA UPON EVENT "
    ''' <summary>
    ''' Runs the four fills in order: company fields, financial reports, then price data and chart.
    ''' A failure to open eod.mdb inside FillTextBox happens outside that method's Try, so it lands
    ''' in the Catch here.
    ''' </summary>
    Private Sub Listbox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Listbox1.SelectedIndexChanged
        lvfp.Visible = True
        Dim sqlstring As String
        Dim financesqlstring As String
        Try
            ' The query joins company to Dse on code = cname and computes ape = cp / aeps, pe = cp
            ' / eps and mp = cp. Because the join is inner, a company with no Dse row returns
            ' nothing, and the boxes stay cleared. Quotes in the name are doubled, so a name such
            ' as A'B becomes 'A''B' inside the literal.
            sqlstring = ("Select company.*, dse.cp/company.aeps as ape, dse.cp/company.eps as pe, dse.cp as mp" & " " & "from ((" & "[MS Access;DATABASE=" & Application.StartupPath & "\eod.mdb;PWD=YOUR_DB_PASSWORD].[company]" & ")" & " " & "INNER JOIN Dse ON Dse.code = Company.cname)" & " " & "where cname = '" & Replace(Listbox1.Text, "'", "''") & "'")
            FillTextBox(sqlstring)

        Catch ex As Exception
            MsgBox("Error: " & ex.ToString)
        End Try

        ' Newest year first, so the top row of the report list is the latest year.
        financesqlstring = ("Select * from financialreport where cname = '" & Replace(Listbox1.Text, "'", "''") & "' order by yr desc")
        FillFP(financesqlstring)

        ' Empties and removes the previous symbol's series, because LoadChart adds new panels and
        ' series under names built from the symbol each time.
        StockChartX2.ClearAllSeries()
        StockChartX2.RemoveAllSeries()

        ' LoadData returns False when reading or converting a row fails; in that case the chart is
        ' left without series and only the message is shown.
        If (LoadData("" & Listbox1.Text & "") = False) Then
            MsgBox("Couldn't load " & Listbox1.Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Return
        End If
        Call LoadChart("" & Listbox1.Text & "")


    End Sub

    ''' <summary>
    ''' The reader is opened inside the Try block. Errors while reading rows end the fill with a message,
    ''' which leaves fields cleared or partly filled.
    ''' </summary>
    Public Sub FillTextBox(ByVal Sqlstring As String)
        'attempt to connection to the database
        clearfield()
        ' Opened before the Try, so an open failure is not caught here but by the caller.
        Dim con As OleDbConnection
        con = GetEodConnection()
        Dim dr As OleDbDataReader
        Dim filter As New OleDbCommand()
        filter.Connection = con
        filter.CommandText = Sqlstring
        Try
            dr = filter.ExecuteReader()
            'assign value from datareader to text bovx
            While dr.Read
                ' Format with 0D turns the decimal into the format string "0", so the value is
                ' rounded to a whole number: a pe of 12.6 shows as 13. The same applies to ape, mp
                ' and the five sp fields.
                If dr("pe") Is DBNull.Value Then
                    pe.Text = String.Empty
                Else
                    pe.Text = Format(dr("pe"), 0D)
                End If

                If dr("ape") Is DBNull.Value Then
                    ape.Text = String.Empty
                Else
                    ape.Text = Format(dr("ape"), 0D)
                End If

                If dr("mp") Is DBNull.Value Then
                    mp.Text = String.Empty
                Else
                    mp.Text = Format(dr("mp"), 0D)
                End If
                ' Each column is tested for DBNull before conversion, because CStr and Format
                ' would fail on a null field.
                If dr("cname") Is DBNull.Value Then
                    Listbox1.Text = String.Empty
                Else
                    Listbox1.Text = CStr(dr("cname"))
                End If
                If dr("fname") Is DBNull.Value Then
                    fname.Text = String.Empty
                Else
                    fname.Text = CStr(dr("fname"))
                End If
                If dr("q1eps") Is DBNull.Value Then
                    q1eps.Text = String.Empty
                Else
                    q1eps.Text = CStr(dr("q1eps"))
                End If
                If dr("lq1eps") Is DBNull.Value Then
                    lq1eps.Text = String.Empty
                Else
                    lq1eps.Text = CStr(dr("lq1eps"))
                End If

                If dr("q1end") Is DBNull.Value Then
                    q1end.Text = String.Empty
                Else
                    q1end.Text = CStr(dr("q1end"))
                End If
                If dr("hyeps") Is DBNull.Value Then
                    hyeps.Text = String.Empty
                Else
                    hyeps.Text = CStr(dr("hyeps"))
                End If
                If dr("lhyeps") Is DBNull.Value Then
                    lhyeps.Text = String.Empty
                Else
                    lhyeps.Text = CStr(dr("lhyeps"))
                End If

                If dr("hyend") Is DBNull.Value Then
                    hyend.Text = String.Empty
                Else
                    hyend.Text = CStr(dr("hyend"))
                End If
                If dr("q3eps") Is DBNull.Value Then
                    q3eps.Text = String.Empty
                Else
                    q3eps.Text = CStr(dr("q3eps"))
                End If
                If dr("lq3eps") Is DBNull.Value Then
                    lq3eps.Text = String.Empty
                Else
                    lq3eps.Text = CStr(dr("lq3eps"))
                End If

                If dr("q3end") Is DBNull.Value Then
                    q3end.Text = String.Empty
                Else
                    q3end.Text = CStr(dr("q3end"))
                End If

                If dr("eps") Is DBNull.Value Then
                    eps.Text = String.Empty
                Else
                    eps.Text = CStr(dr("eps"))
                End If

                If dr("lyeps") Is DBNull.Value Then
                    lyeps.Text = String.Empty
                Else
                    lyeps.Text = CStr(dr("lyeps"))
                End If
                If dr("yend") Is DBNull.Value Then
                    yend.Text = String.Empty
                Else
                    yend.Text = CStr(dr("yend"))
                End If
                If dr("nav") Is DBNull.Value Then
                    nav.Text = String.Empty
                Else
                    nav.Text = CStr(dr("nav"))
                End If
                If dr("npat") Is DBNull.Value Then
                    npat.Text = String.Empty
                Else
                    npat.Text = CStr(dr("npat"))
                End If
                If dr("nocf") Is DBNull.Value Then
                    nocf.Text = String.Empty
                Else
                    nocf.Text = CStr(dr("nocf"))
                End If

                If dr("auc") Is DBNull.Value Then
                    auc.Text = String.Empty
                Else
                    auc.Text = CStr(dr("auc"))
                End If
                If dr("puc") Is DBNull.Value Then
                    puc.Text = String.Empty
                Else
                    puc.Text = CStr(dr("puc"))
                End If

                If dr("fv") Is DBNull.Value Then
                    fv.Text = String.Empty
                Else
                    fv.Text = CStr(dr("fv"))
                End If

                If dr("mktlot") Is DBNull.Value Then
                    mktlot.Text = String.Empty
                Else
                    mktlot.Text = CStr(dr("mktlot"))
                End If

                If dr("category") Is DBNull.Value Then
                    category.Text = String.Empty
                Else
                    category.Text = CStr(dr("category"))
                End If
                If dr("lstyr") Is DBNull.Value Then
                    listedyr.Text = String.Empty
                Else
                    listedyr.Text = CStr(dr("lstyr"))
                End If

                If dr("securities") Is DBNull.Value Then
                    securities.Text = String.Empty
                Else
                    securities.Text = CStr(dr("securities"))
                End If

                If dr("spdir") Is DBNull.Value Then
                    spdir.Text = String.Empty
                Else
                    spdir.Text = Format(dr("spdir"), 0D)
                End If

                If dr("spgovt") Is DBNull.Value Then
                    spgovt.Text = String.Empty
                Else
                    spgovt.Text = Format(dr("spgovt"), 0D)
                End If
                If dr("spins") Is DBNull.Value Then
                    spins.Text = String.Empty
                Else
                    spins.Text = Format(dr("spins"), 0D)
                End If
                If dr("spfrgn") Is DBNull.Value Then
                    spfrgn.Text = String.Empty
                Else
                    spfrgn.Text = Format(dr("spfrgn"), 0D)
                End If
                If dr("sppub") Is DBNull.Value Then
                    sppub.Text = String.Empty
                Else
                    sppub.Text = Format(dr("sppub"), 0D)
                End If
                If dr("stockdiv") Is DBNull.Value Then
                    stockdiv.Text = String.Empty
                Else
                    stockdiv.Text = CStr(dr("stockdiv"))
                End If
                If dr("fcashdiv") Is DBNull.Value Then
                    cashdiv.Text = String.Empty
                Else
                    cashdiv.Text = CStr(dr("fcashdiv"))
                End If
                If dr("icashdiv") Is DBNull.Value Then
                    icashdiv.Text = String.Empty
                Else
                    icashdiv.Text = Format(dr("icashdiv").ToString, "")
                End If
                If dr("aeps") Is DBNull.Value Then
                    aeps.Text = String.Empty
                Else
                    aeps.Text = CStr(dr("aeps"))
                End If
                If dr("fdecdt") Is DBNull.Value Then
                    fdecdt.Text = String.Empty
                Else
                    ' Date fields are shown with a two-digit day, an abbreviated month name and a
                    ' two-digit year.
                    fdecdt.Text = Format(dr("fdecdt"), "dd-MMM-yy")
                End If
                If dr("frecdt") Is DBNull.Value Then
                    frecdt.Text = String.Empty
                Else
                    frecdt.Text = Format(dr("frecdt"), "dd-MMM-yy")
                End If

                If dr("agm") Is DBNull.Value Then
                    agm.Text = String.Empty
                Else
                    agm.Text = Format(dr("agm"), "dd-MMM-yy")
                End If
                If dr("idecdt") Is DBNull.Value Then
                    idecdt.Text = String.Empty
                Else
                    idecdt.Text = Format(dr("idecdt"), "dd-MMM-yy")
                End If

                If dr("irecdt") Is DBNull.Value Then
                    irecdt.Text = String.Empty
                Else
                    irecdt.Text = Format(dr("irecdt"), "dd-MMM-yy")
                End If

                If dr("rightissue") Is DBNull.Value Then
                    right.Text = String.Empty
                Else
                    right.Text = Format(dr("rightissue").ToString, "")
                End If

                If dr("rightrecdt") Is DBNull.Value Then
                    rightrecdt.Text = String.Empty
                Else
                    rightrecdt.Text = Format(dr("rightrecdt"), "dd-MMM-yy")
                End If
            End While
            'close the datareader
            dr.Close()
            ' The reader and connection are closed on success. The Finally then disposes again on
            ' every path, and a second Dispose on a closed connection has no further effect.
            con.Close()
            'release the resources of the connection
            con.Dispose()
        Catch sqlEx As OleDbException
            MsgBox("Error: " & sqlEx.ToString)
        Catch generalEx As Exception
            MsgBox("Error: " & generalEx.ToString)
        Finally
            con.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Runs at the start of each FillTextBox, so a selection that returns no row shows these boxes
    ''' empty rather than the previous company's values.
    ''' </summary>
    Private Sub clearfield()
        ape.Clear()
        pe.Clear()
        fname.Clear()
        auc.Clear()
        puc.Clear()
        category.Clear()
        securities.Clear()
        mktlot.Clear()
        aeps.Clear()
        nav.Clear()
        nocf.Clear()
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
    ''' Rebuilds all fourteen columns on every call. Their order must match the order in which the
    ''' loop below adds the year and the thirteen subitems. Columns with width 0 stay hidden, which
    ''' leaves Year, EPS.Cont, NAV and PE.Cont visible.
    ''' </summary>
    Public Sub FillFP(ByVal sqlstring As String)
        lvfp.Items.Clear()
        lvfp.Columns.Clear()
        lvfp.Columns.Add("Year", 35, HorizontalAlignment.Left)
        lvfp.Columns.Add("Script", 0, HorizontalAlignment.Left)
        lvfp.Columns.Add("EPS.Cont", 60, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.IncExtraOrd.", 0, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.ResCont.", 0, HorizontalAlignment.Right)
        lvfp.Columns.Add("EPS.ResIncExtraOrd.", 0, HorizontalAlignment.Right)
        lvfp.Columns.Add("NAV", 50, HorizontalAlignment.Right)
        lvfp.Columns.Add("Res.NAV", 0, HorizontalAlignment.Right)
        lvfp.Columns.Add("NPATCont.", 0, HorizontalAlignment.Right)
        lvfp.Columns.Add("NPATInc.ExtraOrd.", 0, HorizontalAlignment.Right)
        lvfp.Columns.Add("PE.Cont", 40, HorizontalAlignment.Right)
        lvfp.Columns.Add("PE.IncExtraOrd.", 0, HorizontalAlignment.Right)
        lvfp.Columns.Add("Div", 0, HorizontalAlignment.Right)
        lvfp.Columns.Add("DivYield", 0, HorizontalAlignment.Right)



        'attempt to connection to the database
        Dim con As OleDbConnection
        ' As in FillTextBox, the connection opens outside the Try, so an open failure reaches the
        ' caller.
        con = GetEodConnection()
        Dim dr As OleDbDataReader
        Dim filter As New OleDbCommand()
        filter.Connection = con
        filter.CommandText = sqlstring
        Dim objListViewItem As ListViewItem
        Try
            dr = filter.ExecuteReader()
            While dr.Read
                ' ToString on a DBNull field gives an empty string, so a missing value shows as a
                ' blank cell instead of raising an error.
                objListViewItem = New ListViewItem(dr("yr").ToString)
                objListViewItem.SubItems.Add(dr("cname").ToString)
                objListViewItem.SubItems.Add(dr("coeps").ToString)
                objListViewItem.SubItems.Add(dr("ieoeps").ToString)
                objListViewItem.SubItems.Add(dr("rcoeps").ToString)
                objListViewItem.SubItems.Add(dr("rieoeps").ToString)
                objListViewItem.SubItems.Add(dr("nav").ToString)
                objListViewItem.SubItems.Add(dr("rnav").ToString)
                objListViewItem.SubItems.Add(dr("conpat").ToString)
                objListViewItem.SubItems.Add(dr("ieonpat").ToString)
                objListViewItem.SubItems.Add(dr("cope").ToString)
                objListViewItem.SubItems.Add(dr("ieope").ToString)
                objListViewItem.SubItems.Add(dr("div").ToString)
                objListViewItem.SubItems.Add(dr("divyield").ToString)
                lvfp.Items.Add(objListViewItem)
            End While
            Dim i As Integer
            ' Lets each subitem carry its own colour or font instead of the row's style.
            For i = 0 To lvfp.Items.Count - 1
                lvfp.Items(i).UseItemStyleForSubItems = False
            Next
            'close the datareader
            dr.Close()
            con.Close()
            'release the resources of the connection
            con.Dispose()
        Catch sqlEx As OleDbException
            MsgBox("Error: " & sqlEx.ToString)
        Catch generalEx As Exception
            MsgBox("Error: " & generalEx.ToString)
        Finally
            con.Dispose()
        End Try
    End Sub
#End Region

#Region " FETCHING DATA FOR GRAPH "
    ''' <summary>
    ''' Reads every Dse row for the symbol from arcdata.mdb, oldest first, and turns each into one
    ''' BarData. Returns True when all rows were read and False when any read or conversion raised
    ''' an error.
    ''' </summary>
    Private Function LoadData(ByRef symbol As String) As Boolean
        Dim con As OleDbConnection
        con = GetArcDataConnection()
        Dim security As New OleDbCommand(("SELECT * FROM dse where code = '" & Replace(symbol, "'", "''") & "' order by dt asc"), con)
        Dim reader As OleDbDataReader = security.ExecuteReader()

        On Error GoTo Err
        ' Starts with one empty slot; each row fills the last slot and then grows the array by
        ' one. For 3 rows that gives Data(0..3), with Data(3) empty. With no rows, Data(0) stays
        ' empty and LoadChart appends nothing.
        ReDim Data(0)
        While reader.Read
            Data(UBound(Data)).jDate = GetJDate(reader("dt"))
            ' Each field is converted implicitly to Double, so a DBNull price or volume raises an
            ' error and jumps to Err.
            Data(UBound(Data)).OpenPrice = reader("op")
            Data(UBound(Data)).HighPrice = reader("hp")
            Data(UBound(Data)).LowPrice = reader("lp")
            Data(UBound(Data)).ClosePrice = reader("cp")
            Data(UBound(Data)).Volume = reader("vol")
            ReDim Preserve Data(UBound(Data) + 1)
        End While
        con.Close()

        LoadData = True
        Exit Function

Err:
        reader.Close()
        con.Close()
        LoadData = False
        Exit Function
    End Function

    ''' <summary>
    ''' Builds two panels: the first holds four candle series named symbol.open, .high, .low and
    ''' .close, and the second holds symbol.volume. AppendValue below must use exactly these names.
    ''' </summary>
    Private Sub LoadChart(ByRef Symbol As String)
        StockChartX2.Symbol = Symbol
        Dim pID As Long

        pID = StockChartX2.AddChartPanel()
        StockChartX2.AddSeries(Symbol & ".open", STOCKCHARTXLib.SeriesType.stCandleChart, pID)
        StockChartX2.AddSeries(Symbol & ".high", STOCKCHARTXLib.SeriesType.stCandleChart, pID)
        StockChartX2.AddSeries(Symbol & ".low", STOCKCHARTXLib.SeriesType.stCandleChart, pID)
        StockChartX2.AddSeries(Symbol & ".close", STOCKCHARTXLib.SeriesType.stCandleChart, pID)
        StockChartX2.SeriesColor(Symbol & ".close") = System.Drawing.ColorTranslator.ToOle(Color.Lime)

        pID = StockChartX2.AddChartPanel()
        StockChartX2.AddSeries(Symbol & ".volume", STOCKCHARTXLib.SeriesType.stVolumeChart, pID)
        StockChartX2.SeriesColor(Symbol & ".volume") = System.Drawing.ColorTranslator.ToOle(Color.Blue)
        StockChartX2.SeriesWeight(Symbol & ".volume") = 3

        ' Sets PanelY1 of panel index 1 to 80% of the control's height, which is 400 for a height
        ' of 500.
        StockChartX2.PanelY1(1) = StockChartX2.Height * 0.8

        Dim i As Long
        ' Stops at UBound(Data) - 1 so the empty trailing slot left by LoadData is never plotted.
        For i = 0 To UBound(Data) - 1
            StockChartX2.AppendValue(Symbol & ".open", Data(i).jDate, Data(i).OpenPrice)
            StockChartX2.AppendValue(Symbol & ".high", Data(i).jDate, Data(i).HighPrice)
            StockChartX2.AppendValue(Symbol & ".low", Data(i).jDate, Data(i).LowPrice)
            StockChartX2.AppendValue(Symbol & ".close", Data(i).jDate, Data(i).ClosePrice)
            StockChartX2.AppendValue(Symbol & ".volume", Data(i).jDate, Data(i).Volume)
        Next i
        ' With 11 bars, 11 / 2 + 1 = 6.5, which rounds to 6 when stored in the Integer.
        currentBar = (UBound(Data) / 2) + 1

        StockChartX2.RightDrawingSpacePixels = 0
        StockChartX2.ThreeDStyle = True
        StockChartX2.UpColor = Color.Lime
        StockChartX2.DownColor = Color.Red
        StockChartX2.DisplayTitles = True
        StockChartX2.ScaleAlignment = STOCKCHARTXLib.ScaleAlignmentType.scLeft
        StockChartX2.Update()

    End Sub
    ''' <summary>
    ''' Turns a date value into the chart's Julian number. The value comes from LoadData as an
    ''' object, is converted to text, and is parsed back with DateTime.Parse using the current
    ''' culture. On a parse or conversion error it writes a debug line and returns 0, the default
    ''' for Double.
    ''' </summary>
    Public Function GetJDate(ByVal szDate As String) As Double
        On Error GoTo ErrH
        Dim dtd As DateTime
        dtd = DateTime.Parse(szDate)
        Dim hour As Short
        Dim minute As Short
        Dim second As Short
        hour = dtd.Hour
        minute = dtd.Minute
        second = dtd.Second
        ' An hour of 0, as in a date with no time part, is sent to ToJulianDate as 12.
        If hour = 0 Then
            hour = 12
        End If
        ' szDate is reused to hold the Julian result as text, and the Return converts it back to
        ' Double.
        szDate = StockChartX2.ToJulianDate(dtd.Year, dtd.Month, dtd.Day, hour, minute, second)
        Return szDate
ErrH:
        Debug.WriteLine("GetJDate Error: " & Err.Description)
    End Function

#End Region

    ''' <summary>
    ''' A double-click on the chart calls its ZoomUserDefined method.
    ''' </summary>
    Private Sub StockChartX1_DoubleClick(eventSender As System.Object, eventArgs As System.EventArgs) Handles StockChartX2.DoubleClickEvent
        StockChartX2.ZoomUserDefined()
    End Sub

End Class
