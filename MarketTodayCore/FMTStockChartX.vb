' Declares the members of a stock chart window: public controls (navigation buttons, two delete
' context menus, a row of drawing-tool and series menu items, three tab pages with panels, labels
' and text boxes, two list boxes and a date picker) and private fields that hold bar data and the
' draw object being built. The constructor calls InitializeComponent, and Dispose frees the
' components container before the base form. Option Compare Text makes =, <, > and Like on strings
' in this file ignore case, so "ABC" = "abc" is True.
Option Compare Text

Partial Friend Class FMTStockChartX
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in this partial class bind to the button's events,
    ''' and assigning a new Button to the field moves those handlers to the new instance.
    ''' </summary>
    Public WithEvents cmdRight As System.Windows.Forms.Button
    Public WithEvents cmdLeft As System.Windows.Forms.Button
    Public MainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' The two context menus each carry one delete item, mniDeleteSeries and mniDeleteObject, so
    ''' their Popup and Click events can be handled separately.
    ''' </summary>
    Public WithEvents ctmDeleteSeries As System.Windows.Forms.ContextMenu
    Public WithEvents mniDeleteSeries As System.Windows.Forms.MenuItem
    Public WithEvents mniDeleteObject As System.Windows.Forms.MenuItem
    Public WithEvents ctmDeleteObject As System.Windows.Forms.ContextMenu
    Public WithEvents txtMouse As System.Windows.Forms.TextBox
    Public WithEvents mnuSeriesUpDownColors As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuGradientBottom As System.Windows.Forms.MenuItem
    Public WithEvents mnuGradientValueView As System.Windows.Forms.MenuItem
    Public WithEvents mnuSeriesNames As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The drawing-tool items from here down, plus mnuSolidRectangle at the end of the list, are
    ''' WithEvents so each can have its own Click handler.
    ''' </summary>
    Public WithEvents mnuTrendLine As System.Windows.Forms.MenuItem
    Public WithEvents mnuEllipse As System.Windows.Forms.MenuItem
    Public WithEvents mnuRectangle As System.Windows.Forms.MenuItem
    Public WithEvents mnuSpeedLines As System.Windows.Forms.MenuItem
    Public WithEvents mnuGannFan As System.Windows.Forms.MenuItem
    Public WithEvents mnuFibonacciArcs As System.Windows.Forms.MenuItem
    Public WithEvents mnuFibonacciFan As System.Windows.Forms.MenuItem
    Public WithEvents mnuFibonacciRetracements As System.Windows.Forms.MenuItem
    Public WithEvents mnuFibonacciTimeZones As System.Windows.Forms.MenuItem
    Public WithEvents mnuTironeLevels As System.Windows.Forms.MenuItem
    Public WithEvents mnuQuadrantLines As System.Windows.Forms.MenuItem
    Public WithEvents mnuRaffRegression As System.Windows.Forms.MenuItem
    Public WithEvents mnuErrorChannels As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Public WithEvents mnuCustomIndicator As System.Windows.Forms.MenuItem
    Public WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents Panel5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These text boxes are public fields, so code outside the form can read or overwrite their
    ''' Text directly, without going through any validation in this class.
    ''' </summary>
    Public WithEvents stockdiv As System.Windows.Forms.TextBox
    Public WithEvents cashdiv As System.Windows.Forms.TextBox
    Public WithEvents nav As System.Windows.Forms.TextBox
    Public WithEvents fdecdt As System.Windows.Forms.TextBox
    Public WithEvents agm As System.Windows.Forms.TextBox
    Public WithEvents frecdt As System.Windows.Forms.TextBox
    Public WithEvents q3end As System.Windows.Forms.TextBox
    Public WithEvents yend As System.Windows.Forms.TextBox
    Public WithEvents eps As System.Windows.Forms.TextBox
    Public WithEvents q3eps As System.Windows.Forms.TextBox
    Public WithEvents hyend As System.Windows.Forms.TextBox
    Public WithEvents hyeps As System.Windows.Forms.TextBox
    Public WithEvents q1end As System.Windows.Forms.TextBox
    Public WithEvents q1eps As System.Windows.Forms.TextBox
    Public WithEvents Panel9 As System.Windows.Forms.Panel
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Panel8 As System.Windows.Forms.Panel
    Public WithEvents spgovt As System.Windows.Forms.TextBox
    Public WithEvents spins As System.Windows.Forms.TextBox
    Public WithEvents spfrgn As System.Windows.Forms.TextBox
    Public WithEvents spdir As System.Windows.Forms.TextBox
    Public WithEvents sppub As System.Windows.Forms.TextBox
    Public WithEvents category As System.Windows.Forms.TextBox
    Public WithEvents puc As System.Windows.Forms.TextBox
    Public WithEvents auc As System.Windows.Forms.TextBox
    Public WithEvents securities As System.Windows.Forms.TextBox
    Public WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents lyeps As System.Windows.Forms.TextBox
    Public WithEvents lq3eps As System.Windows.Forms.TextBox
    Public WithEvents lhyeps As System.Windows.Forms.TextBox
    Public WithEvents lq1eps As System.Windows.Forms.TextBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' With WithEvents, a change to the picker's value can raise ValueChanged into a handler in
    ''' this class.
    ''' </summary>
    Public WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents ListBox As System.Windows.Forms.ListBox
    Public WithEvents ListBox1 As System.Windows.Forms.ListBox
    Public WithEvents mnuSolidRectangle As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' It defaults to 0 until assigned, so code that reads it before any assignment gets the first
    ''' index.
    ''' </summary>
    Private currentBar As Integer
    ''' <summary>
    ''' The array is declared without bounds and is Nothing until it is ReDim'd or assigned, so
    ''' Length or any index on it throws until then.
    ''' </summary>
    Private Data() As BarData
    Private m_name As String 'name of draw object currently being drawn
    Private m_objectType As Integer 'type of draw object currently being drawn
    Private m_record As Integer 'an identifier used for draw objects

    'Geometry properties
    Private m_X As Single, m_Y As Single

    ''' <summary>
    ''' The HtmlHelpA alias picks the ANSI export of hhctrl.ocx, so pszFile is marshaled as an ANSI
    ''' string. The Integer result is the handle of the help window that opens, or 0 if no window is
    ''' created.
    ''' </summary>
    Private Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer

    ''' <summary>
    ''' Controls built by InitializeComponent exist only after this call, so any use of them belongs
    ''' after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call. On the finalizer path it is False,
        ' and other managed objects may already be finalized, so they are not touched.
        If Disposing Then
            ' components is Nothing if no component was ever added to it, so the check keeps
            ' Dispose from raising NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both paths, so the form's own window handle and child controls are
        ' released whether or not Disposing is True.
        MyBase.Dispose(Disposing)
    End Sub
End Class
