' Handles the menus, buttons and chart-control events of the charting form, and loads each
' company's prices and details from local databases. At form load the sector list and the saved
' start date are read, and the control is asked to enumerate its indicators and price styles,
' whose events fill the two combo boxes. Choosing a company empties all three charts, reads its
' bars into Data with LoadData, draws them with LoadChart and fills the detail boxes with
' FillTextBox. Most menu handlers change one property of StockChartX1 and call Update to redraw
' it. A right click stores the item's name and type in shared fields that the two delete menus use
' afterwards.
Option Compare Text

Imports System.Data.OleDb
Partial Friend Class FMTStockChartX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Undoes a fixed scale set by mnuSetYScale on panel 0, the same panel number that handler
    ''' passes.
    ''' </summary>
    Public Sub mnuResetYScale_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuResetYScale.Click
        StockChartX1.ResetYScale(0)
    End Sub

    ''' <summary>
    ''' Opening the Titles menu runs the same toggle as clicking it.
    ''' </summary>
    Public Sub mnuTitles_Popup(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuTitles.Popup
        mnuTitles_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuTitles_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTitles.Click
        ' The new check state comes from the control's current setting, not from the menu's own
        ' state, so the mark and the chart cannot drift apart.
        mnuTitles.Checked = Not StockChartX1.DisplayTitles
        StockChartX1.DisplayTitles = mnuTitles.Checked
    End Sub

    ''' <summary>
    ''' Opening this menu already asks for a width, because the popup calls the click handler.
    ''' </summary>
    Public Sub mnuWickWidth_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuWickWidth.Popup
        mnuWickWidth_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuWickWidth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuWickWidth.Click
        ' Val returns a Double, which is rounded into the Short. Any result outside 1 to 5 falls
        ' back to 1: "3" gives 3, "9" gives 1, and a blank or non-numeric entry gives Val 0 and
        ' therefore 1.
        Dim Width As Short
        Width = Val(InputBox("Width in pixels", "", "1"))
        If Width < 1 Or Width > 5 Then Width = 1
        ' Only the "<symbol>.close" series gets the new weight; the other price series keep
        ' theirs.
        StockChartX1.set_SeriesWeight(StockChartX1.Symbol & ".close", Width)
        ' Update makes the control redraw so the new weight shows at once.
        StockChartX1.Update()
    End Sub

    Private Sub cmdUserZoom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUserZoom.Click
        ' Starts the control's user-defined zoom, the same action a double click on the chart
        ' triggers.
        StockChartX1.ZoomUserDefined()
    End Sub

    ''' <summary>
    ''' Each of the three charts handles its own double click. The toolbar buttons act on
    ''' StockChartX1 only.
    ''' </summary>
    Private Sub StockChartX1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX1.DoubleClickEvent
        StockChartX1.ZoomUserDefined()
    End Sub

    Private Sub StockChartX2_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX2.DoubleClickEvent
        StockChartX2.ZoomUserDefined()
    End Sub

    Private Sub StockChartX3_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX3.DoubleClickEvent
        StockChartX3.ZoomUserDefined()
    End Sub


    ''' <summary>
    ''' Returns StockChartX1 to its unzoomed view, whatever zoom or scroll came before.
    ''' </summary>
    Private Sub cmdUnZoom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnZoom.Click
        StockChartX1.ResetZoom()
    End Sub

    Private Sub cmdZoomOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdZoomOut.Click
        ' The buttons pass fixed amounts: 2 for zooming in and out, 1 for scrolling.
        StockChartX1.ZoomOut(2)
    End Sub

    Private Sub cmdZoomIn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdZoomIn.Click
        StockChartX1.ZoomIn(2)
    End Sub

    Private Sub cmdRight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRight.Click
        StockChartX1.ScrollRight(1)
    End Sub

    Private Sub cmdLeft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLeft.Click
        StockChartX1.ScrollLeft(1)
    End Sub

    ''' <summary>
    ''' Opening the Print menu prints at once through the click handler.
    ''' </summary>
    Public Sub mnuPrint_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Popup
        mnuPrint_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click
        StockChartX1.PrintChart()
    End Sub

    Public Sub mnuSaveBitmap_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveBitmap.Popup
        mnuSaveBitmap_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuSaveBitmap_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveBitmap.Click
        ' Any error from the dialog or the save goes to ErrHandler and is shown in a message box
        ' titled with the error number, instead of leaving the handler.
        On Error GoTo ErrHandler
        StockChartX1.SaveChartBitmap(OpenSaveDialog("Bitmaps|*.bmp"))
        Exit Sub
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error: " & Err.Number)
    End Sub

    Public Sub mnuSave_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Popup
        mnuSave_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Click
        On Error GoTo ErrHandler
        ' Passes an empty filter to OpenSaveDialog, unlike the bitmap save, which passes a .bmp
        ' filter.
        StockChartX1.SaveFile(OpenSaveDialog(""))
        Exit Sub
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error: " & Err.Number)
    End Sub

    Public Sub mnuLoad_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLoad.Popup
        mnuLoad_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLoad.Click
        On Error GoTo ErrHandler
        ' Failures are reported the same way as in the two save handlers.
        StockChartX1.LoadFile(OpenLoadDialog(""))
        Exit Sub
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error: " & Err.Number)
    End Sub

    Public Sub mnuAddSymbols_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddSymbols.Popup
        mnuAddSymbols_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuAddSymbols_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddSymbols.Click
        ' Symbols are placed at fixed record indices on the symbol's series, using that bar's low or
        ' high as the Y value. The stop text is the low minus 1, so a low of 25.40 shows a stop of
        ' 24.40.
        StockChartX1.AddSymbolObject(0, StockChartX1.GetValue(StockChartX1.Symbol & ".low", 50), 50, STOCKCHARTXLib.SymbolType.soBuySymbolObject, "Buy 1", "Buy MSFT here" & vbCrLf & "and place stop at $" & CDec(StockChartX1.GetValue(StockChartX1.Symbol & ".low", 50) - 1))
        ' The sell mark sits at the high of record 55 and the exit mark at the low of record 65. A
        ' short text and a longer tip go with each.
        StockChartX1.AddSymbolObject(0, StockChartX1.GetValue(StockChartX1.Symbol & ".high", 55), 55, STOCKCHARTXLib.SymbolType.soSellSymbolObject, "Sell 1", "Sell MSFT NOW BEFORE YOU GO BROKE!!!")
        StockChartX1.AddSymbolObject(0, StockChartX1.GetValue(StockChartX1.Symbol & ".low", 65), 65, STOCKCHARTXLib.SymbolType.soExitSymbolObject, "Exit 1", "EXIT!")
        ' Unlike the three calls above, this one is given no record or Y value; only the type and
        ' the two texts are passed.
        StockChartX1.AddUserSymbolObject(STOCKCHARTXLib.SymbolType.soExitSymbolObject, "Test", "This is a user" & vbCrLf & "defined symbol")
    End Sub

    Public Sub mnuAddFileBmp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddFileBmp.Popup
        mnuAddFileBmp_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuAddFileBmp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddFileBmp.Click
        ' The bitmaps are looked for under Environment.CurrentDirectory, which can differ from
        ' Application.StartupPath, the folder the databases are opened from. The smiley goes at
        ' record 25 and the pin at record 40, each at that bar's low.
        StockChartX1.AddSymbolObjectFromFile(0, StockChartX1.GetValue(StockChartX1.Symbol & ".low", 25), 25, Environment.CurrentDirectory & "\smiley.bmp", "Smile", "This smiley is " & vbCrLf & Environment.CurrentDirectory & "\Smiley.bmp")
        StockChartX1.AddSymbolObjectFromFile(0, StockChartX1.GetValue(StockChartX1.Symbol & ".low", 40), 40, Environment.CurrentDirectory & "\Pin.bmp", "Pin", "")
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ' The help topic is the indicator combo's SelectedIndex, which is -1 when nothing is
        ' chosen. mnuContents passes 0 instead.
        StockChartX1.ShowHelp(Environment.CurrentDirectory & "\TA.chm", cboIndicators.SelectedIndex)
    End Sub

    Public Sub mnuTrendLine_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        mnuTrendLine_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' Gives every line the same fixed name. The menu's Click event is handled by
    ''' mnuTrendLine_Click_1, which uses a time-based name.
    ''' </summary>
    Public Sub mnuTrendLine_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        StockChartX1.AddUserTrendLine("My Trend Line")
    End Sub

    Private Sub mniDeleteSeries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniDeleteSeries.Click
        ' m_name is the name ItemRightClick stored just before it showed this menu, so the series
        ' removed is the one last right-clicked.
        StockChartX1.RemoveSeries(m_name)
        StockChartX1.Update()
    End Sub

    Private Sub mniDeleteObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniDeleteObject.Click
        ' RemoveObject needs both the type and the name, and both come from the same right click.
        StockChartX1.RemoveObject(m_objectType, m_name)
        StockChartX1.Update()
    End Sub

    Private Sub StockChartX1_DeleteSeries(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_DeleteSeriesEvent) Handles StockChartX1.DeleteSeries
        ' This and the item handlers below only log what the control reports; ItemRightClick is
        ' the one that also acts.
        LogEvent("DeleteSeries: " & eventArgs.name)
    End Sub

    Private Sub StockChartX1_ItemDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_ItemDoubleClickEvent) Handles StockChartX1.ItemDoubleClick
        LogEvent("ItemDoubleClick: " & eventArgs.name & ", X=, " & eventArgs.x & "Y=" & eventArgs.y)
    End Sub

    Private Sub StockChartX1_ItemLeftClick(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_ItemLeftClickEvent) Handles StockChartX1.ItemLeftClick
        LogEvent("ItemLeftClick: " & eventArgs.name & ", X=, " & eventArgs.x & "Y=" & eventArgs.y)
    End Sub

    Private Sub StockChartX1_ItemMouseMove(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_ItemMouseMoveEvent) Handles StockChartX1.ItemMouseMove
        LogEvent("ItemMouseMove: " & eventArgs.name & ", X=, " & eventArgs.x & "Y=" & eventArgs.y)
    End Sub

    Private Sub StockChartX1_ItemRightClick(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_ItemRightClickEvent) Handles StockChartX1.ItemRightClick
        ' The click position is kept in m_X and m_Y as the control reports it. The control's Left
        ' and Top, its offset within its parent, are added, and ContextMenu.Show reads that point
        ' relative to the control passed first, here the form.
        m_X = eventArgs.x
        m_Y = eventArgs.y
        Dim tmp As Point
        tmp.X = m_X + StockChartX1.Left
        tmp.Y = m_Y + StockChartX1.Top
        m_name = eventArgs.name
        m_objectType = eventArgs.objectType
        ' Series and line items get the delete-series menu, whose handler calls RemoveSeries.
        ' Drawn objects such as line studies, symbols, trend-line objects and text get the
        ' delete-object menu, which calls RemoveObject. A right click on a Fibonacci fan, a
        ' LINE_STUDY_OBJECT, therefore offers delete object. Any other type shows no menu but is
        ' still logged below.
        If eventArgs.objectType = STOCKCHARTXLib.ObjectType.TREND_LINE_ITEM Or eventArgs.objectType = STOCKCHARTXLib.ObjectType.HORIZ_LINE_ITEM Or eventArgs.objectType = STOCKCHARTXLib.ObjectType.VERT_LINE_ITEM Or eventArgs.objectType = STOCKCHARTXLib.ObjectType.STUDY_LINE_ITEM Or eventArgs.objectType = STOCKCHARTXLib.ObjectType.SERIES_ITEM Then
            ctmDeleteSeries.Show(Me, tmp)
            StockChartX1.Update()
        ElseIf eventArgs.objectType = STOCKCHARTXLib.ObjectType.LINE_STUDY_OBJECT Or eventArgs.objectType = STOCKCHARTXLib.ObjectType.SYMBOL_OBJECT Or eventArgs.objectType = STOCKCHARTXLib.ObjectType.TREND_LINE_OBJECT Or eventArgs.objectType = STOCKCHARTXLib.ObjectType.TEXT_OBJECT Then
            ctmDeleteObject.Show(Me, tmp)
        End If
        LogEvent("ItemRightClick: " & eventArgs.name & ", X=, " & eventArgs.x & "Y=" & eventArgs.y)
    End Sub

    Private Sub StockChartX1_Zoom(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX1.Zoom
        LogEvent("Zoom")
    End Sub

    Private Sub StockChartX1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX1.Scroll
        LogEvent("Scroll")
    End Sub

    Private Sub StockChartX1_ShowDialog(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX1.ShowDialog
        LogEvent("ShowDialog")
    End Sub

    Private Sub StockChartX1_ShowInfoPanel(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockChartX1.ShowInfoPanel
        LogEvent("ShowInfoPanel")
    End Sub

    Private Sub StockChartX1_SelectSeries(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_SelectSeriesEvent) Handles StockChartX1.SelectSeries
        LogEvent("SelectSeries: " & eventArgs.name)
    End Sub

    Private Sub StockChartX1_MouseMoveEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_MouseMoveEvent) Handles StockChartX1.MouseMoveEvent
        On Error Resume Next
        ' With Resume Next, an error while reading the arguments or writing the text box is
        ' skipped, so a mouse move never raises. m_record keeps the record under the pointer.
        m_record = eventArgs.record

        txtMouse.Text = "Record " & eventArgs.record & ", X=" & eventArgs.x & ", Y=" & eventArgs.y
    End Sub

    Private Sub StockChartX1_PaintEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxSTOCKCHARTXLib._DStockChartXEvents_PaintEvent) Handles StockChartX1.PaintEvent
        Dim Panel As Integer
        Dim lastValue As Double

        ' Paint events from panels other than the one holding the symbol's close are ignored.
        Panel = StockChartX1.GetPanelBySeriesName(StockChartX1.Symbol & ".close")
        If Panel <> eventArgs.panel Then
            Exit Sub
        End If
        ' The tick is placed at the close of LastVisibleRecord, not of the last record. When the
        ' view is scrolled back, it follows the right edge of what is shown.
        If StockChartX1.RealTimeXLabels Then
            lastValue = StockChartX1.GetValue(StockChartX1.Symbol & ".close", StockChartX1.LastVisibleRecord)
            StockChartX1.ShowLastTick(StockChartX1.Symbol & ".close", lastValue)
        End If
    End Sub

    ' The indicator type of each item of cboIndicators, for cmdIndicator.
    Private indicatorIDs As New List(Of Integer)

    ''' <summary>
    ''' Raised once per indicator during EnumIndicators at form load. Adding the name and the ID
    ''' together keeps the combo items and indicatorIDs in step, so item i of one matches entry i of
    ''' the other. Anything that adds to only one of them breaks cmdIndicator's lookup.
    ''' </summary>
    Private Sub StockChartX1_EnumIndicator(ByVal sender As System.Object, ByVal e As AxSTOCKCHARTXLib._DStockChartXEvents_EnumIndicatorEvent) Handles StockChartX1.EnumIndicator
        cboIndicators.Items.Add(e.indicatorName)
        indicatorIDs.Add(e.indicatorID)
    End Sub

    Private Sub StockChartX1_EnumPriceStyle(ByVal sender As System.Object, ByVal e As AxSTOCKCHARTXLib._DStockChartXEvents_EnumPriceStyleEvent) Handles StockChartX1.EnumPriceStyle
        ' Only the name is kept; no ID list is needed here.
        cboPriceStyles.Items.Add(e.priceStyleName)
    End Sub

    Private Sub mnuSeriesNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSeriesNames.Click
        ' EnumSeries raises EnumSeriesEvent once for each series on the chart, and each one opens
        ' its own message box.
        StockChartX1.EnumSeries()
    End Sub

    Private Sub StockChartX1_EnumSeriesEvent(ByVal sender As System.Object, ByVal e As AxSTOCKCHARTXLib._DStockChartXEvents_EnumSeriesEvent) Handles StockChartX1.EnumSeriesEvent
        MsgBox("Name: " & e.name & vbCrLf & "Panel: " & e.panel & vbCrLf & "Series Type: " & e.typeOfSeries)
    End Sub

    Private Sub mnuTrendLine_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrendLine.Click
        ' The name follows the current time to the second, so lines drawn in different seconds get
        ' different names for removal by name.
        StockChartX1.AddUserTrendLine(CStr(Date.Now))
    End Sub

    Private Sub mnuEllipse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEllipse.Click
        ' Each line-study menu below passes its study type and a time-based name in the same way.
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsEllipse, CStr(Date.Now))
    End Sub

    Private Sub mnuRectangle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRectangle.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsRectangle, CStr(Date.Now))
    End Sub

    ''' <summary>
    ''' The name is a fixed text rather than the time, so every use of this menu gives the same
    ''' name. The study type is the same lsRectangle that mnuRectangle uses.
    ''' </summary>
    Private Sub mnuSolidRectangle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSolidRectangle.Click
        Dim msg As String
        msg = "Test z-Order Back"
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsRectangle, msg)
    End Sub

    Private Sub mnuSpeedLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpeedLines.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsSpeedLines, CStr(Date.Now))
    End Sub

    Private Sub mnuGannFan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGannFan.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsGannFan, CStr(Date.Now))
    End Sub

    Private Sub mnuFibonacciArcs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFibonacciArcs.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsFibonacciArcs, CStr(Date.Now))
    End Sub


    Private Sub mnuFibonacciFan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFibonacciFan.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsFibonacciFan, CStr(Date.Now))
    End Sub

    Private Sub mnuFibonacciRetracements_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFibonacciRetracements.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsFibonacciRetracements, CStr(Date.Now))
    End Sub

    Private Sub mnuFibonacciTimeZones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFibonacciTimeZones.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsFibonacciTimeZones, CStr(Date.Now))
    End Sub

    Private Sub mnuTironeLevels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTironeLevels.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsTironeLevels, CStr(Date.Now))
    End Sub


    Private Sub mnuQuadrantLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuadrantLines.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsQuadrantLines, CStr(Date.Now))
    End Sub

    Private Sub mnuRaffRegression_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRaffRegression.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsRaffRegression, CStr(Date.Now))
    End Sub

    Private Sub mnuErrorChannels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuErrorChannels.Click
        StockChartX1.DrawLineStudy(STOCKCHARTXLib.StudyType.lsErrorChannel, CStr(Date.Now))
    End Sub

    ''' <summary>
    ''' Returns an already open connection to arcdata.mdb in the application folder, and the caller
    ''' must close it. The password setting is appended after the path, so it becomes part of the
    ''' connection string.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDbConnection
        Dim strConn As String
        Dim dbpath As String

        dbpath = Application.StartupPath
        dbpath = dbpath & "\arcdata.mdb" & _
        ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & dbpath
        GetArcdataConnection = New OleDbConnection(strConn)
        GetArcdataConnection.Open()
    End Function
    ''' <summary>
    ''' The same pattern for eod.mdb, which holds the sectors and the company details.
    ''' </summary>
    Private Function GetEodConnection() As OleDbConnection
        Dim strConn As String
        Dim dbpath As String

        dbpath = Application.StartupPath
        dbpath = dbpath & "\eod.mdb" & _
        ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & dbpath
        GetEodConnection = New OleDbConnection(strConn)
        GetEodConnection.Open()
    End Function

    ''' <summary>
    ''' The same pattern for pfsdb.mdb, which holds the saved options date.
    ''' </summary>
    Private Function GetPfsDBConnection() As OleDbConnection
        Dim strConn As String
        Dim dbpath As String

        dbpath = Application.StartupPath
        dbpath = dbpath & "\pfsdb.mdb" & _
        ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & dbpath
        GetPfsDBConnection = New OleDbConnection(strConn)
        GetPfsDBConnection.Open()
    End Function


    ''' <summary>
    ''' Returns True once every row has been read, and False if an error occurs after the reader is
    ''' open. Each row enlarges Data by one element, so after n rows Data(0) to Data(n-1) hold bars
    ''' and Data(n) stays empty, with UBound(Data) = n. With no rows Data has only that empty slot
    ''' and UBound 0. cmdAddNew relies on this free last slot.
    ''' </summary>
    Private Function LoadData(ByRef symbol As String) As Boolean
        ' get data from arcdata.mdb
        Dim strCmd As String
        Dim MyConn As OleDbConnection
        Dim MyCmd As OleDbCommand
        Dim MyReader As OleDbDataReader
        ' The time of day is dropped, so "dt > ?" compares against midnight of the chosen day. A
        ' row stored at midnight of that day is not returned; the following days are.
        Dim selectedDate As New DateTime(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)

        MyConn = GetArcdataConnection()
        ' OleDb binds the ? markers by position, not by name. The parameters must stay added in
        ' this order: code first, then the date.
        strCmd = "SELECT * FROM dse where code = ? and dt > ? order by dt asc"
        MyCmd = New OleDbCommand(strCmd, MyConn)
        MyCmd.Parameters.AddWithValue("@code", symbol)
        MyCmd.Parameters.Add("@dt", OleDbType.Date).Value = selectedDate
        MyReader = MyCmd.ExecuteReader()
        ' From here on any error jumps to ErrHandler, which closes the reader and the connection
        ' and returns False. Errors while opening the connection or running the query come before
        ' this line and reach the caller.
        On Error GoTo ErrHandler
        ReDim Data(0)
        Do While MyReader.Read = True
            ' Columns op, hp, lp, cp and vol feed the open, high, low, close and volume of the
            ' slot. The date is stored as whatever GetJDate returns for dt.
            Data(UBound(Data)).jDate = GetJDate(MyReader.Item("dt"))
            Data(UBound(Data)).OpenPrice = MyReader.Item("op")
            Data(UBound(Data)).HighPrice = MyReader.Item("hp")
            Data(UBound(Data)).LowPrice = MyReader.Item("lp")
            Data(UBound(Data)).ClosePrice = MyReader.Item("cp")
            Data(UBound(Data)).Volume = MyReader.Item("vol")
            ' The array is enlarged after each row, so the loop always writes into the current
            ' last element, and one empty slot is left when the rows run out.
            ReDim Preserve Data(UBound(Data) + 1)
        Loop
        MyConn.Close()
        Return True
ErrHandler:
        MyReader.Close()
        MyConn.Close()
        Return False
    End Function


    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' All three charts are emptied before the load, so a failed load leaves them blank rather
        ' than showing the previous company.
        StockChartX1.ClearAllSeries()
        StockChartX1.RemoveAllSeries()
        StockChartX2.ClearAllSeries()
        StockChartX2.RemoveAllSeries()
        StockChartX3.ClearAllSeries()
        StockChartX3.RemoveAllSeries()

        ' On failure a message is shown and neither LoadChart nor FillTextBox runs.
        If LoadData("" & ListBox1.Text & "") = False Then
            MsgBox("Couldn't load " & ListBox1.Text & "", MsgBoxStyle.Exclamation, "Market Today")
            Exit Sub
        End If
        Call LoadChart("" & ListBox1.Text & "")
        Dim query As String
        ' Each apostrophe is doubled so the name stays inside the SQL literal: A'B Ltd becomes
        ' 'A''B Ltd'. The match is made by the database.
        query = "Select * from company where cname = '" & ListBox1.Text.Replace("'", "''") & "'"
        FillTextBox(query)
    End Sub

    ''' <summary>
    ''' Fills the company's fields from the caller's query: each box shows the column of its own
    ''' name (cashdiv shows fcashdiv), dates as dd-MMM-yy. With several rows the last one stays.
    ''' </summary>
    Sub FillTextBox(ByVal Sqlstring As String)
        Dim eodCn As OleDbConnection = GetEodConnection()
        Dim CompanyReader As OleDbDataReader = New OleDbCommand(Sqlstring, eodCn).ExecuteReader
        Do While CompanyReader.Read = True
            ' Each of these text boxes needs a column with its Name in the query result (cashdiv
            ' reads fcashdiv). Reader.Item throws for a missing column, so renaming a box or
            ' dropping a column stops the fill.
            For Each Field As TextBox In New TextBox() {stockdiv, cashdiv, nav, fdecdt, agm, frecdt, q3end, yend, eps, q3eps, hyend, hyeps, q1end, q1eps, spgovt, spins, spfrgn, spdir, sppub, category, puc, auc, securities, lyeps, lq3eps, lhyeps, lq1eps}
                Dim Value As Object = CompanyReader.Item(If(Field Is cashdiv, "fcashdiv", Field.Name))
                ' A null column is a DBNull, whose ToString is empty, so that box is cleared. When
                ' the query returns no row, every box keeps the text of the previously chosen
                ' company.
                Field.Text = If(TypeOf Value Is Date, Format(Value, "dd-MMM-yy"), Value.ToString())
            Next
        Loop
        eodCn.Close()
    End Sub

    Private Sub frmMain_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' Resume Next lets the remaining assignments run if one of them fails.
        On Error Resume Next
        '----------------------------------------------
        '       Panel4 sizes
        '----------------------------------------------

        Panel4.Width = Me.Width
        '----------------------------------------------
        '       ListBoxes
        '----------------------------------------------

        Panel1.Width = Me.Width / 10 * 0.9
        ' Panel1 takes 9% of the form width and TabControl1 91%, with the panel to the right of
        ' the tab control. For a form 1000 pixels wide: Panel1 is 90, TabControl1 is 910, and
        ' Panel1 starts at x = 910.
        TabControl1.Width = Me.Width / 10 * 9.1
        TabControl1.Location = New Point(0, Me.picControls.Height)
        Panel1.Location = New Point(TabControl1.Width, Me.picControls.Height)
        ' Both sit directly below picControls and get the form height less picControls' height
        ' less 50.
        TabControl1.Height = Me.Height - Me.picControls.Height - 50
        Panel1.Height = Me.Height - Me.picControls.Height - 50
        ListBox.Width = Panel1.Width - 10
        ListBox1.Width = Panel1.Width - 10
        ' ListBox takes the top quarter of Panel1 and ListBox1 the three quarters below it. With
        ' Panel1 at 600 pixels high, ListBox is 150 high and ListBox1 is 450 high, starting at y =
        ' 150.
        ListBox.Height = Panel1.Height / 4 * 1
        ListBox1.Height = Panel1.Height / 4 * 3

        ListBox.Location = New Point(0, 0)
        ListBox1.Location = New Point(0, ListBox.Height)

        '----------------------------------------------
        '       StockChartX sizes
        '----------------------------------------------

        StockChartX3.Width = TabControl1.Width - 15
        StockChartX3.Height = TabControl1.Height - 25
        StockChartX1.Width = TabControl1.Width - 15
        StockChartX1.Height = TabControl1.Height - 25
        StockChartX2.Width = TabControl1.Width - 15
        StockChartX2.Height = TabControl1.Height - 25

        StockChartX3.Location = New Point(0, 0)
        StockChartX1.Location = New Point(0, 0)
        StockChartX2.Location = New Point(0, 0)
    End Sub

    Private Sub FMTStockChartX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The sectors for the first list; choosing one lists its companies in ListBox1.
        Dim eodCn As OleDbConnection = GetEodConnection()
        ' The sectors are listed in name order.
        Dim SectorReader As OleDbDataReader = New OleDbCommand("SELECT bseg FROM Sector order by bseg asc", eodCn).ExecuteReader
        Do While SectorReader.Read = True
            ListBox.Items.Add(SectorReader.Item("bseg"))
        Loop
        eodCn.Close()
        ' The date saved by btndtsave: LoadData reads the prices after it.
        Dim PfsCn As OleDbConnection = GetPfsDBConnection()
        Dim OptionsReader As OleDbDataReader = New OleDbCommand("SELECT dt FROM options", PfsCn).ExecuteReader
        ' If options has several rows, the last one read sets the picker. If it has none, the
        ' picker keeps its designer value.
        Do While OptionsReader.Read = True
            DateTimePicker1.Value = OptionsReader.Item("dt")
        Loop
        PfsCn.Close()
        ' These two calls raise the EnumIndicator and EnumPriceStyle events, which fill
        ' cboIndicators, indicatorIDs and cboPriceStyles. They run only here, once per load.
        StockChartX1.EnumIndicators()
        StockChartX1.EnumPriceStyles()
    End Sub

    Private Sub cboPriceStyles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPriceStyles.SelectedIndexChanged
        ' The items come from EnumPriceStyles in the control's order, so the index is the style.
        StockChartX1.PriceStyle = cboPriceStyles.SelectedIndex
        StockChartX1.Update()
    End Sub

    Private Sub cmdIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIndicator.Click
        ' The chosen indicator goes into a new panel; like the custom indicators, a second one of a
        ' type is numbered ("Relative Strength Index 2"). With none chosen the button does nothing.
        If cboIndicators.SelectedIndex < 0 Then Exit Sub
        ' The indicator type is looked up by the same index in the parallel list filled by
        ' EnumIndicator.
        Dim indicatorType As STOCKCHARTXLib.Indicator = indicatorIDs(cboIndicators.SelectedIndex)
        Dim sName As String = cboIndicators.Text
        ' With no indicator of that type yet, the count is 0 + 1 = 1 and the name is left without
        ' a number.
        Dim indicatorCount As Long = StockChartX1.GetIndicatorCountByType(indicatorType) + 1
        If indicatorCount > 1 Then sName = sName & " " & indicatorCount
        ' AddChartPanel is evaluated as an argument first, so each indicator gets a panel of its
        ' own.
        StockChartX1.AddIndicatorSeries(indicatorType, sName, StockChartX1.AddChartPanel(), True)
        StockChartX1.Update()
    End Sub

    Private Sub cmdAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNew.Click
        ' The new bar fills the free last slot of Data (see LoadData): the day after the last bar,
        ' opening at the last close and closing at the price given. With no bars loaded it does nothing.
        If Data Is Nothing OrElse UBound(Data) < 1 Then Exit Sub
        Dim n As Integer = UBound(Data)
        ' The new bar's date is the previous one plus 1. If the last close is 24.50 and 26 is
        ' entered: open 24.50, close 26, high 26, low 24.50. A blank entry gives a close of 0 and
        ' a low of 0. Volume keeps the empty slot's default value, zero.
        Data(n).jDate = Data(n - 1).jDate + 1
        Data(n).OpenPrice = Data(n - 1).ClosePrice
        Data(n).ClosePrice = Val(InputBox("Close price", cmdAddNew.Text, CStr(Data(n - 1).ClosePrice)))
        Data(n).HighPrice = Math.Max(Data(n).OpenPrice, Data(n).ClosePrice)
        Data(n).LowPrice = Math.Min(Data(n).OpenPrice, Data(n).ClosePrice)
        ' Enlarging again leaves a fresh empty last slot, so the next add works the same way and
        ' LoadData's layout is kept.
        ReDim Preserve Data(n + 1)
        ' The same bar is appended to the five series named after Symbol, so the chart and Data
        ' stay in step.
        StockChartX1.AppendValue(StockChartX1.Symbol & ".open", Data(n).jDate, Data(n).OpenPrice)
        StockChartX1.AppendValue(StockChartX1.Symbol & ".high", Data(n).jDate, Data(n).HighPrice)
        StockChartX1.AppendValue(StockChartX1.Symbol & ".low", Data(n).jDate, Data(n).LowPrice)
        StockChartX1.AppendValue(StockChartX1.Symbol & ".close", Data(n).jDate, Data(n).ClosePrice)
        StockChartX1.AppendValue(StockChartX1.Symbol & ".volume", Data(n).jDate, Data(n).Volume)
        StockChartX1.Update()
    End Sub

    Private Sub cmdTrendPenetration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrendPenetration.Click
        ' The trend line drawn next is watched: a close that crosses it raises TrendLinePenetration.
        StockChartX1.AddUserTrendLine(cmdTrendPenetration.Text)
        ' The watch is matched to the line by name, so the button text serves as the name in both
        ' calls.
        StockChartX1.AddTrendLineWatch(cmdTrendPenetration.Text, StockChartX1.Symbol & ".close")
    End Sub

    Private Sub StockChartX1_TrendLinePenetration(ByVal sender As System.Object, ByVal e As AxSTOCKCHARTXLib._DStockChartXEvents_TrendLinePenetrationEvent) Handles StockChartX1.TrendLinePenetration
        ' A positive direction is reported as upward; zero or negative as downward.
        MsgBox(e.seriesName & " crossed " & e.trendLineName & If(e.direction > 0, " upward", " downward"), MsgBoxStyle.Information, "Market Today")
    End Sub

    ' Opening an item's popup runs the same action as clicking it, as mnuTitles_Popup does.
    Public Sub mnuItem_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Popup, mnuAddHorizontalLine.Popup, mnuAddText.Popup, mnuAlign.Popup, mnuBackColor.Popup, mnuBarColor.Popup, mnuBarStyle.Popup, mnuContents.Popup, mnuCrosshairs.Popup, mnuDarvasBoxes.Popup, mnuDownColor.Popup, mnuExit.Popup, mnuForeColor.Popup, mnuGetMax.Popup, mnuGetMin.Popup, mnuGetSeriesValue.Popup, mnuGrid.Popup, mnuGridColor.Popup, mnuIndicatorValue.Popup, mnuLeftClickValuePanel.Popup, mnuRealtime.Popup, mnuRecordLabels.Popup, mnuReload.Popup, mnuResetYScale.Popup, mnuRightDrawingSpace.Popup, mnuScale.Popup, mnuScaleDecimals.Popup, mnuSeperatorBorders.Popup, mnuSeperators.Popup, mnuSeriesColor.Popup, mnuSetValue.Popup, mnuSetYScale.Popup, mnuThreeD.Popup, mnuUpColor.Popup, mnuWideCandles.Popup
        ' PerformClick raises the item's Click event with the item itself as sender, so handlers
        ' that call GetIndex on the sender still find the right index.
        CType(eventSender, MenuItem).PerformClick()
    End Sub

    Public Sub mnuReload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReload.Click
        ' The chosen company is loaded again from the database.
        ListBox1_SelectedIndexChanged(eventSender, eventArgs)
    End Sub

    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Public Sub mnuScale_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuScale.Click
        ' Item 0 is Semi-Log, item 1 Linear; only the chosen one is checked.
        Dim Index As Short = mnuScale.GetIndex(eventSender)
        _mnuScale_0.Checked = (Index = 0)
        _mnuScale_1.Checked = (Index = 1)
        ' Semi-log is on only when item 0 is chosen; item 1 turns it off.
        StockChartX1.SemiLogScale = (Index = 0)
        StockChartX1.Update()
    End Sub

    Public Sub mnuAlign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAlign.Click
        ' Item 0 puts the scale on the right, item 1 on the left.
        Dim Index As Short = mnuAlign.GetIndex(eventSender)
        _mnuAlign_0.Checked = (Index = 0)
        _mnuAlign_1.Checked = (Index = 1)
        StockChartX1.ScaleAlignment = If(Index = 0, STOCKCHARTXLib.ScaleAlignmentType.scAlignRight, STOCKCHARTXLib.ScaleAlignmentType.scLeft)
        StockChartX1.Update()
    End Sub

    Public Sub mnuGrid_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGrid.Click
        ' Each item toggles its own grid: item 0 the X grid, item 1 the Y grid.
        If mnuGrid.GetIndex(eventSender) = 0 Then
            _mnuGrid_0.Checked = Not StockChartX1.XGrid
            StockChartX1.XGrid = _mnuGrid_0.Checked
        Else
            _mnuGrid_1.Checked = Not StockChartX1.YGrid
            StockChartX1.YGrid = _mnuGrid_1.Checked
        End If
        StockChartX1.Update()
    End Sub

    Public Sub mnuScaleDecimals_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuScaleDecimals.Click
        ' The current precision is offered as the default. A blank or non-numeric entry gives Val
        ' 0, so no decimals.
        StockChartX1.ScalePrecision = Val(InputBox("Decimal places on the scale", "", CStr(StockChartX1.ScalePrecision)))
        StockChartX1.Update()
    End Sub

    Public Sub mnuRightDrawingSpace_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRightDrawingSpace.Click
        ' The current spacing is offered; a blank entry gives 0 pixels.
        StockChartX1.RightDrawingSpacePixels = Val(InputBox("Space right of the last bar, in pixels", "", CStr(StockChartX1.RightDrawingSpacePixels)))
        StockChartX1.Update()
    End Sub

    Public Sub mnuRealtime_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRealtime.Click
        ' In real-time mode the paint handler marks the last close with a tick.
        mnuRealtime.Checked = Not StockChartX1.RealTimeXLabels
        StockChartX1.RealTimeXLabels = mnuRealtime.Checked
        StockChartX1.Update()
    End Sub

    Public Sub mnuRecordLabels_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRecordLabels.Click
        mnuRecordLabels.Checked = Not StockChartX1.ShowRecordsForXLabels
        StockChartX1.ShowRecordsForXLabels = mnuRecordLabels.Checked
        StockChartX1.Update()
    End Sub

    Public Sub mnuSeperators_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSeperators.Click
        mnuSeperators.Checked = Not StockChartX1.HorizontalSeparators
        StockChartX1.HorizontalSeparators = mnuSeperators.Checked
        StockChartX1.Update()
    End Sub

    Public Sub mnuSeperatorBorders_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSeperatorBorders.Click
        mnuSeperatorBorders.Checked = Not StockChartX1.PanelBorders
        StockChartX1.PanelBorders = mnuSeperatorBorders.Checked
        StockChartX1.Update()
    End Sub

    Public Sub mnuLeftClickValuePanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLeftClickValuePanel.Click
        ' Toggles the box that a left click shows, in the same way as the other toggles.
        mnuLeftClickValuePanel.Checked = Not StockChartX1.ValuePanel
        StockChartX1.ValuePanel = mnuLeftClickValuePanel.Checked
    End Sub

    Public Sub mnuSetYScale_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetYScale.Click
        ' The price panel keeps the scale given until Reset Y Scale.
        Dim Max As Double = Val(InputBox("Top of the price scale", "", CStr(StockChartX1.GetMaxValue(StockChartX1.Symbol & ".high"))))
        Dim Min As Double = Val(InputBox("Bottom of the price scale", "", CStr(StockChartX1.GetMinValue(StockChartX1.Symbol & ".low"))))
        StockChartX1.SetYScale(0, Max, Min)
        StockChartX1.Update()
    End Sub

    Public Sub mnuCrosshairs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCrosshairs.Click
        mnuCrosshairs.Checked = Not StockChartX1.CrossHairs
        StockChartX1.CrossHairs = mnuCrosshairs.Checked
        StockChartX1.Update()
    End Sub

    Public Sub mnuAddHorizontalLine_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddHorizontalLine.Click
        ' A line across the price panel at the value given, the last close by default.
        StockChartX1.AddHorizontalLine(0, Val(InputBox("Value", "", CStr(StockChartX1.GetValue(StockChartX1.Symbol & ".close", StockChartX1.RecordCount)))))
        StockChartX1.Update()
    End Sub

    Public Sub mnuAddText_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddText.Click
        ' The text goes where the chart is clicked next.
        StockChartX1.AddUserTextObject(CStr(Date.Now), InputBox("Text", "", ""))
    End Sub

    Public Sub mnuForeColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuForeColor.Click
        StockChartX1.ChartForeColor = GetColor()
        StockChartX1.Update()
    End Sub

    Public Sub mnuBackColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBackColor.Click
        StockChartX1.ChartBackColor = GetColor()
        StockChartX1.Update()
    End Sub

    Public Sub mnuGridColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGridColor.Click
        StockChartX1.GridColor = GetColor()
        StockChartX1.Update()
    End Sub

    Public Sub mnuUpColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUpColor.Click
        StockChartX1.UpColor = GetColor()
        StockChartX1.Update()
    End Sub

    Public Sub mnuDownColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDownColor.Click
        StockChartX1.DownColor = GetColor()
        StockChartX1.Update()
    End Sub

    Public Sub mnuSeriesColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSeriesColor.Click
        ' SeriesColor takes an OLE colour, so the chosen Color is converted with
        ' ColorTranslator.ToOle.
        StockChartX1.SeriesColor(StockChartX1.Symbol & ".close") = ColorTranslator.ToOle(GetColor())
        StockChartX1.Update()
    End Sub

    Public Sub mnuBarColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBarColor.Click
        ' Only the current bar (the middle one, see LoadChart) gets the colour.
        StockChartX1.BarColor(currentBar, StockChartX1.Symbol & ".close") = ColorTranslator.ToOle(GetColor())
        StockChartX1.Update()
    End Sub

    Public Sub MenuItem1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem1.Click
        ' MenuItem1 sets the top colour of the background gradient; mnuGradientBottom sets the
        ' bottom one.
        StockChartX1.BackGradientTop = GetColor()
        StockChartX1.Update()
    End Sub

    Public Sub mnuGradientBottom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGradientBottom.Click
        StockChartX1.BackGradientBottom = GetColor()
        StockChartX1.Update()
    End Sub

    Public Sub mnuGradientValueView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGradientValueView.Click
        ' The top colour of the box that a left click shows.
        StockChartX1.ValueViewGradientTop = GetColor()
    End Sub

    Public Sub mnuThreeD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuThreeD.Click
        mnuThreeD.Checked = Not StockChartX1.ThreeDStyle
        StockChartX1.ThreeDStyle = mnuThreeD.Checked
        StockChartX1.Update()
    End Sub

    Public Sub mnuBarStyle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBarStyle.Click
        ' Item 0 draws the prices as bars, item 1 as candles.
        Dim Index As Short = mnuBarStyle.GetIndex(eventSender)
        _mnuBarStyle_0.Checked = (Index = 0)
        _mnuBarStyle_1.Checked = (Index = 1)
        ' Only the close series' type is changed; the control draws the bar or the candle from it.
        StockChartX1.SetSeriesType(StockChartX1.Symbol & ".close", If(Index = 0, STOCKCHARTXLib.SeriesType.stStockBarChart, STOCKCHARTXLib.SeriesType.stCandleChart))
        StockChartX1.Update()
    End Sub

    Public Sub mnuWideCandles_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuWideCandles.Click
        mnuWideCandles.Checked = Not StockChartX1.WideCandles
        StockChartX1.WideCandles = mnuWideCandles.Checked
        StockChartX1.Update()
    End Sub

    Public Sub mnuDarvasBoxes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDarvasBoxes.Click
        mnuDarvasBoxes.Checked = Not StockChartX1.DarvasBoxes
        StockChartX1.DarvasBoxes = mnuDarvasBoxes.Checked
        StockChartX1.Update()
    End Sub

    Public Sub mnuSeriesUpDownColors_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSeriesUpDownColors.Click
        ' The first colour asked for is for rising bars, the second for falling ones.
        StockChartX1.SetSeriesUpDownColors(StockChartX1.Symbol & ".close", ColorTranslator.ToOle(GetColor()), ColorTranslator.ToOle(GetColor()))
        StockChartX1.Update()
    End Sub

    Public Sub mnuGetMax_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGetMax.Click
        ' The maximum covers the whole high series; mnuGetMin uses the whole low series in the
        ' same way.
        MsgBox("Highest high: " & StockChartX1.GetMaxValue(StockChartX1.Symbol & ".high"), MsgBoxStyle.Information, mnuGetMax.Text)
    End Sub

    Public Sub mnuGetMin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGetMin.Click
        MsgBox("Lowest low: " & StockChartX1.GetMinValue(StockChartX1.Symbol & ".low"), MsgBoxStyle.Information, mnuGetMin.Text)
    End Sub

    Public Sub mnuGetSeriesValue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGetSeriesValue.Click
        ' Records count from 1; the current bar is offered.
        Dim Record As Integer = Val(InputBox("Record", "", CStr(currentBar)))
        MsgBox("Close at record " & Record & ": " & StockChartX1.GetValue(StockChartX1.Symbol & ".close", Record), MsgBoxStyle.Information, mnuGetSeriesValue.Text)
    End Sub

    Public Sub mnuSetValue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetValue.Click
        Dim Record As Integer = Val(InputBox("Record", "", CStr(currentBar)))
        ' The record is asked for first. The value prompt then offers that record's current close
        ' as its default.
        StockChartX1.SetValue(StockChartX1.Symbol & ".close", Record, Val(InputBox("Close at record " & Record, "", CStr(StockChartX1.GetValue(StockChartX1.Symbol & ".close", Record)))))
        StockChartX1.Update()
    End Sub

    Public Sub mnuIndicatorValue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuIndicatorValue.Click
        ' The last value of the indicator named as on the chart.
        Dim Name As String = InputBox("Indicator", "", "RSI")
        MsgBox(Name & " at the last bar: " & StockChartX1.GetValue(Name, StockChartX1.RecordCount), MsgBoxStyle.Information, mnuIndicatorValue.Text)
    End Sub

    Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        ' Shows the form's caption under the menu item's title.
        MsgBox(Me.Text, MsgBoxStyle.Information, mnuAbout.Text)
    End Sub

    Public Sub mnuContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuContents.Click
        ' Opens the help file at topic 0, while cmdHelp opens the topic of the chosen indicator.
        StockChartX1.ShowHelp(Environment.CurrentDirectory & "\TA.chm", 0)
    End Sub

End Class
