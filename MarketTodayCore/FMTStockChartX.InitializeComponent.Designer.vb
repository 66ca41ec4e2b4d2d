Partial Class FMTStockChartX
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMTStockChartX))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picControls = New System.Windows.Forms.Panel
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.btndtsave = New System.Windows.Forms.Button
        Me.cmdIndicator = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboIndicators = New System.Windows.Forms.ComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.spgovt = New System.Windows.Forms.TextBox
        Me.spins = New System.Windows.Forms.TextBox
        Me.spfrgn = New System.Windows.Forms.TextBox
        Me.spdir = New System.Windows.Forms.TextBox
        Me.sppub = New System.Windows.Forms.TextBox
        Me.category = New System.Windows.Forms.TextBox
        Me.puc = New System.Windows.Forms.TextBox
        Me.auc = New System.Windows.Forms.TextBox
        Me.securities = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.stockdiv = New System.Windows.Forms.TextBox
        Me.cashdiv = New System.Windows.Forms.TextBox
        Me.nav = New System.Windows.Forms.TextBox
        Me.fdecdt = New System.Windows.Forms.TextBox
        Me.agm = New System.Windows.Forms.TextBox
        Me.frecdt = New System.Windows.Forms.TextBox
        Me.q3end = New System.Windows.Forms.TextBox
        Me.yend = New System.Windows.Forms.TextBox
        Me.eps = New System.Windows.Forms.TextBox
        Me.q3eps = New System.Windows.Forms.TextBox
        Me.hyend = New System.Windows.Forms.TextBox
        Me.hyeps = New System.Windows.Forms.TextBox
        Me.q1end = New System.Windows.Forms.TextBox
        Me.q1eps = New System.Windows.Forms.TextBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lyeps = New System.Windows.Forms.TextBox
        Me.lq3eps = New System.Windows.Forms.TextBox
        Me.lhyeps = New System.Windows.Forms.TextBox
        Me.lq1eps = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.cmdTrendPenetration = New System.Windows.Forms.Button
        Me.cmdRight = New System.Windows.Forms.Button
        Me.cmdLeft = New System.Windows.Forms.Button
        Me.cmdZoomIn = New System.Windows.Forms.Button
        Me.cmdZoomOut = New System.Windows.Forms.Button
        Me.cmdUserZoom = New System.Windows.Forms.Button
        Me.cmdUnZoom = New System.Windows.Forms.Button
        Me.cmdAddNew = New System.Windows.Forms.Button
        Me.cboPriceStyles = New System.Windows.Forms.ComboBox
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.txtMouse = New System.Windows.Forms.TextBox
        Me.lstEvents = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.mnuAlign = New Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray(Me.components)
        Me._mnuAlign_0 = New System.Windows.Forms.MenuItem
        Me._mnuAlign_1 = New System.Windows.Forms.MenuItem
        Me.mnuBarStyle = New Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray(Me.components)
        Me._mnuBarStyle_0 = New System.Windows.Forms.MenuItem
        Me._mnuBarStyle_1 = New System.Windows.Forms.MenuItem
        Me.mnuGrid = New Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray(Me.components)
        Me._mnuGrid_0 = New System.Windows.Forms.MenuItem
        Me._mnuGrid_1 = New System.Windows.Forms.MenuItem
        Me.mnuScale = New Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray(Me.components)
        Me._mnuScale_0 = New System.Windows.Forms.MenuItem
        Me._mnuScale_1 = New System.Windows.Forms.MenuItem
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuReload = New System.Windows.Forms.MenuItem
        Me.s1 = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.s2 = New System.Windows.Forms.MenuItem
        Me.mnuSaveBitmap = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuLoad = New System.Windows.Forms.MenuItem
        Me.s3 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuScaleType = New System.Windows.Forms.MenuItem
        Me.mnuScaleAlignment = New System.Windows.Forms.MenuItem
        Me.mnuGridXY = New System.Windows.Forms.MenuItem
        Me.mnuScaleDecimals = New System.Windows.Forms.MenuItem
        Me.mnuRightDrawingSpace = New System.Windows.Forms.MenuItem
        Me.mnuRealtime = New System.Windows.Forms.MenuItem
        Me.mnuRecordLabels = New System.Windows.Forms.MenuItem
        Me.mnuSeperators = New System.Windows.Forms.MenuItem
        Me.mnuSeperatorBorders = New System.Windows.Forms.MenuItem
        Me.mnuTitles = New System.Windows.Forms.MenuItem
        Me.mnuLeftClickValuePanel = New System.Windows.Forms.MenuItem
        Me.mnuSetYScale = New System.Windows.Forms.MenuItem
        Me.mnuResetYScale = New System.Windows.Forms.MenuItem
        Me.s4 = New System.Windows.Forms.MenuItem
        Me.mnuCrosshairs = New System.Windows.Forms.MenuItem
        Me.mnuDrawing = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuTrendLine = New System.Windows.Forms.MenuItem
        Me.mnuEllipse = New System.Windows.Forms.MenuItem
        Me.mnuRectangle = New System.Windows.Forms.MenuItem
        Me.mnuSpeedLines = New System.Windows.Forms.MenuItem
        Me.mnuGannFan = New System.Windows.Forms.MenuItem
        Me.mnuFibonacciArcs = New System.Windows.Forms.MenuItem
        Me.mnuFibonacciFan = New System.Windows.Forms.MenuItem
        Me.mnuFibonacciRetracements = New System.Windows.Forms.MenuItem
        Me.mnuFibonacciTimeZones = New System.Windows.Forms.MenuItem
        Me.mnuTironeLevels = New System.Windows.Forms.MenuItem
        Me.mnuQuadrantLines = New System.Windows.Forms.MenuItem
        Me.mnuRaffRegression = New System.Windows.Forms.MenuItem
        Me.mnuErrorChannels = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuSolidRectangle = New System.Windows.Forms.MenuItem
        Me.mnuAddHorizontalLine = New System.Windows.Forms.MenuItem
        Me.mnuAddSymbols = New System.Windows.Forms.MenuItem
        Me.mnuAddFileBmp = New System.Windows.Forms.MenuItem
        Me.mnuAddText = New System.Windows.Forms.MenuItem
        Me.mnuColors = New System.Windows.Forms.MenuItem
        Me.mnuForeColor = New System.Windows.Forms.MenuItem
        Me.mnuBackColor = New System.Windows.Forms.MenuItem
        Me.mnuGridColor = New System.Windows.Forms.MenuItem
        Me.mnuUpColor = New System.Windows.Forms.MenuItem
        Me.mnuDownColor = New System.Windows.Forms.MenuItem
        Me.mnuSeriesColor = New System.Windows.Forms.MenuItem
        Me.mnuBarColor = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuGradientBottom = New System.Windows.Forms.MenuItem
        Me.mnuGradientValueView = New System.Windows.Forms.MenuItem
        Me.mnuStyles = New System.Windows.Forms.MenuItem
        Me.mnuWickWidth = New System.Windows.Forms.MenuItem
        Me.mnuThreeD = New System.Windows.Forms.MenuItem
        Me.mnuBarStyles = New System.Windows.Forms.MenuItem
        Me.mnuWideCandles = New System.Windows.Forms.MenuItem
        Me.mnuDarvasBoxes = New System.Windows.Forms.MenuItem
        Me.mnuSeriesUpDownColors = New System.Windows.Forms.MenuItem
        Me.mnuData = New System.Windows.Forms.MenuItem
        Me.mnuGetMax = New System.Windows.Forms.MenuItem
        Me.mnuGetMin = New System.Windows.Forms.MenuItem
        Me.s5 = New System.Windows.Forms.MenuItem
        Me.mnuGetSeriesValue = New System.Windows.Forms.MenuItem
        Me.mnuSetValue = New System.Windows.Forms.MenuItem
        Me.s6 = New System.Windows.Forms.MenuItem
        Me.mnuIndicatorValue = New System.Windows.Forms.MenuItem
        Me.mnuSeriesNames = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuCustomIndicator = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.s7 = New System.Windows.Forms.MenuItem
        Me.mnuContents = New System.Windows.Forms.MenuItem
        Me.ctmDeleteSeries = New System.Windows.Forms.ContextMenu
        Me.mniDeleteSeries = New System.Windows.Forms.MenuItem
        Me.ctmDeleteObject = New System.Windows.Forms.ContextMenu
        Me.mniDeleteObject = New System.Windows.Forms.MenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.StockChartX1 = New AxSTOCKCHARTXLib.AxStockChartX
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.StockChartX2 = New AxSTOCKCHARTXLib.AxStockChartX
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.StockChartX3 = New AxSTOCKCHARTXLib.AxStockChartX
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ListBox = New System.Windows.Forms.ListBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.picControls.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Frame8.SuspendLayout()
        CType(Me.mnuAlign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBarStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuScale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.StockChartX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'picControls
        '
        Me.picControls.BackColor = System.Drawing.SystemColors.Control
        Me.picControls.Controls.Add(Me.DateTimePicker1)
        Me.picControls.Controls.Add(Me.cmdHelp)
        Me.picControls.Controls.Add(Me.btndtsave)
        Me.picControls.Controls.Add(Me.cmdIndicator)
        Me.picControls.Controls.Add(Me.Label1)
        Me.picControls.Controls.Add(Me.cboIndicators)
        Me.picControls.Controls.Add(Me.Panel4)
        Me.picControls.Controls.Add(Me.cmdTrendPenetration)
        Me.picControls.Controls.Add(Me.cmdRight)
        Me.picControls.Controls.Add(Me.cmdLeft)
        Me.picControls.Controls.Add(Me.cmdZoomIn)
        Me.picControls.Controls.Add(Me.cmdZoomOut)
        Me.picControls.Controls.Add(Me.cmdUserZoom)
        Me.picControls.Controls.Add(Me.cmdUnZoom)
        Me.picControls.Controls.Add(Me.cmdAddNew)
        Me.picControls.Controls.Add(Me.cboPriceStyles)
        Me.picControls.Controls.Add(Me.Frame8)
        Me.picControls.Controls.Add(Me.Label4)
        Me.picControls.Cursor = System.Windows.Forms.Cursors.Default
        Me.picControls.Dock = System.Windows.Forms.DockStyle.Top
        Me.picControls.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picControls.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picControls.Location = New System.Drawing.Point(0, 0)
        Me.picControls.Name = "picControls"
        Me.picControls.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picControls.Size = New System.Drawing.Size(1250, 86)
        Me.picControls.TabIndex = 0
        Me.picControls.TabStop = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(980, 4)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(80, 22)
        Me.DateTimePicker1.TabIndex = 155
        Me.DateTimePicker1.Value = New Date(2008, 1, 1, 0, 0, 0, 0)
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(1130, 1)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(89, 25)
        Me.cmdHelp.TabIndex = 154
        Me.cmdHelp.Text = "Indicator Help"
        Me.cmdHelp.UseVisualStyleBackColor = False
        Me.cmdHelp.Visible = False
        '
        'btndtsave
        '
        Me.btndtsave.BackColor = System.Drawing.SystemColors.Control
        Me.btndtsave.Cursor = System.Windows.Forms.Cursors.Default
        Me.btndtsave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndtsave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btndtsave.Location = New System.Drawing.Point(1066, 1)
        Me.btndtsave.Name = "btndtsave"
        Me.btndtsave.Size = New System.Drawing.Size(62, 25)
        Me.btndtsave.TabIndex = 153
        Me.btndtsave.Text = "Set Date"
        Me.btndtsave.UseVisualStyleBackColor = False
        '
        'cmdIndicator
        '
        Me.cmdIndicator.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIndicator.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIndicator.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIndicator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIndicator.Location = New System.Drawing.Point(455, 0)
        Me.cmdIndicator.Name = "cmdIndicator"
        Me.cmdIndicator.Size = New System.Drawing.Size(79, 25)
        Me.cmdIndicator.TabIndex = 89
        Me.cmdIndicator.Text = "Add Indicator"
        Me.cmdIndicator.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(229, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(83, 20)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Indicators List"
        '
        'cboIndicators
        '
        Me.cboIndicators.BackColor = System.Drawing.SystemColors.Window
        Me.cboIndicators.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboIndicators.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIndicators.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboIndicators.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboIndicators.Location = New System.Drawing.Point(312, 0)
        Me.cboIndicators.Name = "cboIndicators"
        Me.cboIndicators.Size = New System.Drawing.Size(137, 22)
        Me.cboIndicators.TabIndex = 87
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightYellow
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel9)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Location = New System.Drawing.Point(6, 31)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1232, 53)
        Me.Panel4.TabIndex = 86
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.spgovt)
        Me.Panel8.Controls.Add(Me.spins)
        Me.Panel8.Controls.Add(Me.spfrgn)
        Me.Panel8.Controls.Add(Me.spdir)
        Me.Panel8.Controls.Add(Me.sppub)
        Me.Panel8.Controls.Add(Me.category)
        Me.Panel8.Controls.Add(Me.puc)
        Me.Panel8.Controls.Add(Me.auc)
        Me.Panel8.Controls.Add(Me.securities)
        Me.Panel8.Location = New System.Drawing.Point(818, 20)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(411, 21)
        Me.Panel8.TabIndex = 478
        '
        'spgovt
        '
        Me.spgovt.BackColor = System.Drawing.Color.LightYellow
        Me.spgovt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spgovt.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spgovt.ForeColor = System.Drawing.Color.Teal
        Me.spgovt.Location = New System.Drawing.Point(362, 3)
        Me.spgovt.Name = "spgovt"
        Me.spgovt.Size = New System.Drawing.Size(33, 15)
        Me.spgovt.TabIndex = 483
        Me.spgovt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spins
        '
        Me.spins.BackColor = System.Drawing.Color.LightYellow
        Me.spins.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spins.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spins.ForeColor = System.Drawing.Color.Teal
        Me.spins.Location = New System.Drawing.Point(317, 2)
        Me.spins.Name = "spins"
        Me.spins.Size = New System.Drawing.Size(33, 15)
        Me.spins.TabIndex = 482
        Me.spins.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spfrgn
        '
        Me.spfrgn.BackColor = System.Drawing.Color.LightYellow
        Me.spfrgn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spfrgn.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spfrgn.ForeColor = System.Drawing.Color.Teal
        Me.spfrgn.Location = New System.Drawing.Point(276, 4)
        Me.spfrgn.Name = "spfrgn"
        Me.spfrgn.Size = New System.Drawing.Size(33, 15)
        Me.spfrgn.TabIndex = 481
        Me.spfrgn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spdir
        '
        Me.spdir.AcceptsReturn = True
        Me.spdir.BackColor = System.Drawing.Color.LightYellow
        Me.spdir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdir.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spdir.ForeColor = System.Drawing.Color.Teal
        Me.spdir.Location = New System.Drawing.Point(234, 3)
        Me.spdir.Name = "spdir"
        Me.spdir.Size = New System.Drawing.Size(33, 15)
        Me.spdir.TabIndex = 480
        Me.spdir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sppub
        '
        Me.sppub.BackColor = System.Drawing.Color.LightYellow
        Me.sppub.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sppub.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sppub.ForeColor = System.Drawing.Color.Teal
        Me.sppub.Location = New System.Drawing.Point(190, 3)
        Me.sppub.Name = "sppub"
        Me.sppub.Size = New System.Drawing.Size(33, 15)
        Me.sppub.TabIndex = 479
        Me.sppub.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'category
        '
        Me.category.BackColor = System.Drawing.Color.LightYellow
        Me.category.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.category.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.category.ForeColor = System.Drawing.Color.Teal
        Me.category.Location = New System.Drawing.Point(3, 4)
        Me.category.Name = "category"
        Me.category.Size = New System.Drawing.Size(40, 15)
        Me.category.TabIndex = 478
        Me.category.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'puc
        '
        Me.puc.AcceptsReturn = True
        Me.puc.BackColor = System.Drawing.Color.LightYellow
        Me.puc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.puc.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puc.ForeColor = System.Drawing.Color.Teal
        Me.puc.Location = New System.Drawing.Point(95, 3)
        Me.puc.Name = "puc"
        Me.puc.Size = New System.Drawing.Size(39, 15)
        Me.puc.TabIndex = 475
        Me.puc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'auc
        '
        Me.auc.BackColor = System.Drawing.Color.LightYellow
        Me.auc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.auc.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.auc.ForeColor = System.Drawing.Color.Teal
        Me.auc.Location = New System.Drawing.Point(51, 2)
        Me.auc.Name = "auc"
        Me.auc.Size = New System.Drawing.Size(38, 15)
        Me.auc.TabIndex = 474
        Me.auc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'securities
        '
        Me.securities.BackColor = System.Drawing.Color.LightYellow
        Me.securities.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.securities.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.securities.ForeColor = System.Drawing.Color.Teal
        Me.securities.Location = New System.Drawing.Point(130, 4)
        Me.securities.Name = "securities"
        Me.securities.Size = New System.Drawing.Size(63, 15)
        Me.securities.TabIndex = 473
        Me.securities.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.stockdiv)
        Me.Panel5.Controls.Add(Me.cashdiv)
        Me.Panel5.Controls.Add(Me.nav)
        Me.Panel5.Controls.Add(Me.fdecdt)
        Me.Panel5.Controls.Add(Me.agm)
        Me.Panel5.Controls.Add(Me.frecdt)
        Me.Panel5.Controls.Add(Me.q3end)
        Me.Panel5.Controls.Add(Me.yend)
        Me.Panel5.Controls.Add(Me.eps)
        Me.Panel5.Controls.Add(Me.q3eps)
        Me.Panel5.Controls.Add(Me.hyend)
        Me.Panel5.Controls.Add(Me.hyeps)
        Me.Panel5.Controls.Add(Me.q1end)
        Me.Panel5.Controls.Add(Me.q1eps)
        Me.Panel5.Location = New System.Drawing.Point(49, 18)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(763, 19)
        Me.Panel5.TabIndex = 475
        '
        'stockdiv
        '
        Me.stockdiv.BackColor = System.Drawing.Color.LightYellow
        Me.stockdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.stockdiv.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockdiv.ForeColor = System.Drawing.Color.Teal
        Me.stockdiv.Location = New System.Drawing.Point(512, 3)
        Me.stockdiv.Name = "stockdiv"
        Me.stockdiv.Size = New System.Drawing.Size(42, 15)
        Me.stockdiv.TabIndex = 476
        Me.stockdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cashdiv
        '
        Me.cashdiv.BackColor = System.Drawing.Color.LightYellow
        Me.cashdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cashdiv.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashdiv.ForeColor = System.Drawing.Color.Teal
        Me.cashdiv.Location = New System.Drawing.Point(454, 2)
        Me.cashdiv.Name = "cashdiv"
        Me.cashdiv.Size = New System.Drawing.Size(42, 15)
        Me.cashdiv.TabIndex = 475
        Me.cashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nav
        '
        Me.nav.BackColor = System.Drawing.Color.LightYellow
        Me.nav.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nav.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nav.ForeColor = System.Drawing.Color.Teal
        Me.nav.Location = New System.Drawing.Point(410, 1)
        Me.nav.Name = "nav"
        Me.nav.Size = New System.Drawing.Size(35, 15)
        Me.nav.TabIndex = 474
        Me.nav.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fdecdt
        '
        Me.fdecdt.BackColor = System.Drawing.Color.LightYellow
        Me.fdecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fdecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdecdt.ForeColor = System.Drawing.Color.Teal
        Me.fdecdt.Location = New System.Drawing.Point(560, 3)
        Me.fdecdt.Name = "fdecdt"
        Me.fdecdt.Size = New System.Drawing.Size(60, 15)
        Me.fdecdt.TabIndex = 471
        Me.fdecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'agm
        '
        Me.agm.BackColor = System.Drawing.Color.LightYellow
        Me.agm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.agm.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agm.ForeColor = System.Drawing.Color.Teal
        Me.agm.Location = New System.Drawing.Point(692, 2)
        Me.agm.Name = "agm"
        Me.agm.Size = New System.Drawing.Size(60, 15)
        Me.agm.TabIndex = 473
        Me.agm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frecdt
        '
        Me.frecdt.BackColor = System.Drawing.Color.LightYellow
        Me.frecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.frecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frecdt.ForeColor = System.Drawing.Color.Teal
        Me.frecdt.Location = New System.Drawing.Point(626, 3)
        Me.frecdt.Name = "frecdt"
        Me.frecdt.Size = New System.Drawing.Size(60, 15)
        Me.frecdt.TabIndex = 472
        Me.frecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q3end
        '
        Me.q3end.AcceptsReturn = True
        Me.q3end.BackColor = System.Drawing.Color.LightYellow
        Me.q3end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3end.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3end.ForeColor = System.Drawing.Color.Teal
        Me.q3end.Location = New System.Drawing.Point(155, 2)
        Me.q3end.Name = "q3end"
        Me.q3end.Size = New System.Drawing.Size(45, 15)
        Me.q3end.TabIndex = 440
        Me.q3end.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'yend
        '
        Me.yend.AcceptsReturn = True
        Me.yend.BackColor = System.Drawing.Color.LightYellow
        Me.yend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yend.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yend.ForeColor = System.Drawing.Color.Teal
        Me.yend.Location = New System.Drawing.Point(50, 2)
        Me.yend.Name = "yend"
        Me.yend.Size = New System.Drawing.Size(45, 15)
        Me.yend.TabIndex = 439
        Me.yend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eps
        '
        Me.eps.BackColor = System.Drawing.Color.LightYellow
        Me.eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eps.ForeColor = System.Drawing.Color.Teal
        Me.eps.Location = New System.Drawing.Point(-1, 2)
        Me.eps.Name = "eps"
        Me.eps.Size = New System.Drawing.Size(45, 15)
        Me.eps.TabIndex = 438
        Me.eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q3eps
        '
        Me.q3eps.BackColor = System.Drawing.Color.LightYellow
        Me.q3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3eps.ForeColor = System.Drawing.Color.Teal
        Me.q3eps.Location = New System.Drawing.Point(103, 2)
        Me.q3eps.Name = "q3eps"
        Me.q3eps.Size = New System.Drawing.Size(46, 15)
        Me.q3eps.TabIndex = 437
        Me.q3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hyend
        '
        Me.hyend.AcceptsReturn = True
        Me.hyend.BackColor = System.Drawing.Color.LightYellow
        Me.hyend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyend.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyend.ForeColor = System.Drawing.Color.Teal
        Me.hyend.Location = New System.Drawing.Point(256, 2)
        Me.hyend.Name = "hyend"
        Me.hyend.Size = New System.Drawing.Size(45, 15)
        Me.hyend.TabIndex = 436
        Me.hyend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hyeps
        '
        Me.hyeps.BackColor = System.Drawing.Color.LightYellow
        Me.hyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyeps.ForeColor = System.Drawing.Color.Teal
        Me.hyeps.Location = New System.Drawing.Point(206, 2)
        Me.hyeps.Name = "hyeps"
        Me.hyeps.Size = New System.Drawing.Size(44, 15)
        Me.hyeps.TabIndex = 435
        Me.hyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q1end
        '
        Me.q1end.BackColor = System.Drawing.Color.LightYellow
        Me.q1end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1end.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1end.ForeColor = System.Drawing.Color.Teal
        Me.q1end.Location = New System.Drawing.Point(359, 2)
        Me.q1end.Name = "q1end"
        Me.q1end.Size = New System.Drawing.Size(45, 15)
        Me.q1end.TabIndex = 434
        Me.q1end.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q1eps
        '
        Me.q1eps.AcceptsReturn = True
        Me.q1eps.BackColor = System.Drawing.Color.LightYellow
        Me.q1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1eps.ForeColor = System.Drawing.Color.Teal
        Me.q1eps.Location = New System.Drawing.Point(307, 2)
        Me.q1eps.Name = "q1eps"
        Me.q1eps.Size = New System.Drawing.Size(46, 15)
        Me.q1eps.TabIndex = 433
        Me.q1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Controls.Add(Me.Label38)
        Me.Panel9.Controls.Add(Me.Label39)
        Me.Panel9.Controls.Add(Me.Label35)
        Me.Panel9.Controls.Add(Me.Label34)
        Me.Panel9.Controls.Add(Me.Label33)
        Me.Panel9.Controls.Add(Me.Label12)
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Controls.Add(Me.Label25)
        Me.Panel9.Location = New System.Drawing.Point(46, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(764, 19)
        Me.Panel9.TabIndex = 491
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(167, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 494
        Me.Label13.Text = "Q3End"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(461, -1)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(57, 13)
        Me.Label38.TabIndex = 492
        Me.Label38.Text = "CashDiv%"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(520, -1)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 13)
        Me.Label39.TabIndex = 491
        Me.Label39.Text = "Stock%"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(717, -2)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 13)
        Me.Label35.TabIndex = 490
        Me.Label35.Text = "AGM"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(639, -1)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 13)
        Me.Label34.TabIndex = 489
        Me.Label34.Text = "Rec. Date"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(571, -1)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 13)
        Me.Label33.TabIndex = 488
        Me.Label33.Text = "Decl Date"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(426, -2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 487
        Me.Label12.Text = "NAV"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(115, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 486
        Me.Label7.Text = "Q3Eps"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(15, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 485
        Me.Label9.Text = "Eps"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(314, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 484
        Me.Label5.Text = "Q1Eps"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(222, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 483
        Me.Label8.Text = "HyEps"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(60, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 13)
        Me.Label11.TabIndex = 493
        Me.Label11.Text = "Yend"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(266, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 495
        Me.Label21.Text = "HyEnd"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(366, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 13)
        Me.Label25.TabIndex = 496
        Me.Label25.Text = "Q1End"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(1055, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 490
        Me.Label16.Text = "Dir%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(1092, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 489
        Me.Label17.Text = "Frgn%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Maroon
        Me.Label18.Location = New System.Drawing.Point(1138, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 488
        Me.Label18.Text = "Ins%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Maroon
        Me.Label19.Location = New System.Drawing.Point(1178, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.TabIndex = 487
        Me.Label19.Text = "Govt%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(1006, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 13)
        Me.Label20.TabIndex = 486
        Me.Label20.Text = "Pub%"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(3, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 13)
        Me.Label26.TabIndex = 483
        Me.Label26.Text = "Current"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.lyeps)
        Me.Panel6.Controls.Add(Me.lq3eps)
        Me.Panel6.Controls.Add(Me.lhyeps)
        Me.Panel6.Controls.Add(Me.lq1eps)
        Me.Panel6.Location = New System.Drawing.Point(49, 34)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(763, 19)
        Me.Panel6.TabIndex = 476
        '
        'lyeps
        '
        Me.lyeps.BackColor = System.Drawing.Color.LightYellow
        Me.lyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lyeps.ForeColor = System.Drawing.Color.Teal
        Me.lyeps.Location = New System.Drawing.Point(-1, 3)
        Me.lyeps.Name = "lyeps"
        Me.lyeps.Size = New System.Drawing.Size(43, 15)
        Me.lyeps.TabIndex = 417
        Me.lyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lq3eps
        '
        Me.lq3eps.BackColor = System.Drawing.Color.LightYellow
        Me.lq3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq3eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq3eps.ForeColor = System.Drawing.Color.Teal
        Me.lq3eps.Location = New System.Drawing.Point(103, 3)
        Me.lq3eps.Name = "lq3eps"
        Me.lq3eps.Size = New System.Drawing.Size(44, 15)
        Me.lq3eps.TabIndex = 416
        Me.lq3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lhyeps
        '
        Me.lhyeps.BackColor = System.Drawing.Color.LightYellow
        Me.lhyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lhyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhyeps.ForeColor = System.Drawing.Color.Teal
        Me.lhyeps.Location = New System.Drawing.Point(206, 3)
        Me.lhyeps.Name = "lhyeps"
        Me.lhyeps.Size = New System.Drawing.Size(44, 15)
        Me.lhyeps.TabIndex = 415
        Me.lhyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lq1eps
        '
        Me.lq1eps.BackColor = System.Drawing.Color.LightYellow
        Me.lq1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq1eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq1eps.ForeColor = System.Drawing.Color.Teal
        Me.lq1eps.Location = New System.Drawing.Point(309, 3)
        Me.lq1eps.Name = "lq1eps"
        Me.lq1eps.Size = New System.Drawing.Size(44, 15)
        Me.lq1eps.TabIndex = 414
        Me.lq1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(911, 4)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 13)
        Me.Label23.TabIndex = 444
        Me.Label23.Text = "PUC"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(876, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 440
        Me.Label27.Text = "AUC"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(946, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 419
        Me.Label14.Text = "Securities"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(5, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 13)
        Me.Label15.TabIndex = 418
        Me.Label15.Text = "Last"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(815, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 13)
        Me.Label32.TabIndex = 485
        Me.Label32.Text = "Category"
        '
        'cmdTrendPenetration
        '
        Me.cmdTrendPenetration.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTrendPenetration.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTrendPenetration.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrendPenetration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTrendPenetration.Location = New System.Drawing.Point(882, 2)
        Me.cmdTrendPenetration.Name = "cmdTrendPenetration"
        Me.cmdTrendPenetration.Size = New System.Drawing.Size(105, 25)
        Me.cmdTrendPenetration.TabIndex = 10
        Me.cmdTrendPenetration.Text = "Trend Penetration"
        Me.cmdTrendPenetration.UseVisualStyleBackColor = False
        '
        'cmdRight
        '
        Me.cmdRight.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRight.Location = New System.Drawing.Point(612, 3)
        Me.cmdRight.Name = "cmdRight"
        Me.cmdRight.Size = New System.Drawing.Size(22, 25)
        Me.cmdRight.TabIndex = 4
        Me.cmdRight.Text = ">"
        Me.cmdRight.UseVisualStyleBackColor = False
        '
        'cmdLeft
        '
        Me.cmdLeft.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLeft.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLeft.Location = New System.Drawing.Point(591, 3)
        Me.cmdLeft.Name = "cmdLeft"
        Me.cmdLeft.Size = New System.Drawing.Size(22, 25)
        Me.cmdLeft.TabIndex = 3
        Me.cmdLeft.Text = "<"
        Me.cmdLeft.UseVisualStyleBackColor = False
        '
        'cmdZoomIn
        '
        Me.cmdZoomIn.BackColor = System.Drawing.SystemColors.Control
        Me.cmdZoomIn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdZoomIn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZoomIn.Location = New System.Drawing.Point(565, 3)
        Me.cmdZoomIn.Name = "cmdZoomIn"
        Me.cmdZoomIn.Size = New System.Drawing.Size(22, 25)
        Me.cmdZoomIn.TabIndex = 2
        Me.cmdZoomIn.Text = "+"
        Me.cmdZoomIn.UseVisualStyleBackColor = False
        '
        'cmdZoomOut
        '
        Me.cmdZoomOut.BackColor = System.Drawing.SystemColors.Control
        Me.cmdZoomOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdZoomOut.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZoomOut.Location = New System.Drawing.Point(544, 3)
        Me.cmdZoomOut.Name = "cmdZoomOut"
        Me.cmdZoomOut.Size = New System.Drawing.Size(22, 25)
        Me.cmdZoomOut.TabIndex = 1
        Me.cmdZoomOut.Text = "-"
        Me.cmdZoomOut.UseVisualStyleBackColor = False
        '
        'cmdUserZoom
        '
        Me.cmdUserZoom.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUserZoom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUserZoom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUserZoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUserZoom.Location = New System.Drawing.Point(640, 3)
        Me.cmdUserZoom.Name = "cmdUserZoom"
        Me.cmdUserZoom.Size = New System.Drawing.Size(73, 25)
        Me.cmdUserZoom.TabIndex = 5
        Me.cmdUserZoom.Text = "Zoom Icon"
        Me.cmdUserZoom.UseVisualStyleBackColor = False
        '
        'cmdUnZoom
        '
        Me.cmdUnZoom.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUnZoom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUnZoom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUnZoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUnZoom.Location = New System.Drawing.Point(719, 2)
        Me.cmdUnZoom.Name = "cmdUnZoom"
        Me.cmdUnZoom.Size = New System.Drawing.Size(73, 25)
        Me.cmdUnZoom.TabIndex = 6
        Me.cmdUnZoom.Text = "Reset Zoom"
        Me.cmdUnZoom.UseVisualStyleBackColor = False
        '
        'cmdAddNew
        '
        Me.cmdAddNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddNew.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddNew.Location = New System.Drawing.Point(793, 2)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(83, 25)
        Me.cmdAddNew.TabIndex = 7
        Me.cmdAddNew.Text = "Add New Bar"
        Me.cmdAddNew.UseVisualStyleBackColor = False
        '
        'cboPriceStyles
        '
        Me.cboPriceStyles.BackColor = System.Drawing.SystemColors.Window
        Me.cboPriceStyles.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPriceStyles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPriceStyles.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPriceStyles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPriceStyles.ItemHeight = 14
        Me.cboPriceStyles.Location = New System.Drawing.Point(92, 2)
        Me.cboPriceStyles.Name = "cboPriceStyles"
        Me.cboPriceStyles.Size = New System.Drawing.Size(137, 22)
        Me.cboPriceStyles.TabIndex = 0
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.txtMouse)
        Me.Frame8.Controls.Add(Me.lstEvents)
        Me.Frame8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(364, 30)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(137, 33)
        Me.Frame8.TabIndex = 5
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Events"
        Me.Frame8.Visible = False
        '
        'txtMouse
        '
        Me.txtMouse.Location = New System.Drawing.Point(165, 13)
        Me.txtMouse.Name = "txtMouse"
        Me.txtMouse.Size = New System.Drawing.Size(151, 20)
        Me.txtMouse.TabIndex = 12
        '
        'lstEvents
        '
        Me.lstEvents.BackColor = System.Drawing.SystemColors.Window
        Me.lstEvents.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstEvents.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEvents.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstEvents.ItemHeight = 14
        Me.lstEvents.Location = New System.Drawing.Point(8, 13)
        Me.lstEvents.Name = "lstEvents"
        Me.lstEvents.Size = New System.Drawing.Size(151, 32)
        Me.lstEvents.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(3, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(62, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Price Style"
        '
        '_mnuAlign_0
        '
        Me._mnuAlign_0.Checked = True
        Me.mnuAlign.SetIndex(Me._mnuAlign_0, CType(0, Short))
        Me._mnuAlign_0.Index = 0
        Me._mnuAlign_0.Text = "Align &Right"
        '
        '_mnuAlign_1
        '
        Me.mnuAlign.SetIndex(Me._mnuAlign_1, CType(1, Short))
        Me._mnuAlign_1.Index = 1
        Me._mnuAlign_1.Text = "Align &Left"
        '
        '_mnuBarStyle_0
        '
        Me.mnuBarStyle.SetIndex(Me._mnuBarStyle_0, CType(0, Short))
        Me._mnuBarStyle_0.Index = 0
        Me._mnuBarStyle_0.Text = "Standard"
        '
        '_mnuBarStyle_1
        '
        Me._mnuBarStyle_1.Checked = True
        Me.mnuBarStyle.SetIndex(Me._mnuBarStyle_1, CType(1, Short))
        Me._mnuBarStyle_1.Index = 1
        Me._mnuBarStyle_1.Text = "Candlestick"
        '
        '_mnuGrid_0
        '
        Me._mnuGrid_0.Checked = True
        Me.mnuGrid.SetIndex(Me._mnuGrid_0, CType(0, Short))
        Me._mnuGrid_0.Index = 0
        Me._mnuGrid_0.Text = "Show &X Grid"
        '
        '_mnuGrid_1
        '
        Me.mnuGrid.SetIndex(Me._mnuGrid_1, CType(1, Short))
        Me._mnuGrid_1.Index = 1
        Me._mnuGrid_1.Text = "Show &Y Grid"
        '
        '_mnuScale_0
        '
        Me.mnuScale.SetIndex(Me._mnuScale_0, CType(0, Short))
        Me._mnuScale_0.Index = 0
        Me._mnuScale_0.Text = "&Semi-Log"
        '
        '_mnuScale_1
        '
        Me._mnuScale_1.Checked = True
        Me.mnuScale.SetIndex(Me._mnuScale_1, CType(1, Short))
        Me._mnuScale_1.Index = 1
        Me._mnuScale_1.Text = "&Linear"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuView, Me.mnuDrawing, Me.mnuColors, Me.mnuStyles, Me.mnuData, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReload, Me.s1, Me.mnuPrint, Me.s2, Me.mnuSaveBitmap, Me.mnuSave, Me.mnuLoad, Me.s3, Me.mnuExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuReload
        '
        Me.mnuReload.Index = 0
        Me.mnuReload.Text = "Reload &Test File"
        '
        's1
        '
        Me.s1.Index = 1
        Me.s1.Text = "-"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 2
        Me.mnuPrint.Text = "&Print Chart"
        '
        's2
        '
        Me.s2.Index = 3
        Me.s2.Text = "-"
        '
        'mnuSaveBitmap
        '
        Me.mnuSaveBitmap.Index = 4
        Me.mnuSaveBitmap.Text = "Sa&ve Chart Bitmap"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 5
        Me.mnuSave.Text = "&Save Chart"
        '
        'mnuLoad
        '
        Me.mnuLoad.Index = 6
        Me.mnuLoad.Text = "&Load Chart"
        '
        's3
        '
        Me.s3.Index = 7
        Me.s3.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 8
        Me.mnuExit.Text = "E&xit"
        '
        'mnuView
        '
        Me.mnuView.Index = 1
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuScaleType, Me.mnuScaleAlignment, Me.mnuGridXY, Me.mnuScaleDecimals, Me.mnuRightDrawingSpace, Me.mnuRealtime, Me.mnuRecordLabels, Me.mnuSeperators, Me.mnuSeperatorBorders, Me.mnuTitles, Me.mnuLeftClickValuePanel, Me.mnuSetYScale, Me.mnuResetYScale, Me.s4, Me.mnuCrosshairs})
        Me.mnuView.Text = "&View"
        '
        'mnuScaleType
        '
        Me.mnuScaleType.Index = 0
        Me.mnuScaleType.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me._mnuScale_0, Me._mnuScale_1})
        Me.mnuScaleType.Text = "&Scale Type"
        '
        'mnuScaleAlignment
        '
        Me.mnuScaleAlignment.Index = 1
        Me.mnuScaleAlignment.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me._mnuAlign_0, Me._mnuAlign_1})
        Me.mnuScaleAlignment.Text = "Scale &Alignment"
        '
        'mnuGridXY
        '
        Me.mnuGridXY.Index = 2
        Me.mnuGridXY.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me._mnuGrid_0, Me._mnuGrid_1})
        Me.mnuGridXY.Text = "&Grids"
        '
        'mnuScaleDecimals
        '
        Me.mnuScaleDecimals.Index = 3
        Me.mnuScaleDecimals.Text = "&Scale Decimals"
        '
        'mnuRightDrawingSpace
        '
        Me.mnuRightDrawingSpace.Index = 4
        Me.mnuRightDrawingSpace.Text = "&Right Drawing Space"
        '
        'mnuRealtime
        '
        Me.mnuRealtime.Index = 5
        Me.mnuRealtime.Text = "Real&time Mode"
        '
        'mnuRecordLabels
        '
        Me.mnuRecordLabels.Index = 6
        Me.mnuRecordLabels.Text = "Show Records for X labels"
        '
        'mnuSeperators
        '
        Me.mnuSeperators.Index = 7
        Me.mnuSeperators.Text = "&Panel Seperators"
        '
        'mnuSeperatorBorders
        '
        Me.mnuSeperatorBorders.Index = 8
        Me.mnuSeperatorBorders.Text = "Panel &Borders"
        '
        'mnuTitles
        '
        Me.mnuTitles.Checked = True
        Me.mnuTitles.Index = 9
        Me.mnuTitles.Text = "Display Titles"
        '
        'mnuLeftClickValuePanel
        '
        Me.mnuLeftClickValuePanel.Checked = True
        Me.mnuLeftClickValuePanel.Index = 10
        Me.mnuLeftClickValuePanel.Text = "&Enable Left Click Box"
        '
        'mnuSetYScale
        '
        Me.mnuSetYScale.Index = 11
        Me.mnuSetYScale.Text = "Set &Y Scale"
        '
        'mnuResetYScale
        '
        Me.mnuResetYScale.Index = 12
        Me.mnuResetYScale.Text = "Reset Y Scale"
        '
        's4
        '
        Me.s4.Index = 13
        Me.s4.Text = "-"
        '
        'mnuCrosshairs
        '
        Me.mnuCrosshairs.Index = 14
        Me.mnuCrosshairs.Text = "Show Crosshairs"
        '
        'mnuDrawing
        '
        Me.mnuDrawing.Index = 2
        Me.mnuDrawing.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.mnuAddHorizontalLine, Me.mnuAddSymbols, Me.mnuAddFileBmp, Me.mnuAddText})
        Me.mnuDrawing.Text = "&Drawing"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTrendLine, Me.mnuEllipse, Me.mnuRectangle, Me.mnuSpeedLines, Me.mnuGannFan, Me.mnuFibonacciArcs, Me.mnuFibonacciFan, Me.mnuFibonacciRetracements, Me.mnuFibonacciTimeZones, Me.mnuTironeLevels, Me.mnuQuadrantLines, Me.mnuRaffRegression, Me.mnuErrorChannels, Me.MenuItem4, Me.mnuSolidRectangle})
        Me.MenuItem2.Text = "Add &Line Study"
        '
        'mnuTrendLine
        '
        Me.mnuTrendLine.Index = 0
        Me.mnuTrendLine.Text = "Trend Line"
        '
        'mnuEllipse
        '
        Me.mnuEllipse.Index = 1
        Me.mnuEllipse.Text = "Ellipse"
        '
        'mnuRectangle
        '
        Me.mnuRectangle.Index = 2
        Me.mnuRectangle.Text = "Rectangle"
        '
        'mnuSpeedLines
        '
        Me.mnuSpeedLines.Index = 3
        Me.mnuSpeedLines.Text = "Speed Lines"
        '
        'mnuGannFan
        '
        Me.mnuGannFan.Index = 4
        Me.mnuGannFan.Text = "Gann Fan "
        '
        'mnuFibonacciArcs
        '
        Me.mnuFibonacciArcs.Index = 5
        Me.mnuFibonacciArcs.Text = "Fibonacci Arcs"
        '
        'mnuFibonacciFan
        '
        Me.mnuFibonacciFan.Index = 6
        Me.mnuFibonacciFan.Text = "Fibonacci Fan"
        '
        'mnuFibonacciRetracements
        '
        Me.mnuFibonacciRetracements.Index = 7
        Me.mnuFibonacciRetracements.Text = "Fibonacci Retracements"
        '
        'mnuFibonacciTimeZones
        '
        Me.mnuFibonacciTimeZones.Index = 8
        Me.mnuFibonacciTimeZones.Text = "Fibonacci Time Zones"
        '
        'mnuTironeLevels
        '
        Me.mnuTironeLevels.Index = 9
        Me.mnuTironeLevels.Text = "Tirone Levels"
        '
        'mnuQuadrantLines
        '
        Me.mnuQuadrantLines.Index = 10
        Me.mnuQuadrantLines.Text = "Quadrant Lines"
        '
        'mnuRaffRegression
        '
        Me.mnuRaffRegression.Index = 11
        Me.mnuRaffRegression.Text = "Raff Regression"
        '
        'mnuErrorChannels
        '
        Me.mnuErrorChannels.Index = 12
        Me.mnuErrorChannels.Text = "Error Channels"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 13
        Me.MenuItem4.Text = "-"
        '
        'mnuSolidRectangle
        '
        Me.mnuSolidRectangle.Index = 14
        Me.mnuSolidRectangle.Text = "Draw Solid Rectangle"
        '
        'mnuAddHorizontalLine
        '
        Me.mnuAddHorizontalLine.Index = 1
        Me.mnuAddHorizontalLine.Text = "Add Hori&zontal Line"
        '
        'mnuAddSymbols
        '
        Me.mnuAddSymbols.Index = 2
        Me.mnuAddSymbols.Text = "Add &Symbol Objects"
        '
        'mnuAddFileBmp
        '
        Me.mnuAddFileBmp.Index = 3
        Me.mnuAddFileBmp.Text = "Add File BMP Symbols"
        '
        'mnuAddText
        '
        Me.mnuAddText.Index = 4
        Me.mnuAddText.Text = "Add Text Object"
        '
        'mnuColors
        '
        Me.mnuColors.Index = 3
        Me.mnuColors.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuForeColor, Me.mnuBackColor, Me.mnuGridColor, Me.mnuUpColor, Me.mnuDownColor, Me.mnuSeriesColor, Me.mnuBarColor, Me.MenuItem1, Me.mnuGradientBottom, Me.mnuGradientValueView})
        Me.mnuColors.Text = "&Colors"
        '
        'mnuForeColor
        '
        Me.mnuForeColor.Index = 0
        Me.mnuForeColor.Text = "Fore Color"
        '
        'mnuBackColor
        '
        Me.mnuBackColor.Index = 1
        Me.mnuBackColor.Text = "Back Color"
        '
        'mnuGridColor
        '
        Me.mnuGridColor.Index = 2
        Me.mnuGridColor.Text = "Grid Color"
        '
        'mnuUpColor
        '
        Me.mnuUpColor.Index = 3
        Me.mnuUpColor.Text = "Up Tick Color"
        '
        'mnuDownColor
        '
        Me.mnuDownColor.Index = 4
        Me.mnuDownColor.Text = "Down Tick Color"
        '
        'mnuSeriesColor
        '
        Me.mnuSeriesColor.Index = 5
        Me.mnuSeriesColor.Text = "Series Color"
        '
        'mnuBarColor
        '
        Me.mnuBarColor.Index = 6
        Me.mnuBarColor.Text = "Single Bar Color"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 7
        Me.MenuItem1.Text = "Gradient Top"
        '
        'mnuGradientBottom
        '
        Me.mnuGradientBottom.Index = 8
        Me.mnuGradientBottom.Text = "Gradient Bottom"
        '
        'mnuGradientValueView
        '
        Me.mnuGradientValueView.Index = 9
        Me.mnuGradientValueView.Text = "Gradient Value View"
        '
        'mnuStyles
        '
        Me.mnuStyles.Index = 4
        Me.mnuStyles.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWickWidth, Me.mnuThreeD, Me.mnuBarStyles, Me.mnuWideCandles, Me.mnuDarvasBoxes, Me.mnuSeriesUpDownColors})
        Me.mnuStyles.Text = "&Styles"
        '
        'mnuWickWidth
        '
        Me.mnuWickWidth.Index = 0
        Me.mnuWickWidth.Text = "Candle wick width"
        '
        'mnuThreeD
        '
        Me.mnuThreeD.Checked = True
        Me.mnuThreeD.Index = 1
        Me.mnuThreeD.Text = "Three D Style"
        '
        'mnuBarStyles
        '
        Me.mnuBarStyles.Index = 2
        Me.mnuBarStyles.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me._mnuBarStyle_0, Me._mnuBarStyle_1})
        Me.mnuBarStyles.Text = "Bar Style"
        '
        'mnuWideCandles
        '
        Me.mnuWideCandles.Index = 3
        Me.mnuWideCandles.Text = "Show Wide Candles"
        '
        'mnuDarvasBoxes
        '
        Me.mnuDarvasBoxes.Index = 4
        Me.mnuDarvasBoxes.Text = "Display Darvas Boxes"
        '
        'mnuSeriesUpDownColors
        '
        Me.mnuSeriesUpDownColors.Index = 5
        Me.mnuSeriesUpDownColors.Text = "Series Up/Down Colors"
        '
        'mnuData
        '
        Me.mnuData.Index = 5
        Me.mnuData.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuGetMax, Me.mnuGetMin, Me.s5, Me.mnuGetSeriesValue, Me.mnuSetValue, Me.s6, Me.mnuIndicatorValue, Me.mnuSeriesNames, Me.MenuItem3, Me.mnuCustomIndicator})
        Me.mnuData.Text = "&Data"
        '
        'mnuGetMax
        '
        Me.mnuGetMax.Index = 0
        Me.mnuGetMax.Text = "Get Max Value"
        '
        'mnuGetMin
        '
        Me.mnuGetMin.Index = 1
        Me.mnuGetMin.Text = "Get Min Value"
        '
        's5
        '
        Me.s5.Index = 2
        Me.s5.Text = "-"
        '
        'mnuGetSeriesValue
        '
        Me.mnuGetSeriesValue.Index = 3
        Me.mnuGetSeriesValue.Text = "Get Series Value"
        '
        'mnuSetValue
        '
        Me.mnuSetValue.Index = 4
        Me.mnuSetValue.Text = "Set Series Value"
        '
        's6
        '
        Me.s6.Index = 5
        Me.s6.Text = "-"
        '
        'mnuIndicatorValue
        '
        Me.mnuIndicatorValue.Index = 6
        Me.mnuIndicatorValue.Text = "Get Indicator Value"
        '
        'mnuSeriesNames
        '
        Me.mnuSeriesNames.Index = 7
        Me.mnuSeriesNames.Text = "Get All Series Names"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 8
        Me.MenuItem3.Text = "-"
        '
        'mnuCustomIndicator
        '
        Me.mnuCustomIndicator.Index = 9
        Me.mnuCustomIndicator.Text = "Add Custom Indicator"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 6
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbout, Me.s7, Me.mnuContents})
        Me.mnuHelp.Text = "&Help"
        Me.mnuHelp.Visible = False
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 0
        Me.mnuAbout.Text = "About Example"
        '
        's7
        '
        Me.s7.Index = 1
        Me.s7.Text = "-"
        '
        'mnuContents
        '
        Me.mnuContents.Index = 2
        Me.mnuContents.Text = "&Contents"
        '
        'ctmDeleteSeries
        '
        Me.ctmDeleteSeries.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniDeleteSeries})
        '
        'mniDeleteSeries
        '
        Me.mniDeleteSeries.Index = 0
        Me.mniDeleteSeries.Text = "&Delete Series"
        '
        'ctmDeleteObject
        '
        Me.ctmDeleteObject.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniDeleteObject})
        '
        'mniDeleteObject
        '
        Me.mniDeleteObject.Index = 0
        Me.mniDeleteObject.Text = "&Delete Object"
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(6, 138)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(617, 290)
        Me.TabControl1.TabIndex = 13
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.StockChartX1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(609, 263)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'StockChartX1
        '
        Me.StockChartX1.Enabled = True
        Me.StockChartX1.Location = New System.Drawing.Point(3, 3)
        Me.StockChartX1.Name = "StockChartX1"
        Me.StockChartX1.OcxState = CType(resources.GetObject("StockChartX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX1.Size = New System.Drawing.Size(356, 161)
        Me.StockChartX1.TabIndex = 15
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.StockChartX2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(609, 264)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'StockChartX2
        '
        Me.StockChartX2.Enabled = True
        Me.StockChartX2.Location = New System.Drawing.Point(3, 3)
        Me.StockChartX2.Name = "StockChartX2"
        Me.StockChartX2.OcxState = CType(resources.GetObject("StockChartX2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX2.Size = New System.Drawing.Size(388, 161)
        Me.StockChartX2.TabIndex = 14
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.StockChartX3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(609, 264)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'StockChartX3
        '
        Me.StockChartX3.Enabled = True
        Me.StockChartX3.Location = New System.Drawing.Point(6, 6)
        Me.StockChartX3.Name = "StockChartX3"
        Me.StockChartX3.OcxState = CType(resources.GetObject("StockChartX3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX3.Size = New System.Drawing.Size(368, 157)
        Me.StockChartX3.TabIndex = 13
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.ListBox)
        Me.Panel1.Location = New System.Drawing.Point(633, 114)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(114, 266)
        Me.Panel1.TabIndex = 16
        '
        'ListBox
        '
        Me.ListBox.BackColor = System.Drawing.Color.White
        Me.ListBox.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox.ForeColor = System.Drawing.Color.Teal
        Me.ListBox.FormattingEnabled = True
        Me.ListBox.Location = New System.Drawing.Point(2, 3)
        Me.ListBox.Name = "ListBox"
        Me.ListBox.Size = New System.Drawing.Size(106, 69)
        Me.ListBox.TabIndex = 90
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Teal
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(2, 78)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(106, 82)
        Me.ListBox1.TabIndex = 91
        '
        'FMTStockChartX
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1250, 513)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.picControls)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 42)
        Me.Menu = Me.MainMenu1
        Me.Name = "FMTStockChartX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Technical Chart & Indicators - Market Today 7 Pro © NORRINO 2013"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.picControls.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        CType(Me.mnuAlign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBarStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuScale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.StockChartX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
