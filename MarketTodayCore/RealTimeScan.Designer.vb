Partial Class RealTimeScan
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RealTimeScan))
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvindscan = New System.Windows.Forms.ListView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.StockChartX1 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lvperatio = New System.Windows.Forms.ListView()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnupdate = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.sval = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chp = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.EqDt = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ScanDseDt = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CPInterval = New System.Windows.Forms.TextBox()
        Me.dt = New System.Windows.Forms.TextBox()
        Me.hl = New System.Windows.Forms.TextBox()
        Me.low = New System.Windows.Forms.TextBox()
        Me.high = New System.Windows.Forms.TextBox()
        Me.vol = New System.Windows.Forms.TextBox()
        Me.trd = New System.Windows.Forms.TextBox()
        Me.ycp = New System.Windows.Forms.TextBox()
        Me.ltp = New System.Windows.Forms.TextBox()
        Me.op = New System.Windows.Forms.TextBox()
        Me.MACDSell = New System.Windows.Forms.Button()
        Me.macdbuy = New System.Windows.Forms.Button()
        Me.cmdRSI = New System.Windows.Forms.Button()
        Me.cmdwilliamsr = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rsi2 = New System.Windows.Forms.TextBox()
        Me.rsi1 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.williamsr2 = New System.Windows.Forms.TextBox()
        Me.williamsr1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.scxp8 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.scxp7 = New System.Windows.Forms.TextBox()
        Me.scxp6 = New System.Windows.Forms.TextBox()
        Me.scxp5 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.indperiod = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.scxp3 = New System.Windows.Forms.TextBox()
        Me.scxp2 = New System.Windows.Forms.TextBox()
        Me.scxp1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DTP9M = New System.Windows.Forms.DateTimePicker()
        Me.LDTP = New System.Windows.Forms.DateTimePicker()
        Me.LLDTP = New System.Windows.Forms.DateTimePicker()
        Me.verifyEod = New System.Windows.Forms.TextBox()
        Me.verify1 = New System.Windows.Forms.TextBox()
        Me.scp2 = New System.Windows.Forms.TextBox()
        Me.scp1 = New System.Windows.Forms.TextBox()
        Me.ieod = New System.Windows.Forms.TextBox()
        Me.iEodDt = New System.Windows.Forms.DateTimePicker()
        Me.iload = New System.Windows.Forms.ListBox()
        Me.oScan = New System.Windows.Forms.ListBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnXml = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StockChartX2 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.lblscript = New System.Windows.Forms.Label()
        Me.lblStochD = New System.Windows.Forms.Label()
        Me.lblStochD2 = New System.Windows.Forms.Label()
        Me.lblStochK = New System.Windows.Forms.Label()
        Me.lblStochK2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblMACDSignal2 = New System.Windows.Forms.Label()
        Me.lblMACDSignal = New System.Windows.Forms.Label()
        Me.lblMACD2 = New System.Windows.Forms.Label()
        Me.lblMACD = New System.Windows.Forms.Label()
        Me.lblHistogram2 = New System.Windows.Forms.Label()
        Me.lblHistogram = New System.Windows.Forms.Label()
        Me.lblvolosc = New System.Windows.Forms.Label()
        Me.lblMFI = New System.Windows.Forms.Label()
        Me.lblcci = New System.Windows.Forms.Label()
        Me.lblwilliamsr = New System.Windows.Forms.Label()
        Me.lblrsi = New System.Windows.Forms.Label()
        Me.lblsma = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.rdbpfs = New System.Windows.Forms.RadioButton()
        Me.rdball = New System.Windows.Forms.RadioButton()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvindscan)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(898, 291)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Scan Report"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvindscan
        '
        Me.lvindscan.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvindscan.ForeColor = System.Drawing.Color.Black
        Me.lvindscan.FullRowSelect = True
        Me.lvindscan.GridLines = True
        Me.lvindscan.Location = New System.Drawing.Point(3, 3)
        Me.lvindscan.Name = "lvindscan"
        Me.lvindscan.Size = New System.Drawing.Size(654, 194)
        Me.lvindscan.TabIndex = 50
        Me.lvindscan.UseCompatibleStateImageBehavior = False
        Me.lvindscan.View = System.Windows.Forms.View.Details
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.StockChartX1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(898, 291)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Chart"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'StockChartX1
        '
        Me.StockChartX1.Enabled = True
        Me.StockChartX1.Location = New System.Drawing.Point(3, 3)
        Me.StockChartX1.Name = "StockChartX1"
        Me.StockChartX1.OcxState = CType(resources.GetObject("StockChartX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX1.Size = New System.Drawing.Size(404, 174)
        Me.StockChartX1.TabIndex = 59
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(6, 251)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(906, 317)
        Me.TabControl1.TabIndex = 123
        Me.TabControl1.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lvperatio)
        Me.TabPage4.Controls.Add(Me.ListBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(898, 291)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Prica Data"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lvperatio
        '
        Me.lvperatio.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvperatio.ForeColor = System.Drawing.Color.SeaGreen
        Me.lvperatio.FullRowSelect = True
        Me.lvperatio.GridLines = True
        Me.lvperatio.Location = New System.Drawing.Point(110, 3)
        Me.lvperatio.Name = "lvperatio"
        Me.lvperatio.Size = New System.Drawing.Size(668, 215)
        Me.lvperatio.TabIndex = 52
        Me.lvperatio.UseCompatibleStateImageBehavior = False
        Me.lvperatio.View = System.Windows.Forms.View.Details
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(0, 3)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(104, 274)
        Me.ListBox1.TabIndex = 51
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnupdate)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.sval)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.chp)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.EqDt)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.ScanDseDt)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.CPInterval)
        Me.TabPage3.Controls.Add(Me.dt)
        Me.TabPage3.Controls.Add(Me.hl)
        Me.TabPage3.Controls.Add(Me.low)
        Me.TabPage3.Controls.Add(Me.high)
        Me.TabPage3.Controls.Add(Me.vol)
        Me.TabPage3.Controls.Add(Me.trd)
        Me.TabPage3.Controls.Add(Me.ycp)
        Me.TabPage3.Controls.Add(Me.ltp)
        Me.TabPage3.Controls.Add(Me.op)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(898, 291)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Data"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnupdate
        '
        Me.btnupdate.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnupdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnupdate.Location = New System.Drawing.Point(5, 6)
        Me.btnupdate.Name = "btnupdate"
        Me.btnupdate.Size = New System.Drawing.Size(114, 22)
        Me.btnupdate.TabIndex = 140
        Me.btnupdate.Text = "Missing Data Update"
        Me.btnupdate.UseVisualStyleBackColor = True
        Me.btnupdate.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Enabled = False
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(488, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 15)
        Me.Label15.TabIndex = 139
        Me.Label15.Text = "Value"
        Me.Label15.Visible = False
        '
        'sval
        '
        Me.sval.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sval.ForeColor = System.Drawing.Color.LimeGreen
        Me.sval.Location = New System.Drawing.Point(482, 111)
        Me.sval.Name = "sval"
        Me.sval.Size = New System.Drawing.Size(107, 29)
        Me.sval.TabIndex = 138
        Me.sval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.sval.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Enabled = False
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(604, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 15)
        Me.Label14.TabIndex = 137
        Me.Label14.Text = "Change%"
        Me.Label14.Visible = False
        '
        'chp
        '
        Me.chp.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chp.ForeColor = System.Drawing.Color.LimeGreen
        Me.chp.Location = New System.Drawing.Point(607, 111)
        Me.chp.Name = "chp"
        Me.chp.Size = New System.Drawing.Size(75, 29)
        Me.chp.TabIndex = 136
        Me.chp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chp.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Enabled = False
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(173, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 15)
        Me.Label13.TabIndex = 135
        Me.Label13.Text = "Equivalent Date"
        Me.Label13.Visible = False
        '
        'EqDt
        '
        Me.EqDt.CustomFormat = "dd-MMM-yy"
        Me.EqDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EqDt.Location = New System.Drawing.Point(173, 65)
        Me.EqDt.Name = "EqDt"
        Me.EqDt.Size = New System.Drawing.Size(95, 20)
        Me.EqDt.TabIndex = 134
        Me.EqDt.Value = New Date(2012, 2, 22, 0, 0, 0, 0)
        Me.EqDt.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Enabled = False
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(274, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 15)
        Me.Label12.TabIndex = 133
        Me.Label12.Text = "ScanDse Date"
        Me.Label12.Visible = False
        '
        'ScanDseDt
        '
        Me.ScanDseDt.CustomFormat = "dd-MMM-yy"
        Me.ScanDseDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ScanDseDt.Location = New System.Drawing.Point(277, 64)
        Me.ScanDseDt.Name = "ScanDseDt"
        Me.ScanDseDt.Size = New System.Drawing.Size(120, 20)
        Me.ScanDseDt.TabIndex = 132
        Me.ScanDseDt.Value = New Date(2012, 2, 22, 0, 0, 0, 0)
        Me.ScanDseDt.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(390, 156)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 15)
        Me.Label11.TabIndex = 131
        Me.Label11.Text = "Close"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(2, 156)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 15)
        Me.Label10.TabIndex = 130
        Me.Label10.Text = "Yesterday Close"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(116, 157)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 15)
        Me.Label9.TabIndex = 129
        Me.Label9.Text = "Trade"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(260, 156)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 15)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = "High-Low"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(360, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 15)
        Me.Label7.TabIndex = 127
        Me.Label7.Text = "Volume"
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(274, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 15)
        Me.Label6.TabIndex = 126
        Me.Label6.Text = "Last Price"
        Me.Label6.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(191, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 15)
        Me.Label4.TabIndex = 125
        Me.Label4.Text = "Low"
        Me.Label4.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(99, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 15)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "High"
        Me.Label2.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(2, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 15)
        Me.Label5.TabIndex = 123
        Me.Label5.Text = "Open"
        Me.Label5.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Enabled = False
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(2, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 15)
        Me.Label16.TabIndex = 122
        Me.Label16.Text = "Date"
        Me.Label16.Visible = False
        '
        'CPInterval
        '
        Me.CPInterval.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPInterval.ForeColor = System.Drawing.Color.LimeGreen
        Me.CPInterval.Location = New System.Drawing.Point(393, 174)
        Me.CPInterval.Name = "CPInterval"
        Me.CPInterval.Size = New System.Drawing.Size(62, 29)
        Me.CPInterval.TabIndex = 121
        Me.CPInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CPInterval.Visible = False
        '
        'dt
        '
        Me.dt.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt.ForeColor = System.Drawing.Color.LimeGreen
        Me.dt.Location = New System.Drawing.Point(5, 61)
        Me.dt.Name = "dt"
        Me.dt.Size = New System.Drawing.Size(162, 29)
        Me.dt.TabIndex = 120
        Me.dt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.dt.Visible = False
        '
        'hl
        '
        Me.hl.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hl.ForeColor = System.Drawing.Color.LimeGreen
        Me.hl.Location = New System.Drawing.Point(261, 174)
        Me.hl.Name = "hl"
        Me.hl.Size = New System.Drawing.Size(126, 29)
        Me.hl.TabIndex = 119
        Me.hl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.hl.Visible = False
        '
        'low
        '
        Me.low.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.low.ForeColor = System.Drawing.Color.LimeGreen
        Me.low.Location = New System.Drawing.Point(191, 111)
        Me.low.Name = "low"
        Me.low.Size = New System.Drawing.Size(66, 29)
        Me.low.TabIndex = 118
        Me.low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.low.Visible = False
        '
        'high
        '
        Me.high.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.high.ForeColor = System.Drawing.Color.LimeGreen
        Me.high.Location = New System.Drawing.Point(102, 111)
        Me.high.Name = "high"
        Me.high.Size = New System.Drawing.Size(69, 29)
        Me.high.TabIndex = 117
        Me.high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.high.Visible = False
        '
        'vol
        '
        Me.vol.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vol.ForeColor = System.Drawing.Color.LimeGreen
        Me.vol.Location = New System.Drawing.Point(363, 111)
        Me.vol.Name = "vol"
        Me.vol.Size = New System.Drawing.Size(107, 29)
        Me.vol.TabIndex = 116
        Me.vol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.vol.Visible = False
        '
        'trd
        '
        Me.trd.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trd.ForeColor = System.Drawing.Color.LimeGreen
        Me.trd.Location = New System.Drawing.Point(116, 174)
        Me.trd.Name = "trd"
        Me.trd.Size = New System.Drawing.Size(116, 29)
        Me.trd.TabIndex = 115
        Me.trd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.trd.Visible = False
        '
        'ycp
        '
        Me.ycp.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ycp.ForeColor = System.Drawing.Color.LimeGreen
        Me.ycp.Location = New System.Drawing.Point(4, 174)
        Me.ycp.Name = "ycp"
        Me.ycp.Size = New System.Drawing.Size(76, 29)
        Me.ycp.TabIndex = 114
        Me.ycp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ycp.Visible = False
        '
        'ltp
        '
        Me.ltp.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltp.ForeColor = System.Drawing.Color.LimeGreen
        Me.ltp.Location = New System.Drawing.Point(277, 111)
        Me.ltp.Name = "ltp"
        Me.ltp.Size = New System.Drawing.Size(62, 29)
        Me.ltp.TabIndex = 113
        Me.ltp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ltp.Visible = False
        '
        'op
        '
        Me.op.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.op.ForeColor = System.Drawing.Color.LimeGreen
        Me.op.Location = New System.Drawing.Point(5, 111)
        Me.op.Name = "op"
        Me.op.Size = New System.Drawing.Size(78, 29)
        Me.op.TabIndex = 112
        Me.op.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.op.Visible = False
        '
        'MACDSell
        '
        Me.MACDSell.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MACDSell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MACDSell.Location = New System.Drawing.Point(384, 149)
        Me.MACDSell.Name = "MACDSell"
        Me.MACDSell.Size = New System.Drawing.Size(97, 40)
        Me.MACDSell.TabIndex = 128
        Me.MACDSell.Text = "MACD Sell"
        Me.MACDSell.UseVisualStyleBackColor = True
        '
        'macdbuy
        '
        Me.macdbuy.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.macdbuy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.macdbuy.Location = New System.Drawing.Point(282, 149)
        Me.macdbuy.Name = "macdbuy"
        Me.macdbuy.Size = New System.Drawing.Size(97, 40)
        Me.macdbuy.TabIndex = 127
        Me.macdbuy.Text = "MACD Buy"
        Me.macdbuy.UseVisualStyleBackColor = True
        '
        'cmdRSI
        '
        Me.cmdRSI.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRSI.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.cmdRSI.Location = New System.Drawing.Point(567, 149)
        Me.cmdRSI.Name = "cmdRSI"
        Me.cmdRSI.Size = New System.Drawing.Size(74, 40)
        Me.cmdRSI.TabIndex = 126
        Me.cmdRSI.Text = "RSI"
        Me.cmdRSI.UseVisualStyleBackColor = True
        '
        'cmdwilliamsr
        '
        Me.cmdwilliamsr.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdwilliamsr.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.cmdwilliamsr.Location = New System.Drawing.Point(487, 149)
        Me.cmdwilliamsr.Name = "cmdwilliamsr"
        Me.cmdwilliamsr.Size = New System.Drawing.Size(74, 40)
        Me.cmdwilliamsr.TabIndex = 120
        Me.cmdwilliamsr.Text = "WilliamsR"
        Me.cmdwilliamsr.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.rdball)
        Me.Panel2.Controls.Add(Me.rdbpfs)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.DTP9M)
        Me.Panel2.Controls.Add(Me.LDTP)
        Me.Panel2.Controls.Add(Me.LLDTP)
        Me.Panel2.Controls.Add(Me.verifyEod)
        Me.Panel2.Controls.Add(Me.verify1)
        Me.Panel2.Controls.Add(Me.scp2)
        Me.Panel2.Controls.Add(Me.scp1)
        Me.Panel2.Controls.Add(Me.ieod)
        Me.Panel2.Controls.Add(Me.iEodDt)
        Me.Panel2.Controls.Add(Me.iload)
        Me.Panel2.Controls.Add(Me.oScan)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnXml)
        Me.Panel2.Controls.Add(Me.cmdwilliamsr)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.MACDSell)
        Me.Panel2.Controls.Add(Me.macdbuy)
        Me.Panel2.Controls.Add(Me.cmdRSI)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1036, 255)
        Me.Panel2.TabIndex = 122
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(736, 163)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(140, 20)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 140
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox6)
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Location = New System.Drawing.Point(178, 195)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(566, 50)
        Me.Panel3.TabIndex = 158
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rsi2)
        Me.GroupBox6.Controls.Add(Me.rsi1)
        Me.GroupBox6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(282, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(86, 40)
        Me.GroupBox6.TabIndex = 170
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "RSI"
        '
        'rsi2
        '
        Me.rsi2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rsi2.Location = New System.Drawing.Point(34, 12)
        Me.rsi2.Name = "rsi2"
        Me.rsi2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rsi2.Size = New System.Drawing.Size(40, 22)
        Me.rsi2.TabIndex = 163
        Me.rsi2.Text = "30"
        '
        'rsi1
        '
        Me.rsi1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rsi1.Location = New System.Drawing.Point(3, 12)
        Me.rsi1.Name = "rsi1"
        Me.rsi1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rsi1.Size = New System.Drawing.Size(34, 22)
        Me.rsi1.TabIndex = 162
        Me.rsi1.Text = "0"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.williamsr2)
        Me.GroupBox5.Controls.Add(Me.williamsr1)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(86, 40)
        Me.GroupBox5.TabIndex = 168
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Willims%R"
        '
        'williamsr2
        '
        Me.williamsr2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.williamsr2.Location = New System.Drawing.Point(37, 12)
        Me.williamsr2.Name = "williamsr2"
        Me.williamsr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.williamsr2.Size = New System.Drawing.Size(40, 22)
        Me.williamsr2.TabIndex = 161
        Me.williamsr2.Text = "-10"
        Me.williamsr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'williamsr1
        '
        Me.williamsr1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.williamsr1.Location = New System.Drawing.Point(6, 12)
        Me.williamsr1.Name = "williamsr1"
        Me.williamsr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.williamsr1.Size = New System.Drawing.Size(34, 22)
        Me.williamsr1.TabIndex = 160
        Me.williamsr1.Text = "-0.01"
        Me.williamsr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.scxp8)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(495, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(65, 40)
        Me.GroupBox3.TabIndex = 165
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Period"
        '
        'scxp8
        '
        Me.scxp8.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp8.Location = New System.Drawing.Point(6, 13)
        Me.scxp8.Name = "scxp8"
        Me.scxp8.Size = New System.Drawing.Size(45, 22)
        Me.scxp8.TabIndex = 45
        Me.scxp8.Text = "21"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.scxp7)
        Me.GroupBox4.Controls.Add(Me.scxp6)
        Me.GroupBox4.Controls.Add(Me.scxp5)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(377, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(115, 40)
        Me.GroupBox4.TabIndex = 164
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Stoch Oscillator"
        '
        'scxp7
        '
        Me.scxp7.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp7.Location = New System.Drawing.Point(73, 12)
        Me.scxp7.Name = "scxp7"
        Me.scxp7.Size = New System.Drawing.Size(36, 22)
        Me.scxp7.TabIndex = 27
        Me.scxp7.Text = "9"
        '
        'scxp6
        '
        Me.scxp6.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp6.Location = New System.Drawing.Point(41, 12)
        Me.scxp6.Name = "scxp6"
        Me.scxp6.Size = New System.Drawing.Size(29, 22)
        Me.scxp6.TabIndex = 26
        Me.scxp6.Text = "3"
        '
        'scxp5
        '
        Me.scxp5.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp5.Location = New System.Drawing.Point(6, 13)
        Me.scxp5.Name = "scxp5"
        Me.scxp5.Size = New System.Drawing.Size(29, 22)
        Me.scxp5.TabIndex = 25
        Me.scxp5.Text = "9"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.indperiod)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(217, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(59, 40)
        Me.GroupBox2.TabIndex = 163
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Period"
        '
        'indperiod
        '
        Me.indperiod.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.indperiod.Location = New System.Drawing.Point(6, 13)
        Me.indperiod.Name = "indperiod"
        Me.indperiod.Size = New System.Drawing.Size(39, 22)
        Me.indperiod.TabIndex = 22
        Me.indperiod.Text = "14"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.scxp3)
        Me.GroupBox1.Controls.Add(Me.scxp2)
        Me.GroupBox1.Controls.Add(Me.scxp1)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(95, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(116, 40)
        Me.GroupBox1.TabIndex = 162
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MACD"
        '
        'scxp3
        '
        Me.scxp3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp3.Location = New System.Drawing.Point(76, 13)
        Me.scxp3.Name = "scxp3"
        Me.scxp3.Size = New System.Drawing.Size(33, 22)
        Me.scxp3.TabIndex = 23
        Me.scxp3.Text = "9"
        '
        'scxp2
        '
        Me.scxp2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp2.Location = New System.Drawing.Point(41, 13)
        Me.scxp2.Name = "scxp2"
        Me.scxp2.Size = New System.Drawing.Size(29, 22)
        Me.scxp2.TabIndex = 22
        Me.scxp2.Text = "13"
        '
        'scxp1
        '
        Me.scxp1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp1.Location = New System.Drawing.Point(6, 13)
        Me.scxp1.Name = "scxp1"
        Me.scxp1.Size = New System.Drawing.Size(29, 22)
        Me.scxp1.TabIndex = 21
        Me.scxp1.Text = "26"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(789, 122)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 13)
        Me.Label21.TabIndex = 155
        Me.Label21.Text = "9 Monthsb4Price"
        Me.Label21.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(893, 122)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 13)
        Me.Label20.TabIndex = 154
        Me.Label20.Text = "2Daysb4PriceMACD"
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(789, 170)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(106, 13)
        Me.Label19.TabIndex = 153
        Me.Label19.Text = "LastTradingDayPrice"
        Me.Label19.Visible = False
        '
        'DTP9M
        '
        Me.DTP9M.CustomFormat = "dd-MMM-yy"
        Me.DTP9M.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP9M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP9M.Location = New System.Drawing.Point(792, 138)
        Me.DTP9M.Name = "DTP9M"
        Me.DTP9M.Size = New System.Drawing.Size(78, 22)
        Me.DTP9M.TabIndex = 152
        Me.DTP9M.Value = New Date(2010, 7, 1, 0, 0, 0, 0)
        Me.DTP9M.Visible = False
        '
        'LDTP
        '
        Me.LDTP.CustomFormat = "dd-MMM-yy"
        Me.LDTP.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDTP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.LDTP.Location = New System.Drawing.Point(792, 186)
        Me.LDTP.Name = "LDTP"
        Me.LDTP.Size = New System.Drawing.Size(78, 22)
        Me.LDTP.TabIndex = 151
        Me.LDTP.Visible = False
        '
        'LLDTP
        '
        Me.LLDTP.CustomFormat = "dd-MMM-yy"
        Me.LLDTP.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLDTP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.LLDTP.Location = New System.Drawing.Point(896, 138)
        Me.LLDTP.Name = "LLDTP"
        Me.LLDTP.Size = New System.Drawing.Size(78, 22)
        Me.LLDTP.TabIndex = 150
        Me.LLDTP.Visible = False
        '
        'verifyEod
        '
        Me.verifyEod.BackColor = System.Drawing.Color.Linen
        Me.verifyEod.Enabled = False
        Me.verifyEod.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verifyEod.ForeColor = System.Drawing.Color.LimeGreen
        Me.verifyEod.Location = New System.Drawing.Point(722, 89)
        Me.verifyEod.Name = "verifyEod"
        Me.verifyEod.Size = New System.Drawing.Size(71, 19)
        Me.verifyEod.TabIndex = 149
        Me.verifyEod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.verifyEod.Visible = False
        '
        'verify1
        '
        Me.verify1.BackColor = System.Drawing.Color.Linen
        Me.verify1.Enabled = False
        Me.verify1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verify1.ForeColor = System.Drawing.Color.Black
        Me.verify1.Location = New System.Drawing.Point(868, 90)
        Me.verify1.Name = "verify1"
        Me.verify1.Size = New System.Drawing.Size(63, 19)
        Me.verify1.TabIndex = 148
        Me.verify1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.verify1.Visible = False
        '
        'scp2
        '
        Me.scp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.scp2.Enabled = False
        Me.scp2.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scp2.ForeColor = System.Drawing.Color.LimeGreen
        Me.scp2.Location = New System.Drawing.Point(799, 90)
        Me.scp2.Name = "scp2"
        Me.scp2.Size = New System.Drawing.Size(63, 19)
        Me.scp2.TabIndex = 147
        Me.scp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.scp2.Visible = False
        '
        'scp1
        '
        Me.scp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.scp1.Enabled = False
        Me.scp1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scp1.ForeColor = System.Drawing.Color.LimeGreen
        Me.scp1.Location = New System.Drawing.Point(934, 89)
        Me.scp1.Name = "scp1"
        Me.scp1.Size = New System.Drawing.Size(71, 19)
        Me.scp1.TabIndex = 146
        Me.scp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.scp1.Visible = False
        '
        'ieod
        '
        Me.ieod.BackColor = System.Drawing.Color.Linen
        Me.ieod.Enabled = False
        Me.ieod.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ieod.ForeColor = System.Drawing.Color.LimeGreen
        Me.ieod.Location = New System.Drawing.Point(7, 10)
        Me.ieod.Name = "ieod"
        Me.ieod.Size = New System.Drawing.Size(138, 19)
        Me.ieod.TabIndex = 145
        Me.ieod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ieod.Visible = False
        '
        'iEodDt
        '
        Me.iEodDt.CustomFormat = "dd-MMM-yy"
        Me.iEodDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.iEodDt.Location = New System.Drawing.Point(5, 32)
        Me.iEodDt.Name = "iEodDt"
        Me.iEodDt.Size = New System.Drawing.Size(120, 20)
        Me.iEodDt.TabIndex = 144
        Me.iEodDt.Value = New Date(2015, 2, 22, 0, 0, 0, 0)
        Me.iEodDt.Visible = False
        '
        'iload
        '
        Me.iload.BackColor = System.Drawing.Color.Lavender
        Me.iload.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iload.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.iload.FormattingEnabled = True
        Me.iload.ItemHeight = 18
        Me.iload.Location = New System.Drawing.Point(792, 30)
        Me.iload.Name = "iload"
        Me.iload.Size = New System.Drawing.Size(116, 22)
        Me.iload.TabIndex = 143
        Me.iload.Visible = False
        '
        'oScan
        '
        Me.oScan.BackColor = System.Drawing.Color.Lavender
        Me.oScan.Enabled = False
        Me.oScan.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oScan.ForeColor = System.Drawing.Color.Teal
        Me.oScan.FormattingEnabled = True
        Me.oScan.ItemHeight = 18
        Me.oScan.Location = New System.Drawing.Point(792, 62)
        Me.oScan.Name = "oScan"
        Me.oScan.Size = New System.Drawing.Size(116, 22)
        Me.oScan.TabIndex = 142
        Me.oScan.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(733, 148)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 13)
        Me.Label18.TabIndex = 141
        Me.Label18.Text = "Loading"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(425, 133)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 13)
        Me.Label17.TabIndex = 139
        Me.Label17.Text = "Step 3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(425, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 138
        Me.Label3.Text = "Step 2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(425, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "Step 1"
        '
        'btnXml
        '
        Me.btnXml.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnXml.ForeColor = System.Drawing.Color.Teal
        Me.btnXml.Location = New System.Drawing.Point(383, 21)
        Me.btnXml.Name = "btnXml"
        Me.btnXml.Size = New System.Drawing.Size(126, 31)
        Me.btnXml.TabIndex = 136
        Me.btnXml.Text = "Load Data"
        Me.btnXml.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.ForestGreen
        Me.Button1.Location = New System.Drawing.Point(384, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(136, 60)
        Me.Button1.TabIndex = 131
        Me.Button1.Text = "Real Time Market Scan"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'StockChartX2
        '
        Me.StockChartX2.Enabled = True
        Me.StockChartX2.Location = New System.Drawing.Point(411, 74)
        Me.StockChartX2.Name = "StockChartX2"
        Me.StockChartX2.OcxState = CType(resources.GetObject("StockChartX2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX2.Size = New System.Drawing.Size(417, 112)
        Me.StockChartX2.TabIndex = 59
        '
        'lblscript
        '
        Me.lblscript.AutoSize = True
        Me.lblscript.Location = New System.Drawing.Point(3, 17)
        Me.lblscript.Name = "lblscript"
        Me.lblscript.Size = New System.Drawing.Size(34, 13)
        Me.lblscript.TabIndex = 42
        Me.lblscript.Text = "Script"
        '
        'lblStochD
        '
        Me.lblStochD.AutoSize = True
        Me.lblStochD.Location = New System.Drawing.Point(767, 21)
        Me.lblStochD.Name = "lblStochD"
        Me.lblStochD.Size = New System.Drawing.Size(43, 13)
        Me.lblStochD.TabIndex = 46
        Me.lblStochD.Text = "StochD"
        '
        'lblStochD2
        '
        Me.lblStochD2.AutoSize = True
        Me.lblStochD2.Location = New System.Drawing.Point(767, 47)
        Me.lblStochD2.Name = "lblStochD2"
        Me.lblStochD2.Size = New System.Drawing.Size(49, 13)
        Me.lblStochD2.TabIndex = 55
        Me.lblStochD2.Text = "StochD2"
        '
        'lblStochK
        '
        Me.lblStochK.AutoSize = True
        Me.lblStochK.Location = New System.Drawing.Point(864, 21)
        Me.lblStochK.Name = "lblStochK"
        Me.lblStochK.Size = New System.Drawing.Size(42, 13)
        Me.lblStochK.TabIndex = 56
        Me.lblStochK.Text = "StochK"
        '
        'lblStochK2
        '
        Me.lblStochK2.AutoSize = True
        Me.lblStochK2.Location = New System.Drawing.Point(864, 47)
        Me.lblStochK2.Name = "lblStochK2"
        Me.lblStochK2.Size = New System.Drawing.Size(48, 13)
        Me.lblStochK2.TabIndex = 57
        Me.lblStochK2.Text = "StochK2"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StockChartX2)
        Me.Panel1.Controls.Add(Me.lblStochK2)
        Me.Panel1.Controls.Add(Me.lblStochK)
        Me.Panel1.Controls.Add(Me.lblStochD2)
        Me.Panel1.Controls.Add(Me.lblMACDSignal2)
        Me.Panel1.Controls.Add(Me.lblMACDSignal)
        Me.Panel1.Controls.Add(Me.lblMACD2)
        Me.Panel1.Controls.Add(Me.lblMACD)
        Me.Panel1.Controls.Add(Me.lblHistogram2)
        Me.Panel1.Controls.Add(Me.lblHistogram)
        Me.Panel1.Controls.Add(Me.lblvolosc)
        Me.Panel1.Controls.Add(Me.lblMFI)
        Me.Panel1.Controls.Add(Me.lblStochD)
        Me.Panel1.Controls.Add(Me.lblcci)
        Me.Panel1.Controls.Add(Me.lblwilliamsr)
        Me.Panel1.Controls.Add(Me.lblrsi)
        Me.Panel1.Controls.Add(Me.lblscript)
        Me.Panel1.Controls.Add(Me.lblsma)
        Me.Panel1.Location = New System.Drawing.Point(915, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(50, 35)
        Me.Panel1.TabIndex = 116
        Me.Panel1.Visible = False
        '
        'lblMACDSignal2
        '
        Me.lblMACDSignal2.AutoSize = True
        Me.lblMACDSignal2.Location = New System.Drawing.Point(547, 47)
        Me.lblMACDSignal2.Name = "lblMACDSignal2"
        Me.lblMACDSignal2.Size = New System.Drawing.Size(73, 13)
        Me.lblMACDSignal2.TabIndex = 54
        Me.lblMACDSignal2.Text = "MACDSignal2"
        '
        'lblMACDSignal
        '
        Me.lblMACDSignal.AutoSize = True
        Me.lblMACDSignal.Location = New System.Drawing.Point(547, 21)
        Me.lblMACDSignal.Name = "lblMACDSignal"
        Me.lblMACDSignal.Size = New System.Drawing.Size(70, 13)
        Me.lblMACDSignal.TabIndex = 53
        Me.lblMACDSignal.Text = "MACD Signal"
        '
        'lblMACD2
        '
        Me.lblMACD2.AutoSize = True
        Me.lblMACD2.Location = New System.Drawing.Point(455, 47)
        Me.lblMACD2.Name = "lblMACD2"
        Me.lblMACD2.Size = New System.Drawing.Size(44, 13)
        Me.lblMACD2.TabIndex = 52
        Me.lblMACD2.Text = "MACD2"
        '
        'lblMACD
        '
        Me.lblMACD.AutoSize = True
        Me.lblMACD.Location = New System.Drawing.Point(455, 21)
        Me.lblMACD.Name = "lblMACD"
        Me.lblMACD.Size = New System.Drawing.Size(38, 13)
        Me.lblMACD.TabIndex = 51
        Me.lblMACD.Text = "MACD"
        '
        'lblHistogram2
        '
        Me.lblHistogram2.AutoSize = True
        Me.lblHistogram2.Location = New System.Drawing.Point(662, 47)
        Me.lblHistogram2.Name = "lblHistogram2"
        Me.lblHistogram2.Size = New System.Drawing.Size(60, 13)
        Me.lblHistogram2.TabIndex = 50
        Me.lblHistogram2.Text = "Histogram2"
        '
        'lblHistogram
        '
        Me.lblHistogram.AutoSize = True
        Me.lblHistogram.Location = New System.Drawing.Point(662, 21)
        Me.lblHistogram.Name = "lblHistogram"
        Me.lblHistogram.Size = New System.Drawing.Size(54, 13)
        Me.lblHistogram.TabIndex = 49
        Me.lblHistogram.Text = "Histogram"
        '
        'lblvolosc
        '
        Me.lblvolosc.AutoSize = True
        Me.lblvolosc.Location = New System.Drawing.Point(337, 21)
        Me.lblvolosc.Name = "lblvolosc"
        Me.lblvolosc.Size = New System.Drawing.Size(85, 13)
        Me.lblvolosc.TabIndex = 48
        Me.lblvolosc.Text = "VolumeOscillator"
        '
        'lblMFI
        '
        Me.lblMFI.AutoSize = True
        Me.lblMFI.Location = New System.Drawing.Point(296, 21)
        Me.lblMFI.Name = "lblMFI"
        Me.lblMFI.Size = New System.Drawing.Size(25, 13)
        Me.lblMFI.TabIndex = 47
        Me.lblMFI.Text = "MFI"
        '
        'lblcci
        '
        Me.lblcci.AutoSize = True
        Me.lblcci.Location = New System.Drawing.Point(250, 21)
        Me.lblcci.Name = "lblcci"
        Me.lblcci.Size = New System.Drawing.Size(24, 13)
        Me.lblcci.TabIndex = 45
        Me.lblcci.Text = "CCI"
        '
        'lblwilliamsr
        '
        Me.lblwilliamsr.AutoSize = True
        Me.lblwilliamsr.Location = New System.Drawing.Point(182, 21)
        Me.lblwilliamsr.Name = "lblwilliamsr"
        Me.lblwilliamsr.Size = New System.Drawing.Size(53, 13)
        Me.lblwilliamsr.TabIndex = 44
        Me.lblwilliamsr.Text = "WilliamsR"
        '
        'lblrsi
        '
        Me.lblrsi.AutoSize = True
        Me.lblrsi.Location = New System.Drawing.Point(123, 21)
        Me.lblrsi.Name = "lblrsi"
        Me.lblrsi.Size = New System.Drawing.Size(25, 13)
        Me.lblrsi.TabIndex = 43
        Me.lblrsi.Text = "RSI"
        '
        'lblsma
        '
        Me.lblsma.AutoSize = True
        Me.lblsma.Location = New System.Drawing.Point(66, 21)
        Me.lblsma.Name = "lblsma"
        Me.lblsma.Size = New System.Drawing.Size(30, 13)
        Me.lblsma.TabIndex = 41
        Me.lblsma.Text = "SMA"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'rdbpfs
        '
        Me.rdbpfs.AutoSize = True
        Me.rdbpfs.Location = New System.Drawing.Point(543, 20)
        Me.rdbpfs.Name = "rdbpfs"
        Me.rdbpfs.Size = New System.Drawing.Size(98, 17)
        Me.rdbpfs.TabIndex = 159
        Me.rdbpfs.TabStop = True
        Me.rdbpfs.Text = "Portfolio Scripts"
        Me.rdbpfs.UseVisualStyleBackColor = True
        '
        'rdball
        '
        Me.rdball.AutoSize = True
        Me.rdball.Location = New System.Drawing.Point(543, 43)
        Me.rdball.Name = "rdball"
        Me.rdball.Size = New System.Drawing.Size(71, 17)
        Me.rdball.TabIndex = 160
        Me.rdball.TabStop = True
        Me.rdball.Text = "All Scripts"
        Me.rdball.UseVisualStyleBackColor = True
        '
        'RealTimeScan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1036, 682)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RealTimeScan"
        Me.Text = "Real Time Market Scan::. Market Today 7 Pro © NORRINO 2013"
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
