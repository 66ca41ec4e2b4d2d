Partial Class IndicatorsScan
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IndicatorsScan))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StockChartX2 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.lblStochK2 = New System.Windows.Forms.Label()
        Me.lblStochK = New System.Windows.Forms.Label()
        Me.lblStochD2 = New System.Windows.Forms.Label()
        Me.lblMACDSignal2 = New System.Windows.Forms.Label()
        Me.lblMACDSignal = New System.Windows.Forms.Label()
        Me.lblMACD2 = New System.Windows.Forms.Label()
        Me.lblMACD = New System.Windows.Forms.Label()
        Me.lblHistogram2 = New System.Windows.Forms.Label()
        Me.lblHistogram = New System.Windows.Forms.Label()
        Me.lblvolosc = New System.Windows.Forms.Label()
        Me.lblMFI = New System.Windows.Forms.Label()
        Me.lblStochD = New System.Windows.Forms.Label()
        Me.lblcci = New System.Windows.Forms.Label()
        Me.lblwilliamsr = New System.Windows.Forms.Label()
        Me.lblrsi = New System.Windows.Forms.Label()
        Me.lblscript = New System.Windows.Forms.Label()
        Me.lblsma = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.historicscan = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdStochSell = New System.Windows.Forms.Button()
        Me.cmdStochOscBuy = New System.Windows.Forms.Button()
        Me.MACDSell = New System.Windows.Forms.Button()
        Me.macdbuy = New System.Windows.Forms.Button()
        Me.cmdRSI = New System.Windows.Forms.Button()
        Me.rsi2 = New System.Windows.Forms.TextBox()
        Me.rsi1 = New System.Windows.Forms.TextBox()
        Me.cmdvolosc = New System.Windows.Forms.Button()
        Me.cmdCCI = New System.Windows.Forms.Button()
        Me.cmdMFI = New System.Windows.Forms.Button()
        Me.cmdwilliamsr = New System.Windows.Forms.Button()
        Me.volosc2 = New System.Windows.Forms.TextBox()
        Me.volosc1 = New System.Windows.Forms.TextBox()
        Me.cci2 = New System.Windows.Forms.TextBox()
        Me.cci1 = New System.Windows.Forms.TextBox()
        Me.mfi2 = New System.Windows.Forms.TextBox()
        Me.mfi1 = New System.Windows.Forms.TextBox()
        Me.williamsr2 = New System.Windows.Forms.TextBox()
        Me.williamsr1 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvindscan = New System.Windows.Forms.ListView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.StockChartX1 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.mp = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ape = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.pe = New System.Windows.Forms.TextBox()
        Me.fdecdt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rightrecdt = New System.Windows.Forms.TextBox()
        Me.irecdt = New System.Windows.Forms.TextBox()
        Me.idecdt = New System.Windows.Forms.TextBox()
        Me.agm = New System.Windows.Forms.TextBox()
        Me.frecdt = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.icashdiv = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.right = New System.Windows.Forms.TextBox()
        Me.stockdiv = New System.Windows.Forms.TextBox()
        Me.cashdiv = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.npat = New System.Windows.Forms.TextBox()
        Me.category = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.listedyr = New System.Windows.Forms.TextBox()
        Me.mktlot = New System.Windows.Forms.TextBox()
        Me.fv = New System.Windows.Forms.TextBox()
        Me.puc = New System.Windows.Forms.TextBox()
        Me.auc = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.aeps = New System.Windows.Forms.TextBox()
        Me.q3end = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.spgovt = New System.Windows.Forms.TextBox()
        Me.spins = New System.Windows.Forms.TextBox()
        Me.spfrgn = New System.Windows.Forms.TextBox()
        Me.spdir = New System.Windows.Forms.TextBox()
        Me.sppub = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.securities = New System.Windows.Forms.TextBox()
        Me.nocf = New System.Windows.Forms.TextBox()
        Me.nav = New System.Windows.Forms.TextBox()
        Me.yend = New System.Windows.Forms.TextBox()
        Me.lyeps = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.eps = New System.Windows.Forms.TextBox()
        Me.lq3eps = New System.Windows.Forms.TextBox()
        Me.q3eps = New System.Windows.Forms.TextBox()
        Me.hyend = New System.Windows.Forms.TextBox()
        Me.lhyeps = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.hyeps = New System.Windows.Forms.TextBox()
        Me.q1end = New System.Windows.Forms.TextBox()
        Me.lq1eps = New System.Windows.Forms.TextBox()
        Me.q1eps = New System.Windows.Forms.TextBox()
        Me.fname = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lvfp = New System.Windows.Forms.ListView()
        Me.lvqr = New System.Windows.Forms.ListView()
        Me.Panel3 = New System.Windows.Forms.Panel()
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.label42 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 18
        Me.ListBox1.Location = New System.Drawing.Point(12, 577)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(217, 22)
        Me.ListBox1.TabIndex = 14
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
        Me.Panel1.Location = New System.Drawing.Point(877, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(72, 35)
        Me.Panel1.TabIndex = 45
        Me.Panel1.Visible = False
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
        'lblStochK2
        '
        Me.lblStochK2.AutoSize = True
        Me.lblStochK2.Location = New System.Drawing.Point(864, 47)
        Me.lblStochK2.Name = "lblStochK2"
        Me.lblStochK2.Size = New System.Drawing.Size(48, 13)
        Me.lblStochK2.TabIndex = 57
        Me.lblStochK2.Text = "StochK2"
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
        'lblStochD2
        '
        Me.lblStochD2.AutoSize = True
        Me.lblStochD2.Location = New System.Drawing.Point(767, 47)
        Me.lblStochD2.Name = "lblStochD2"
        Me.lblStochD2.Size = New System.Drawing.Size(49, 13)
        Me.lblStochD2.TabIndex = 55
        Me.lblStochD2.Text = "StochD2"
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
        'lblStochD
        '
        Me.lblStochD.AutoSize = True
        Me.lblStochD.Location = New System.Drawing.Point(767, 21)
        Me.lblStochD.Name = "lblStochD"
        Me.lblStochD.Size = New System.Drawing.Size(43, 13)
        Me.lblStochD.TabIndex = 46
        Me.lblStochD.Text = "StochD"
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
        'lblscript
        '
        Me.lblscript.AutoSize = True
        Me.lblscript.Location = New System.Drawing.Point(3, 17)
        Me.lblscript.Name = "lblscript"
        Me.lblscript.Size = New System.Drawing.Size(34, 13)
        Me.lblscript.TabIndex = 42
        Me.lblscript.Text = "Script"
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
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(472, -1)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(185, 20)
        Me.DateTimePicker1.TabIndex = 46
        Me.DateTimePicker1.Visible = False
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(43, 551)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(75, 20)
        Me.DateTimePicker2.TabIndex = 47
        '
        'DateTimePicker
        '
        Me.DateTimePicker.Location = New System.Drawing.Point(663, 2)
        Me.DateTimePicker.Name = "DateTimePicker"
        Me.DateTimePicker.Size = New System.Drawing.Size(185, 20)
        Me.DateTimePicker.TabIndex = 48
        Me.DateTimePicker.Value = New Date(2010, 7, 1, 0, 0, 0, 0)
        Me.DateTimePicker.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Snow
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.LightBlue
        Me.Label2.Location = New System.Drawing.Point(9, 555)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Snow
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(313, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 13)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "Last of Last Date Arcdata"
        Me.Label3.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.historicscan)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.cmdStochSell)
        Me.Panel2.Controls.Add(Me.cmdStochOscBuy)
        Me.Panel2.Controls.Add(Me.MACDSell)
        Me.Panel2.Controls.Add(Me.macdbuy)
        Me.Panel2.Controls.Add(Me.cmdRSI)
        Me.Panel2.Controls.Add(Me.rsi2)
        Me.Panel2.Controls.Add(Me.rsi1)
        Me.Panel2.Controls.Add(Me.cmdvolosc)
        Me.Panel2.Controls.Add(Me.cmdCCI)
        Me.Panel2.Controls.Add(Me.cmdMFI)
        Me.Panel2.Controls.Add(Me.cmdwilliamsr)
        Me.Panel2.Controls.Add(Me.volosc2)
        Me.Panel2.Controls.Add(Me.volosc1)
        Me.Panel2.Controls.Add(Me.cci2)
        Me.Panel2.Controls.Add(Me.cci1)
        Me.Panel2.Controls.Add(Me.mfi2)
        Me.Panel2.Controls.Add(Me.mfi1)
        Me.Panel2.Controls.Add(Me.williamsr2)
        Me.Panel2.Controls.Add(Me.williamsr1)
        Me.Panel2.Location = New System.Drawing.Point(6, 147)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(227, 398)
        Me.Panel2.TabIndex = 112
        '
        'historicscan
        '
        Me.historicscan.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.historicscan.ForeColor = System.Drawing.Color.Tan
        Me.historicscan.Location = New System.Drawing.Point(6, 355)
        Me.historicscan.Name = "historicscan"
        Me.historicscan.Size = New System.Drawing.Size(217, 36)
        Me.historicscan.TabIndex = 132
        Me.historicscan.Text = "Historic Data Scan"
        Me.historicscan.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.Button1.Location = New System.Drawing.Point(4, 313)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(217, 36)
        Me.Button1.TabIndex = 131
        Me.Button1.Text = "Market Scan"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdStochSell
        '
        Me.cmdStochSell.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStochSell.ForeColor = System.Drawing.Color.Teal
        Me.cmdStochSell.Location = New System.Drawing.Point(124, 41)
        Me.cmdStochSell.Name = "cmdStochSell"
        Me.cmdStochSell.Size = New System.Drawing.Size(100, 43)
        Me.cmdStochSell.TabIndex = 130
        Me.cmdStochSell.Text = "Stoch Oscillator Sell"
        Me.cmdStochSell.UseVisualStyleBackColor = True
        '
        'cmdStochOscBuy
        '
        Me.cmdStochOscBuy.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStochOscBuy.ForeColor = System.Drawing.Color.Teal
        Me.cmdStochOscBuy.Location = New System.Drawing.Point(4, 41)
        Me.cmdStochOscBuy.Name = "cmdStochOscBuy"
        Me.cmdStochOscBuy.Size = New System.Drawing.Size(104, 43)
        Me.cmdStochOscBuy.TabIndex = 129
        Me.cmdStochOscBuy.Text = "Stoch Oscillator Buy"
        Me.cmdStochOscBuy.UseVisualStyleBackColor = True
        '
        'MACDSell
        '
        Me.MACDSell.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.MACDSell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MACDSell.Location = New System.Drawing.Point(124, 3)
        Me.MACDSell.Name = "MACDSell"
        Me.MACDSell.Size = New System.Drawing.Size(100, 32)
        Me.MACDSell.TabIndex = 128
        Me.MACDSell.Text = "MACD Sell"
        Me.MACDSell.UseVisualStyleBackColor = True
        '
        'macdbuy
        '
        Me.macdbuy.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.macdbuy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.macdbuy.Location = New System.Drawing.Point(3, 3)
        Me.macdbuy.Name = "macdbuy"
        Me.macdbuy.Size = New System.Drawing.Size(105, 32)
        Me.macdbuy.TabIndex = 127
        Me.macdbuy.Text = "MACD Buy"
        Me.macdbuy.UseVisualStyleBackColor = True
        '
        'cmdRSI
        '
        Me.cmdRSI.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRSI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdRSI.Location = New System.Drawing.Point(5, 237)
        Me.cmdRSI.Name = "cmdRSI"
        Me.cmdRSI.Size = New System.Drawing.Size(219, 42)
        Me.cmdRSI.TabIndex = 126
        Me.cmdRSI.Text = "Relative Strength Index"
        Me.cmdRSI.UseVisualStyleBackColor = True
        '
        'rsi2
        '
        Me.rsi2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rsi2.Location = New System.Drawing.Point(138, 285)
        Me.rsi2.Name = "rsi2"
        Me.rsi2.Size = New System.Drawing.Size(86, 22)
        Me.rsi2.TabIndex = 125
        Me.rsi2.Text = "30"
        '
        'rsi1
        '
        Me.rsi1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rsi1.Location = New System.Drawing.Point(8, 285)
        Me.rsi1.Name = "rsi1"
        Me.rsi1.Size = New System.Drawing.Size(99, 22)
        Me.rsi1.TabIndex = 124
        Me.rsi1.Text = "0"
        '
        'cmdvolosc
        '
        Me.cmdvolosc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdvolosc.ForeColor = System.Drawing.Color.Green
        Me.cmdvolosc.Location = New System.Drawing.Point(5, 165)
        Me.cmdvolosc.Name = "cmdvolosc"
        Me.cmdvolosc.Size = New System.Drawing.Size(103, 38)
        Me.cmdvolosc.TabIndex = 123
        Me.cmdvolosc.Text = "Volume Oscillator"
        Me.cmdvolosc.UseVisualStyleBackColor = True
        '
        'cmdCCI
        '
        Me.cmdCCI.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCCI.ForeColor = System.Drawing.Color.Green
        Me.cmdCCI.Location = New System.Drawing.Point(124, 165)
        Me.cmdCCI.Name = "cmdCCI"
        Me.cmdCCI.Size = New System.Drawing.Size(100, 38)
        Me.cmdCCI.TabIndex = 122
        Me.cmdCCI.Text = "Commodity Channel Index"
        Me.cmdCCI.UseVisualStyleBackColor = True
        '
        'cmdMFI
        '
        Me.cmdMFI.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMFI.ForeColor = System.Drawing.Color.Green
        Me.cmdMFI.Location = New System.Drawing.Point(5, 90)
        Me.cmdMFI.Name = "cmdMFI"
        Me.cmdMFI.Size = New System.Drawing.Size(103, 41)
        Me.cmdMFI.TabIndex = 121
        Me.cmdMFI.Text = "Money Flow Index"
        Me.cmdMFI.UseVisualStyleBackColor = True
        '
        'cmdwilliamsr
        '
        Me.cmdwilliamsr.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdwilliamsr.ForeColor = System.Drawing.Color.Green
        Me.cmdwilliamsr.Location = New System.Drawing.Point(124, 90)
        Me.cmdwilliamsr.Name = "cmdwilliamsr"
        Me.cmdwilliamsr.Size = New System.Drawing.Size(100, 41)
        Me.cmdwilliamsr.TabIndex = 120
        Me.cmdwilliamsr.Text = "WilliamsR"
        Me.cmdwilliamsr.UseVisualStyleBackColor = True
        '
        'volosc2
        '
        Me.volosc2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.volosc2.Location = New System.Drawing.Point(66, 209)
        Me.volosc2.Name = "volosc2"
        Me.volosc2.Size = New System.Drawing.Size(39, 22)
        Me.volosc2.TabIndex = 119
        Me.volosc2.Text = "-30"
        '
        'volosc1
        '
        Me.volosc1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.volosc1.Location = New System.Drawing.Point(7, 209)
        Me.volosc1.Name = "volosc1"
        Me.volosc1.Size = New System.Drawing.Size(53, 22)
        Me.volosc1.TabIndex = 118
        Me.volosc1.Text = "0"
        '
        'cci2
        '
        Me.cci2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cci2.Location = New System.Drawing.Point(176, 209)
        Me.cci2.Name = "cci2"
        Me.cci2.Size = New System.Drawing.Size(48, 22)
        Me.cci2.TabIndex = 117
        Me.cci2.Text = "-100"
        '
        'cci1
        '
        Me.cci1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cci1.Location = New System.Drawing.Point(124, 209)
        Me.cci1.Name = "cci1"
        Me.cci1.Size = New System.Drawing.Size(46, 22)
        Me.cci1.TabIndex = 116
        Me.cci1.Text = "0"
        '
        'mfi2
        '
        Me.mfi2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mfi2.Location = New System.Drawing.Point(65, 137)
        Me.mfi2.Name = "mfi2"
        Me.mfi2.Size = New System.Drawing.Size(42, 22)
        Me.mfi2.TabIndex = 115
        Me.mfi2.Text = "30"
        '
        'mfi1
        '
        Me.mfi1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mfi1.Location = New System.Drawing.Point(7, 137)
        Me.mfi1.Name = "mfi1"
        Me.mfi1.Size = New System.Drawing.Size(53, 22)
        Me.mfi1.TabIndex = 114
        Me.mfi1.Text = "0"
        '
        'williamsr2
        '
        Me.williamsr2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.williamsr2.Location = New System.Drawing.Point(176, 137)
        Me.williamsr2.Name = "williamsr2"
        Me.williamsr2.Size = New System.Drawing.Size(48, 22)
        Me.williamsr2.TabIndex = 113
        Me.williamsr2.Text = "-10"
        '
        'williamsr1
        '
        Me.williamsr1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.williamsr1.Location = New System.Drawing.Point(127, 137)
        Me.williamsr1.Name = "williamsr1"
        Me.williamsr1.Size = New System.Drawing.Size(48, 22)
        Me.williamsr1.TabIndex = 112
        Me.williamsr1.Text = "-0.01"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(239, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(906, 592)
        Me.TabControl1.TabIndex = 113
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvindscan)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(898, 566)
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
        Me.TabPage2.Size = New System.Drawing.Size(898, 566)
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
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(898, 566)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Basic Information"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.mp)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.ape)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.pe)
        Me.GroupBox5.Controls.Add(Me.fdecdt)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.rightrecdt)
        Me.GroupBox5.Controls.Add(Me.irecdt)
        Me.GroupBox5.Controls.Add(Me.idecdt)
        Me.GroupBox5.Controls.Add(Me.agm)
        Me.GroupBox5.Controls.Add(Me.frecdt)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.icashdiv)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.right)
        Me.GroupBox5.Controls.Add(Me.stockdiv)
        Me.GroupBox5.Controls.Add(Me.cashdiv)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.npat)
        Me.GroupBox5.Controls.Add(Me.category)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.listedyr)
        Me.GroupBox5.Controls.Add(Me.mktlot)
        Me.GroupBox5.Controls.Add(Me.fv)
        Me.GroupBox5.Controls.Add(Me.puc)
        Me.GroupBox5.Controls.Add(Me.auc)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.aeps)
        Me.GroupBox5.Controls.Add(Me.q3end)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.spgovt)
        Me.GroupBox5.Controls.Add(Me.spins)
        Me.GroupBox5.Controls.Add(Me.spfrgn)
        Me.GroupBox5.Controls.Add(Me.spdir)
        Me.GroupBox5.Controls.Add(Me.sppub)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.securities)
        Me.GroupBox5.Controls.Add(Me.nocf)
        Me.GroupBox5.Controls.Add(Me.nav)
        Me.GroupBox5.Controls.Add(Me.yend)
        Me.GroupBox5.Controls.Add(Me.lyeps)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.eps)
        Me.GroupBox5.Controls.Add(Me.lq3eps)
        Me.GroupBox5.Controls.Add(Me.q3eps)
        Me.GroupBox5.Controls.Add(Me.hyend)
        Me.GroupBox5.Controls.Add(Me.lhyeps)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.hyeps)
        Me.GroupBox5.Controls.Add(Me.q1end)
        Me.GroupBox5.Controls.Add(Me.lq1eps)
        Me.GroupBox5.Controls.Add(Me.q1eps)
        Me.GroupBox5.Controls.Add(Me.fname)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(476, 536)
        Me.GroupBox5.TabIndex = 142
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Basic Data"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(192, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 403
        Me.Label8.Text = "Market Price"
        '
        'mp
        '
        Me.mp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mp.ForeColor = System.Drawing.Color.Black
        Me.mp.Location = New System.Drawing.Point(268, 17)
        Me.mp.Name = "mp"
        Me.mp.Size = New System.Drawing.Size(49, 15)
        Me.mp.TabIndex = 402
        Me.mp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(335, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.TabIndex = 401
        Me.Label10.Text = "An.Pe"
        '
        'ape
        '
        Me.ape.AcceptsReturn = True
        Me.ape.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ape.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ape.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ape.ForeColor = System.Drawing.Color.Black
        Me.ape.Location = New System.Drawing.Point(371, 45)
        Me.ape.Name = "ape"
        Me.ape.Size = New System.Drawing.Size(27, 15)
        Me.ape.TabIndex = 400
        Me.ape.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(399, 45)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(36, 13)
        Me.Label21.TabIndex = 399
        Me.Label21.Text = "Au.Pe"
        '
        'pe
        '
        Me.pe.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pe.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pe.ForeColor = System.Drawing.Color.Black
        Me.pe.Location = New System.Drawing.Point(438, 45)
        Me.pe.Name = "pe"
        Me.pe.Size = New System.Drawing.Size(33, 15)
        Me.pe.TabIndex = 398
        Me.pe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fdecdt
        '
        Me.fdecdt.BackColor = System.Drawing.Color.MintCream
        Me.fdecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fdecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdecdt.ForeColor = System.Drawing.Color.Black
        Me.fdecdt.Location = New System.Drawing.Point(185, 155)
        Me.fdecdt.Name = "fdecdt"
        Me.fdecdt.Size = New System.Drawing.Size(60, 15)
        Me.fdecdt.TabIndex = 300
        Me.fdecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(270, 395)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 306
        Me.Label11.Text = "RightRecDt"
        '
        'rightrecdt
        '
        Me.rightrecdt.BackColor = System.Drawing.Color.Ivory
        Me.rightrecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rightrecdt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rightrecdt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rightrecdt.Location = New System.Drawing.Point(273, 411)
        Me.rightrecdt.Name = "rightrecdt"
        Me.rightrecdt.Size = New System.Drawing.Size(73, 18)
        Me.rightrecdt.TabIndex = 305
        Me.rightrecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'irecdt
        '
        Me.irecdt.BackColor = System.Drawing.Color.Ivory
        Me.irecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.irecdt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.irecdt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.irecdt.Location = New System.Drawing.Point(290, 452)
        Me.irecdt.Name = "irecdt"
        Me.irecdt.Size = New System.Drawing.Size(60, 18)
        Me.irecdt.TabIndex = 304
        Me.irecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'idecdt
        '
        Me.idecdt.BackColor = System.Drawing.Color.Ivory
        Me.idecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.idecdt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idecdt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.idecdt.Location = New System.Drawing.Point(199, 452)
        Me.idecdt.Name = "idecdt"
        Me.idecdt.Size = New System.Drawing.Size(73, 18)
        Me.idecdt.TabIndex = 303
        Me.idecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'agm
        '
        Me.agm.BackColor = System.Drawing.Color.MintCream
        Me.agm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.agm.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agm.ForeColor = System.Drawing.Color.Black
        Me.agm.Location = New System.Drawing.Point(185, 210)
        Me.agm.Name = "agm"
        Me.agm.Size = New System.Drawing.Size(60, 15)
        Me.agm.TabIndex = 302
        Me.agm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frecdt
        '
        Me.frecdt.BackColor = System.Drawing.Color.MintCream
        Me.frecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.frecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frecdt.ForeColor = System.Drawing.Color.Black
        Me.frecdt.Location = New System.Drawing.Point(185, 181)
        Me.frecdt.Name = "frecdt"
        Me.frecdt.Size = New System.Drawing.Size(60, 15)
        Me.frecdt.TabIndex = 301
        Me.frecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(379, 436)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(62, 13)
        Me.Label41.TabIndex = 299
        Me.Label41.Text = "CashDivInt"
        '
        'icashdiv
        '
        Me.icashdiv.BackColor = System.Drawing.Color.Ivory
        Me.icashdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.icashdiv.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.icashdiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.icashdiv.Location = New System.Drawing.Point(381, 452)
        Me.icashdiv.Name = "icashdiv"
        Me.icashdiv.Size = New System.Drawing.Size(60, 18)
        Me.icashdiv.TabIndex = 298
        Me.icashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(121, 100)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 13)
        Me.Label38.TabIndex = 297
        Me.Label38.Text = "CashDiv"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(121, 126)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 13)
        Me.Label39.TabIndex = 296
        Me.Label39.Text = "Stock"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(198, 395)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 13)
        Me.Label40.TabIndex = 295
        Me.Label40.Text = "Right"
        '
        'right
        '
        Me.right.BackColor = System.Drawing.Color.Ivory
        Me.right.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.right.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.right.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.right.Location = New System.Drawing.Point(201, 411)
        Me.right.Name = "right"
        Me.right.Size = New System.Drawing.Size(64, 18)
        Me.right.TabIndex = 294
        Me.right.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'stockdiv
        '
        Me.stockdiv.BackColor = System.Drawing.Color.MintCream
        Me.stockdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.stockdiv.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockdiv.ForeColor = System.Drawing.Color.Black
        Me.stockdiv.Location = New System.Drawing.Point(185, 124)
        Me.stockdiv.Name = "stockdiv"
        Me.stockdiv.Size = New System.Drawing.Size(60, 15)
        Me.stockdiv.TabIndex = 293
        Me.stockdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cashdiv
        '
        Me.cashdiv.BackColor = System.Drawing.Color.MintCream
        Me.cashdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cashdiv.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashdiv.ForeColor = System.Drawing.Color.Black
        Me.cashdiv.Location = New System.Drawing.Point(185, 97)
        Me.cashdiv.Name = "cashdiv"
        Me.cashdiv.Size = New System.Drawing.Size(60, 15)
        Me.cashdiv.TabIndex = 292
        Me.cashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(287, 436)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 13)
        Me.Label37.TabIndex = 291
        Me.Label37.Text = "IntRec"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(202, 436)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(43, 13)
        Me.Label36.TabIndex = 290
        Me.Label36.Text = "IntDecl"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(121, 213)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 13)
        Me.Label35.TabIndex = 289
        Me.Label35.Text = "AGM"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(121, 181)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 13)
        Me.Label34.TabIndex = 288
        Me.Label34.Text = "Rec. Date"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(121, 155)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 13)
        Me.Label33.TabIndex = 287
        Me.Label33.Text = "Decl Date"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(257, 253)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 13)
        Me.Label28.TabIndex = 286
        Me.Label28.Text = "NPAT"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(2, 156)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 13)
        Me.Label32.TabIndex = 282
        Me.Label32.Text = "Category"
        '
        'npat
        '
        Me.npat.AcceptsReturn = True
        Me.npat.BackColor = System.Drawing.Color.Beige
        Me.npat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.npat.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.npat.ForeColor = System.Drawing.Color.Black
        Me.npat.Location = New System.Drawing.Point(304, 250)
        Me.npat.Name = "npat"
        Me.npat.Size = New System.Drawing.Size(54, 16)
        Me.npat.TabIndex = 278
        Me.npat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'category
        '
        Me.category.BackColor = System.Drawing.Color.Lavender
        Me.category.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.category.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.category.ForeColor = System.Drawing.Color.Black
        Me.category.Location = New System.Drawing.Point(56, 153)
        Me.category.Name = "category"
        Me.category.Size = New System.Drawing.Size(56, 16)
        Me.category.TabIndex = 277
        Me.category.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(2, 125)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 13)
        Me.Label23.TabIndex = 276
        Me.Label23.Text = "PUC"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(2, 188)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 275
        Me.Label24.Text = "FV"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(2, 217)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(43, 13)
        Me.Label25.TabIndex = 274
        Me.Label25.Text = "MktLot"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(2, 246)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 13)
        Me.Label26.TabIndex = 273
        Me.Label26.Text = "List Year"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(1, 96)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 272
        Me.Label27.Text = "AUC"
        '
        'listedyr
        '
        Me.listedyr.BackColor = System.Drawing.Color.Lavender
        Me.listedyr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listedyr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listedyr.ForeColor = System.Drawing.Color.Black
        Me.listedyr.Location = New System.Drawing.Point(56, 243)
        Me.listedyr.Name = "listedyr"
        Me.listedyr.Size = New System.Drawing.Size(54, 16)
        Me.listedyr.TabIndex = 271
        Me.listedyr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mktlot
        '
        Me.mktlot.BackColor = System.Drawing.Color.Lavender
        Me.mktlot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mktlot.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mktlot.ForeColor = System.Drawing.Color.Black
        Me.mktlot.Location = New System.Drawing.Point(56, 214)
        Me.mktlot.Name = "mktlot"
        Me.mktlot.Size = New System.Drawing.Size(55, 16)
        Me.mktlot.TabIndex = 270
        Me.mktlot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fv
        '
        Me.fv.BackColor = System.Drawing.Color.Lavender
        Me.fv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fv.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fv.ForeColor = System.Drawing.Color.Black
        Me.fv.Location = New System.Drawing.Point(57, 182)
        Me.fv.Name = "fv"
        Me.fv.Size = New System.Drawing.Size(55, 16)
        Me.fv.TabIndex = 269
        Me.fv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'puc
        '
        Me.puc.AcceptsReturn = True
        Me.puc.BackColor = System.Drawing.Color.Lavender
        Me.puc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.puc.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puc.ForeColor = System.Drawing.Color.Black
        Me.puc.Location = New System.Drawing.Point(56, 122)
        Me.puc.Name = "puc"
        Me.puc.Size = New System.Drawing.Size(56, 16)
        Me.puc.TabIndex = 268
        Me.puc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'auc
        '
        Me.auc.BackColor = System.Drawing.Color.Lavender
        Me.auc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.auc.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.auc.ForeColor = System.Drawing.Color.Black
        Me.auc.Location = New System.Drawing.Point(57, 96)
        Me.auc.Name = "auc"
        Me.auc.Size = New System.Drawing.Size(56, 16)
        Me.auc.TabIndex = 267
        Me.auc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(196, 45)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.TabIndex = 266
        Me.Label22.Text = "AEPS"
        '
        'aeps
        '
        Me.aeps.AcceptsReturn = True
        Me.aeps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.aeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.aeps.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aeps.ForeColor = System.Drawing.Color.Black
        Me.aeps.Location = New System.Drawing.Point(228, 44)
        Me.aeps.Name = "aeps"
        Me.aeps.Size = New System.Drawing.Size(37, 16)
        Me.aeps.TabIndex = 265
        Me.aeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q3end
        '
        Me.q3end.AcceptsReturn = True
        Me.q3end.BackColor = System.Drawing.Color.Azure
        Me.q3end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3end.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3end.ForeColor = System.Drawing.Color.Black
        Me.q3end.Location = New System.Drawing.Point(407, 128)
        Me.q3end.Name = "q3end"
        Me.q3end.Size = New System.Drawing.Size(51, 15)
        Me.q3end.TabIndex = 264
        Me.q3end.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(198, 330)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 263
        Me.Label16.Text = "SpDir"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(306, 330)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 13)
        Me.Label17.TabIndex = 262
        Me.Label17.Text = "SpFrgn"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(356, 330)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 261
        Me.Label18.Text = "SpIns"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(254, 328)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 260
        Me.Label19.Text = "SpGovt"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(404, 326)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 259
        Me.Label20.Text = "Sppub"
        '
        'spgovt
        '
        Me.spgovt.BackColor = System.Drawing.Color.Linen
        Me.spgovt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spgovt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spgovt.ForeColor = System.Drawing.Color.Black
        Me.spgovt.Location = New System.Drawing.Point(253, 344)
        Me.spgovt.Name = "spgovt"
        Me.spgovt.Size = New System.Drawing.Size(42, 18)
        Me.spgovt.TabIndex = 258
        Me.spgovt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spins
        '
        Me.spins.BackColor = System.Drawing.Color.Linen
        Me.spins.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spins.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spins.ForeColor = System.Drawing.Color.Black
        Me.spins.Location = New System.Drawing.Point(359, 344)
        Me.spins.Name = "spins"
        Me.spins.Size = New System.Drawing.Size(42, 18)
        Me.spins.TabIndex = 257
        Me.spins.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spfrgn
        '
        Me.spfrgn.BackColor = System.Drawing.Color.Linen
        Me.spfrgn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spfrgn.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spfrgn.ForeColor = System.Drawing.Color.Black
        Me.spfrgn.Location = New System.Drawing.Point(304, 344)
        Me.spfrgn.Name = "spfrgn"
        Me.spfrgn.Size = New System.Drawing.Size(43, 18)
        Me.spfrgn.TabIndex = 256
        Me.spfrgn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spdir
        '
        Me.spdir.AcceptsReturn = True
        Me.spdir.BackColor = System.Drawing.Color.Linen
        Me.spdir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdir.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spdir.ForeColor = System.Drawing.Color.Black
        Me.spdir.Location = New System.Drawing.Point(199, 344)
        Me.spdir.Name = "spdir"
        Me.spdir.Size = New System.Drawing.Size(45, 18)
        Me.spdir.TabIndex = 255
        Me.spdir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'sppub
        '
        Me.sppub.BackColor = System.Drawing.Color.Linen
        Me.sppub.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sppub.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sppub.ForeColor = System.Drawing.Color.Black
        Me.sppub.Location = New System.Drawing.Point(408, 344)
        Me.sppub.Name = "sppub"
        Me.sppub.Size = New System.Drawing.Size(45, 18)
        Me.sppub.TabIndex = 254
        Me.sppub.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(267, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 253
        Me.Label12.Text = "NAV"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(255, 226)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 252
        Me.Label13.Text = "NOCF"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(-3, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 251
        Me.Label14.Text = "Securities"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(355, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 250
        Me.Label15.Text = "Last Year"
        '
        'securities
        '
        Me.securities.BackColor = System.Drawing.Color.WhiteSmoke
        Me.securities.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.securities.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.securities.ForeColor = System.Drawing.Color.Black
        Me.securities.Location = New System.Drawing.Point(59, 45)
        Me.securities.Name = "securities"
        Me.securities.Size = New System.Drawing.Size(131, 18)
        Me.securities.TabIndex = 249
        Me.securities.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nocf
        '
        Me.nocf.BackColor = System.Drawing.Color.Beige
        Me.nocf.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nocf.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nocf.ForeColor = System.Drawing.Color.Black
        Me.nocf.Location = New System.Drawing.Point(306, 223)
        Me.nocf.Name = "nocf"
        Me.nocf.Size = New System.Drawing.Size(54, 16)
        Me.nocf.TabIndex = 248
        Me.nocf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nav
        '
        Me.nav.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nav.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nav.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nav.ForeColor = System.Drawing.Color.Black
        Me.nav.Location = New System.Drawing.Point(296, 44)
        Me.nav.Name = "nav"
        Me.nav.Size = New System.Drawing.Size(39, 16)
        Me.nav.TabIndex = 247
        Me.nav.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'yend
        '
        Me.yend.AcceptsReturn = True
        Me.yend.BackColor = System.Drawing.Color.Azure
        Me.yend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yend.ForeColor = System.Drawing.Color.Black
        Me.yend.Location = New System.Drawing.Point(408, 96)
        Me.yend.Name = "yend"
        Me.yend.Size = New System.Drawing.Size(51, 15)
        Me.yend.TabIndex = 246
        Me.yend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lyeps
        '
        Me.lyeps.BackColor = System.Drawing.Color.Beige
        Me.lyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lyeps.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lyeps.ForeColor = System.Drawing.Color.Maroon
        Me.lyeps.Location = New System.Drawing.Point(358, 96)
        Me.lyeps.Name = "lyeps"
        Me.lyeps.Size = New System.Drawing.Size(42, 15)
        Me.lyeps.TabIndex = 245
        Me.lyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(255, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 244
        Me.Label7.Text = "Q3Eps"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(255, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 242
        Me.Label9.Text = "Eps"
        '
        'eps
        '
        Me.eps.BackColor = System.Drawing.Color.Beige
        Me.eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.eps.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eps.ForeColor = System.Drawing.Color.Black
        Me.eps.Location = New System.Drawing.Point(305, 95)
        Me.eps.Name = "eps"
        Me.eps.Size = New System.Drawing.Size(45, 16)
        Me.eps.TabIndex = 240
        Me.eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lq3eps
        '
        Me.lq3eps.BackColor = System.Drawing.Color.Beige
        Me.lq3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq3eps.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq3eps.ForeColor = System.Drawing.Color.Maroon
        Me.lq3eps.Location = New System.Drawing.Point(357, 128)
        Me.lq3eps.Name = "lq3eps"
        Me.lq3eps.Size = New System.Drawing.Size(44, 15)
        Me.lq3eps.TabIndex = 239
        Me.lq3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q3eps
        '
        Me.q3eps.BackColor = System.Drawing.Color.Beige
        Me.q3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3eps.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3eps.ForeColor = System.Drawing.Color.Maroon
        Me.q3eps.Location = New System.Drawing.Point(304, 127)
        Me.q3eps.Name = "q3eps"
        Me.q3eps.Size = New System.Drawing.Size(46, 15)
        Me.q3eps.TabIndex = 238
        Me.q3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hyend
        '
        Me.hyend.AcceptsReturn = True
        Me.hyend.BackColor = System.Drawing.Color.Azure
        Me.hyend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyend.ForeColor = System.Drawing.Color.Black
        Me.hyend.Location = New System.Drawing.Point(407, 162)
        Me.hyend.Name = "hyend"
        Me.hyend.Size = New System.Drawing.Size(51, 15)
        Me.hyend.TabIndex = 237
        Me.hyend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lhyeps
        '
        Me.lhyeps.BackColor = System.Drawing.Color.Beige
        Me.lhyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lhyeps.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhyeps.ForeColor = System.Drawing.Color.Maroon
        Me.lhyeps.Location = New System.Drawing.Point(357, 162)
        Me.lhyeps.Name = "lhyeps"
        Me.lhyeps.Size = New System.Drawing.Size(44, 15)
        Me.lhyeps.TabIndex = 236
        Me.lhyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(255, 194)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 235
        Me.Label5.Text = "Q1Eps"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(255, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 233
        Me.Label4.Text = "HyEps"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 232
        Me.Label6.Text = "Full Name"
        '
        'hyeps
        '
        Me.hyeps.BackColor = System.Drawing.Color.Beige
        Me.hyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyeps.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyeps.ForeColor = System.Drawing.Color.Maroon
        Me.hyeps.Location = New System.Drawing.Point(306, 162)
        Me.hyeps.Name = "hyeps"
        Me.hyeps.Size = New System.Drawing.Size(44, 15)
        Me.hyeps.TabIndex = 231
        Me.hyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q1end
        '
        Me.q1end.BackColor = System.Drawing.Color.Azure
        Me.q1end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1end.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1end.ForeColor = System.Drawing.Color.Black
        Me.q1end.Location = New System.Drawing.Point(407, 194)
        Me.q1end.Name = "q1end"
        Me.q1end.Size = New System.Drawing.Size(51, 15)
        Me.q1end.TabIndex = 230
        Me.q1end.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lq1eps
        '
        Me.lq1eps.BackColor = System.Drawing.Color.Beige
        Me.lq1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq1eps.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq1eps.ForeColor = System.Drawing.Color.Maroon
        Me.lq1eps.Location = New System.Drawing.Point(357, 194)
        Me.lq1eps.Name = "lq1eps"
        Me.lq1eps.Size = New System.Drawing.Size(44, 15)
        Me.lq1eps.TabIndex = 229
        Me.lq1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q1eps
        '
        Me.q1eps.AcceptsReturn = True
        Me.q1eps.BackColor = System.Drawing.Color.Beige
        Me.q1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1eps.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1eps.ForeColor = System.Drawing.Color.Maroon
        Me.q1eps.Location = New System.Drawing.Point(307, 193)
        Me.q1eps.Name = "q1eps"
        Me.q1eps.Size = New System.Drawing.Size(46, 15)
        Me.q1eps.TabIndex = 228
        Me.q1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fname
        '
        Me.fname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fname.ForeColor = System.Drawing.Color.Black
        Me.fname.Location = New System.Drawing.Point(70, 19)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(83, 13)
        Me.fname.TabIndex = 227
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lvfp)
        Me.TabPage4.Controls.Add(Me.lvqr)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(898, 566)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Financial Data"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lvfp
        '
        Me.lvfp.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvfp.ForeColor = System.Drawing.Color.Black
        Me.lvfp.FullRowSelect = True
        Me.lvfp.GridLines = True
        Me.lvfp.Location = New System.Drawing.Point(6, 6)
        Me.lvfp.Name = "lvfp"
        Me.lvfp.Size = New System.Drawing.Size(869, 181)
        Me.lvfp.TabIndex = 107
        Me.lvfp.UseCompatibleStateImageBehavior = False
        Me.lvfp.View = System.Windows.Forms.View.Details
        '
        'lvqr
        '
        Me.lvqr.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvqr.ForeColor = System.Drawing.Color.Black
        Me.lvqr.FullRowSelect = True
        Me.lvqr.GridLines = True
        Me.lvqr.Location = New System.Drawing.Point(6, 207)
        Me.lvqr.Name = "lvqr"
        Me.lvqr.Size = New System.Drawing.Size(869, 183)
        Me.lvqr.TabIndex = 106
        Me.lvqr.UseCompatibleStateImageBehavior = False
        Me.lvqr.View = System.Windows.Forms.View.Details
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(6, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(231, 141)
        Me.Panel3.TabIndex = 114
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.scxp8)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(124, 81)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(103, 44)
        Me.GroupBox3.TabIndex = 88
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Moving Average"
        '
        'scxp8
        '
        Me.scxp8.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp8.Location = New System.Drawing.Point(6, 17)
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
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(0, 81)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(118, 44)
        Me.GroupBox4.TabIndex = 87
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Stoch Oscillator"
        '
        'scxp7
        '
        Me.scxp7.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp7.Location = New System.Drawing.Point(73, 17)
        Me.scxp7.Name = "scxp7"
        Me.scxp7.Size = New System.Drawing.Size(39, 22)
        Me.scxp7.TabIndex = 27
        Me.scxp7.Text = "9"
        '
        'scxp6
        '
        Me.scxp6.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp6.Location = New System.Drawing.Point(41, 17)
        Me.scxp6.Name = "scxp6"
        Me.scxp6.Size = New System.Drawing.Size(29, 22)
        Me.scxp6.TabIndex = 26
        Me.scxp6.Text = "3"
        '
        'scxp5
        '
        Me.scxp5.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp5.Location = New System.Drawing.Point(6, 18)
        Me.scxp5.Name = "scxp5"
        Me.scxp5.Size = New System.Drawing.Size(29, 22)
        Me.scxp5.TabIndex = 25
        Me.scxp5.Text = "9"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.indperiod)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(124, 31)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(103, 44)
        Me.GroupBox2.TabIndex = 86
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Moving Average"
        '
        'indperiod
        '
        Me.indperiod.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.indperiod.Location = New System.Drawing.Point(6, 19)
        Me.indperiod.Name = "indperiod"
        Me.indperiod.Size = New System.Drawing.Size(45, 22)
        Me.indperiod.TabIndex = 22
        Me.indperiod.Text = "14"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.scxp3)
        Me.GroupBox1.Controls.Add(Me.scxp2)
        Me.GroupBox1.Controls.Add(Me.scxp1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(0, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(118, 44)
        Me.GroupBox1.TabIndex = 85
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MACD"
        '
        'scxp3
        '
        Me.scxp3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp3.Location = New System.Drawing.Point(76, 18)
        Me.scxp3.Name = "scxp3"
        Me.scxp3.Size = New System.Drawing.Size(36, 22)
        Me.scxp3.TabIndex = 23
        Me.scxp3.Text = "9"
        '
        'scxp2
        '
        Me.scxp2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp2.Location = New System.Drawing.Point(41, 18)
        Me.scxp2.Name = "scxp2"
        Me.scxp2.Size = New System.Drawing.Size(29, 22)
        Me.scxp2.TabIndex = 22
        Me.scxp2.Text = "13"
        '
        'scxp1
        '
        Me.scxp1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scxp1.Location = New System.Drawing.Point(6, 18)
        Me.scxp1.Name = "scxp1"
        Me.scxp1.Size = New System.Drawing.Size(29, 22)
        Me.scxp1.TabIndex = 21
        Me.scxp1.Text = "26"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Snow
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 13)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "Scan Indicators Parameter"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(13, 620)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(216, 25)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 129
        '
        'label42
        '
        Me.label42.AutoSize = True
        Me.label42.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label42.ForeColor = System.Drawing.Color.Black
        Me.label42.Location = New System.Drawing.Point(8, 602)
        Me.label42.Name = "label42"
        Me.label42.Size = New System.Drawing.Size(50, 15)
        Me.label42.TabIndex = 130
        Me.label42.Text = "Loading"
        '
        'IndicatorsScan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(1186, 656)
        Me.Controls.Add(Me.label42)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "IndicatorsScan"
        Me.Text = "EOD Market Scan with Indcators::. Market Today 7 Pro © NORRINO 2013"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
