Partial Class TradeReview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TradeReview))
        Me.TabPriceData = New System.Windows.Forms.TabPage()
        Me.lvtrd = New System.Windows.Forms.ListView()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPERatio = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.high = New System.Windows.Forms.TextBox()
        Me.low = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.eps2 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.aeps = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.mp = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ape = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pe = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TabNews = New System.Windows.Forms.TabPage()
        Me.rtNews = New System.Windows.Forms.RichTextBox()
        Me.lvnews = New System.Windows.Forms.ListView()
        Me.TabChart = New System.Windows.Forms.TabPage()
        Me.StockChartX1 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.TabFP = New System.Windows.Forms.TabPage()
        Me.lvfp = New System.Windows.Forms.ListView()
        Me.lvqr = New System.Windows.Forms.ListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdall = New System.Windows.Forms.RadioButton()
        Me.srv = New System.Windows.Forms.RadioButton()
        Me.mfg = New System.Windows.Forms.RadioButton()
        Me.rdpf = New System.Windows.Forms.RadioButton()
        Me.equity = New System.Windows.Forms.RadioButton()
        Me.mf = New System.Windows.Forms.RadioButton()
        Me.mnc = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.spgovt = New System.Windows.Forms.TextBox()
        Me.spins = New System.Windows.Forms.TextBox()
        Me.spfrgn = New System.Windows.Forms.TextBox()
        Me.spdir = New System.Windows.Forms.TextBox()
        Me.sppub = New System.Windows.Forms.TextBox()
        Me.category = New System.Windows.Forms.TextBox()
        Me.mktlot = New System.Windows.Forms.TextBox()
        Me.fv = New System.Windows.Forms.TextBox()
        Me.puc = New System.Windows.Forms.TextBox()
        Me.auc = New System.Windows.Forms.TextBox()
        Me.securities = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.agm = New System.Windows.Forms.TextBox()
        Me.frecdt = New System.Windows.Forms.TextBox()
        Me.stockdiv = New System.Windows.Forms.TextBox()
        Me.cashdiv = New System.Windows.Forms.TextBox()
        Me.nav = New System.Windows.Forms.TextBox()
        Me.fdecdt = New System.Windows.Forms.TextBox()
        Me.q3end = New System.Windows.Forms.TextBox()
        Me.yend = New System.Windows.Forms.TextBox()
        Me.eps = New System.Windows.Forms.TextBox()
        Me.q3eps = New System.Windows.Forms.TextBox()
        Me.hyend = New System.Windows.Forms.TextBox()
        Me.hyeps = New System.Windows.Forms.TextBox()
        Me.q1end = New System.Windows.Forms.TextBox()
        Me.q1eps = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lyeps = New System.Windows.Forms.TextBox()
        Me.lq3eps = New System.Windows.Forms.TextBox()
        Me.lhyeps = New System.Windows.Forms.TextBox()
        Me.lq1eps = New System.Windows.Forms.TextBox()
        Me.fname = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.cmdlosers = New System.Windows.Forms.Button()
        Me.cmdgainers = New System.Windows.Forms.Button()
        Me.cmdeod = New System.Windows.Forms.Button()
        Me.cmdvol = New System.Windows.Forms.Button()
        Me.cmdtrd = New System.Windows.Forms.Button()
        Me.cmdval = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Listbox2 = New System.Windows.Forms.ComboBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TabPriceData.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPERatio.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNews.SuspendLayout()
        Me.TabChart.SuspendLayout()
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFP.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPriceData
        '
        Me.TabPriceData.Controls.Add(Me.lvtrd)
        Me.TabPriceData.Location = New System.Drawing.Point(4, 22)
        Me.TabPriceData.Name = "TabPriceData"
        Me.TabPriceData.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPriceData.Size = New System.Drawing.Size(886, 278)
        Me.TabPriceData.TabIndex = 2
        Me.TabPriceData.Text = "Price Data"
        Me.TabPriceData.UseVisualStyleBackColor = True
        '
        'lvtrd
        '
        Me.lvtrd.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvtrd.ForeColor = System.Drawing.Color.SeaGreen
        Me.lvtrd.FullRowSelect = True
        Me.lvtrd.GridLines = True
        Me.lvtrd.Location = New System.Drawing.Point(6, 11)
        Me.lvtrd.Name = "lvtrd"
        Me.lvtrd.Size = New System.Drawing.Size(836, 413)
        Me.lvtrd.TabIndex = 137
        Me.lvtrd.UseCompatibleStateImageBehavior = False
        Me.lvtrd.View = System.Windows.Forms.View.Details
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPriceData)
        Me.TabControl1.Controls.Add(Me.TabPERatio)
        Me.TabControl1.Controls.Add(Me.TabNews)
        Me.TabControl1.Controls.Add(Me.TabChart)
        Me.TabControl1.Controls.Add(Me.TabFP)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(160, 203)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(894, 304)
        Me.TabControl1.TabIndex = 81
        '
        'TabPERatio
        '
        Me.TabPERatio.Controls.Add(Me.Label36)
        Me.TabPERatio.Controls.Add(Me.Label31)
        Me.TabPERatio.Controls.Add(Me.high)
        Me.TabPERatio.Controls.Add(Me.low)
        Me.TabPERatio.Controls.Add(Me.PictureBox7)
        Me.TabPERatio.Controls.Add(Me.Label29)
        Me.TabPERatio.Controls.Add(Me.Label30)
        Me.TabPERatio.Controls.Add(Me.PictureBox6)
        Me.TabPERatio.Controls.Add(Me.eps2)
        Me.TabPERatio.Controls.Add(Me.Label28)
        Me.TabPERatio.Controls.Add(Me.Label22)
        Me.TabPERatio.Controls.Add(Me.aeps)
        Me.TabPERatio.Controls.Add(Me.Label3)
        Me.TabPERatio.Controls.Add(Me.mp)
        Me.TabPERatio.Controls.Add(Me.Label4)
        Me.TabPERatio.Controls.Add(Me.ape)
        Me.TabPERatio.Controls.Add(Me.Label6)
        Me.TabPERatio.Controls.Add(Me.pe)
        Me.TabPERatio.Controls.Add(Me.PictureBox4)
        Me.TabPERatio.Controls.Add(Me.PictureBox5)
        Me.TabPERatio.Location = New System.Drawing.Point(4, 22)
        Me.TabPERatio.Name = "TabPERatio"
        Me.TabPERatio.Size = New System.Drawing.Size(886, 278)
        Me.TabPERatio.TabIndex = 6
        Me.TabPERatio.Text = "PE Ratio"
        Me.TabPERatio.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Orange
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Gray
        Me.Label36.Location = New System.Drawing.Point(266, 125)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(102, 20)
        Me.Label36.TabIndex = 502
        Me.Label36.Text = "(Date Range)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Orange
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(55, 125)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(102, 20)
        Me.Label31.TabIndex = 501
        Me.Label31.Text = "(Date Range)"
        '
        'high
        '
        Me.high.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.high.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.high.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.high.ForeColor = System.Drawing.Color.Black
        Me.high.Location = New System.Drawing.Point(243, 154)
        Me.high.Name = "high"
        Me.high.Size = New System.Drawing.Size(70, 28)
        Me.high.TabIndex = 499
        Me.high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'low
        '
        Me.low.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.low.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.low.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.low.ForeColor = System.Drawing.Color.Black
        Me.low.Location = New System.Drawing.Point(42, 154)
        Me.low.Name = "low"
        Me.low.Size = New System.Drawing.Size(76, 28)
        Me.low.TabIndex = 498
        Me.low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox7.Location = New System.Drawing.Point(17, 150)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(866, 41)
        Me.PictureBox7.TabIndex = 500
        Me.PictureBox7.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Orange
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(224, 125)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(42, 20)
        Me.Label29.TabIndex = 496
        Me.Label29.Text = "High"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Orange
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(19, 125)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 20)
        Me.Label30.TabIndex = 495
        Me.Label30.Text = "Low"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Orange
        Me.PictureBox6.Location = New System.Drawing.Point(17, 116)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(866, 32)
        Me.PictureBox6.TabIndex = 497
        Me.PictureBox6.TabStop = False
        '
        'eps2
        '
        Me.eps2.AcceptsReturn = True
        Me.eps2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.eps2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.eps2.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eps2.ForeColor = System.Drawing.Color.Black
        Me.eps2.Location = New System.Drawing.Point(439, 46)
        Me.eps2.Name = "eps2"
        Me.eps2.Size = New System.Drawing.Size(76, 28)
        Me.eps2.TabIndex = 492
        Me.eps2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Orange
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(412, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(127, 20)
        Me.Label28.TabIndex = 491
        Me.Label28.Text = "Last Audited EPS"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Orange
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(578, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(116, 20)
        Me.Label22.TabIndex = 488
        Me.Label22.Text = "Annualized EPS"
        '
        'aeps
        '
        Me.aeps.AcceptsReturn = True
        Me.aeps.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.aeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.aeps.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aeps.ForeColor = System.Drawing.Color.Black
        Me.aeps.Location = New System.Drawing.Point(604, 46)
        Me.aeps.Name = "aeps"
        Me.aeps.Size = New System.Drawing.Size(72, 28)
        Me.aeps.TabIndex = 487
        Me.aeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Orange
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(18, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 20)
        Me.Label3.TabIndex = 486
        Me.Label3.Text = "Maret Price"
        '
        'mp
        '
        Me.mp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.mp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mp.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mp.ForeColor = System.Drawing.Color.Black
        Me.mp.Location = New System.Drawing.Point(30, 46)
        Me.mp.Name = "mp"
        Me.mp.Size = New System.Drawing.Size(57, 28)
        Me.mp.TabIndex = 485
        Me.mp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Orange
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(751, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 20)
        Me.Label4.TabIndex = 484
        Me.Label4.Text = "Annualized PE"
        '
        'ape
        '
        Me.ape.AcceptsReturn = True
        Me.ape.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ape.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ape.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ape.ForeColor = System.Drawing.Color.Black
        Me.ape.Location = New System.Drawing.Point(770, 47)
        Me.ape.Name = "ape"
        Me.ape.Size = New System.Drawing.Size(76, 28)
        Me.ape.TabIndex = 483
        Me.ape.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Orange
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(144, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(228, 20)
        Me.Label6.TabIndex = 482
        Me.Label6.Text = "PE (Based on Last Audited EPS)"
        '
        'pe
        '
        Me.pe.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pe.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pe.ForeColor = System.Drawing.Color.Black
        Me.pe.Location = New System.Drawing.Point(226, 46)
        Me.pe.Name = "pe"
        Me.pe.Size = New System.Drawing.Size(50, 28)
        Me.pe.TabIndex = 481
        Me.pe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox4.Location = New System.Drawing.Point(17, 42)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(866, 41)
        Me.PictureBox4.TabIndex = 489
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Orange
        Me.PictureBox5.Location = New System.Drawing.Point(17, 9)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(866, 32)
        Me.PictureBox5.TabIndex = 490
        Me.PictureBox5.TabStop = False
        '
        'TabNews
        '
        Me.TabNews.Controls.Add(Me.rtNews)
        Me.TabNews.Controls.Add(Me.lvnews)
        Me.TabNews.Location = New System.Drawing.Point(4, 22)
        Me.TabNews.Name = "TabNews"
        Me.TabNews.Size = New System.Drawing.Size(886, 278)
        Me.TabNews.TabIndex = 3
        Me.TabNews.Text = "News"
        Me.TabNews.UseVisualStyleBackColor = True
        '
        'rtNews
        '
        Me.rtNews.BackColor = System.Drawing.Color.OldLace
        Me.rtNews.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtNews.Location = New System.Drawing.Point(6, 124)
        Me.rtNews.Name = "rtNews"
        Me.rtNews.Size = New System.Drawing.Size(746, 124)
        Me.rtNews.TabIndex = 95
        Me.rtNews.Text = ""
        '
        'lvnews
        '
        Me.lvnews.BackColor = System.Drawing.Color.White
        Me.lvnews.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvnews.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lvnews.FullRowSelect = True
        Me.lvnews.GridLines = True
        Me.lvnews.Location = New System.Drawing.Point(6, 3)
        Me.lvnews.Name = "lvnews"
        Me.lvnews.Size = New System.Drawing.Size(746, 115)
        Me.lvnews.TabIndex = 94
        Me.lvnews.UseCompatibleStateImageBehavior = False
        Me.lvnews.View = System.Windows.Forms.View.Details
        '
        'TabChart
        '
        Me.TabChart.Controls.Add(Me.StockChartX1)
        Me.TabChart.Location = New System.Drawing.Point(4, 22)
        Me.TabChart.Name = "TabChart"
        Me.TabChart.Size = New System.Drawing.Size(886, 278)
        Me.TabChart.TabIndex = 5
        Me.TabChart.Text = "Chart"
        Me.TabChart.UseVisualStyleBackColor = True
        '
        'StockChartX1
        '
        Me.StockChartX1.Enabled = True
        Me.StockChartX1.Location = New System.Drawing.Point(3, 3)
        Me.StockChartX1.Name = "StockChartX1"
        Me.StockChartX1.OcxState = CType(resources.GetObject("StockChartX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX1.Size = New System.Drawing.Size(772, 260)
        Me.StockChartX1.TabIndex = 141
        '
        'TabFP
        '
        Me.TabFP.Controls.Add(Me.lvfp)
        Me.TabFP.Controls.Add(Me.lvqr)
        Me.TabFP.Location = New System.Drawing.Point(4, 22)
        Me.TabFP.Name = "TabFP"
        Me.TabFP.Size = New System.Drawing.Size(886, 278)
        Me.TabFP.TabIndex = 4
        Me.TabFP.Text = "Financial Performance"
        Me.TabFP.UseVisualStyleBackColor = True
        '
        'lvfp
        '
        Me.lvfp.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvfp.ForeColor = System.Drawing.Color.Black
        Me.lvfp.FullRowSelect = True
        Me.lvfp.GridLines = True
        Me.lvfp.Location = New System.Drawing.Point(3, 10)
        Me.lvfp.Name = "lvfp"
        Me.lvfp.Size = New System.Drawing.Size(811, 251)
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
        Me.lvqr.Location = New System.Drawing.Point(6, 154)
        Me.lvqr.Name = "lvqr"
        Me.lvqr.Size = New System.Drawing.Size(173, 82)
        Me.lvqr.TabIndex = 106
        Me.lvqr.UseCompatibleStateImageBehavior = False
        Me.lvqr.View = System.Windows.Forms.View.Details
        Me.lvqr.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.rdall)
        Me.Panel1.Controls.Add(Me.srv)
        Me.Panel1.Controls.Add(Me.mfg)
        Me.Panel1.Controls.Add(Me.rdpf)
        Me.Panel1.Controls.Add(Me.equity)
        Me.Panel1.Controls.Add(Me.mf)
        Me.Panel1.Controls.Add(Me.mnc)
        Me.Panel1.Location = New System.Drawing.Point(3, 379)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(151, 93)
        Me.Panel1.TabIndex = 84
        '
        'rdall
        '
        Me.rdall.AutoSize = True
        Me.rdall.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdall.ForeColor = System.Drawing.Color.Teal
        Me.rdall.Location = New System.Drawing.Point(3, 3)
        Me.rdall.Name = "rdall"
        Me.rdall.Size = New System.Drawing.Size(75, 17)
        Me.rdall.TabIndex = 91
        Me.rdall.TabStop = True
        Me.rdall.Text = "All Shares"
        Me.rdall.UseVisualStyleBackColor = True
        '
        'srv
        '
        Me.srv.AutoSize = True
        Me.srv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srv.Location = New System.Drawing.Point(78, 87)
        Me.srv.Name = "srv"
        Me.srv.Size = New System.Drawing.Size(65, 17)
        Me.srv.TabIndex = 90
        Me.srv.TabStop = True
        Me.srv.Text = "Services"
        Me.srv.UseVisualStyleBackColor = True
        Me.srv.Visible = False
        '
        'mfg
        '
        Me.mfg.AutoSize = True
        Me.mfg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mfg.Location = New System.Drawing.Point(3, 87)
        Me.mfg.Name = "mfg"
        Me.mfg.Size = New System.Drawing.Size(73, 17)
        Me.mfg.TabIndex = 89
        Me.mfg.TabStop = True
        Me.mfg.Text = "Manufac."
        Me.mfg.UseVisualStyleBackColor = True
        Me.mfg.Visible = False
        '
        'rdpf
        '
        Me.rdpf.AutoSize = True
        Me.rdpf.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdpf.ForeColor = System.Drawing.Color.Teal
        Me.rdpf.Location = New System.Drawing.Point(3, 49)
        Me.rdpf.Name = "rdpf"
        Me.rdpf.Size = New System.Drawing.Size(107, 17)
        Me.rdpf.TabIndex = 88
        Me.rdpf.TabStop = True
        Me.rdpf.Text = "Portfolio Shares"
        Me.rdpf.UseVisualStyleBackColor = True
        '
        'equity
        '
        Me.equity.AutoSize = True
        Me.equity.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.equity.ForeColor = System.Drawing.Color.Teal
        Me.equity.Location = New System.Drawing.Point(3, 26)
        Me.equity.Name = "equity"
        Me.equity.Size = New System.Drawing.Size(94, 17)
        Me.equity.TabIndex = 86
        Me.equity.TabStop = True
        Me.equity.Text = "Equity Shares"
        Me.equity.UseVisualStyleBackColor = True
        '
        'mf
        '
        Me.mf.AutoSize = True
        Me.mf.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mf.ForeColor = System.Drawing.Color.Teal
        Me.mf.Location = New System.Drawing.Point(100, 3)
        Me.mf.Name = "mf"
        Me.mf.Size = New System.Drawing.Size(41, 17)
        Me.mf.TabIndex = 85
        Me.mf.TabStop = True
        Me.mf.Text = "MF"
        Me.mf.UseVisualStyleBackColor = True
        '
        'mnc
        '
        Me.mnc.AutoSize = True
        Me.mnc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnc.ForeColor = System.Drawing.Color.Teal
        Me.mnc.Location = New System.Drawing.Point(3, 72)
        Me.mnc.Name = "mnc"
        Me.mnc.Size = New System.Drawing.Size(55, 17)
        Me.mnc.TabIndex = 84
        Me.mnc.TabStop = True
        Me.mnc.Text = "MNCs"
        Me.mnc.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.spgovt)
        Me.Panel4.Controls.Add(Me.spins)
        Me.Panel4.Controls.Add(Me.spfrgn)
        Me.Panel4.Controls.Add(Me.spdir)
        Me.Panel4.Controls.Add(Me.sppub)
        Me.Panel4.Controls.Add(Me.category)
        Me.Panel4.Controls.Add(Me.mktlot)
        Me.Panel4.Controls.Add(Me.fv)
        Me.Panel4.Controls.Add(Me.puc)
        Me.Panel4.Controls.Add(Me.auc)
        Me.Panel4.Controls.Add(Me.securities)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.Label35)
        Me.Panel4.Controls.Add(Me.Label34)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.agm)
        Me.Panel4.Controls.Add(Me.frecdt)
        Me.Panel4.Controls.Add(Me.stockdiv)
        Me.Panel4.Controls.Add(Me.cashdiv)
        Me.Panel4.Controls.Add(Me.nav)
        Me.Panel4.Controls.Add(Me.fdecdt)
        Me.Panel4.Controls.Add(Me.q3end)
        Me.Panel4.Controls.Add(Me.yend)
        Me.Panel4.Controls.Add(Me.eps)
        Me.Panel4.Controls.Add(Me.q3eps)
        Me.Panel4.Controls.Add(Me.hyend)
        Me.Panel4.Controls.Add(Me.hyeps)
        Me.Panel4.Controls.Add(Me.q1end)
        Me.Panel4.Controls.Add(Me.q1eps)
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Controls.Add(Me.lyeps)
        Me.Panel4.Controls.Add(Me.lq3eps)
        Me.Panel4.Controls.Add(Me.lhyeps)
        Me.Panel4.Controls.Add(Me.lq1eps)
        Me.Panel4.Controls.Add(Me.fname)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Controls.Add(Me.PictureBox3)
        Me.Panel4.Location = New System.Drawing.Point(157, 59)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(821, 142)
        Me.Panel4.TabIndex = 85
        '
        'spgovt
        '
        Me.spgovt.BackColor = System.Drawing.Color.Beige
        Me.spgovt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spgovt.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spgovt.ForeColor = System.Drawing.Color.Black
        Me.spgovt.Location = New System.Drawing.Point(760, 42)
        Me.spgovt.Name = "spgovt"
        Me.spgovt.Size = New System.Drawing.Size(33, 15)
        Me.spgovt.TabIndex = 537
        Me.spgovt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spins
        '
        Me.spins.BackColor = System.Drawing.Color.Beige
        Me.spins.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spins.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spins.ForeColor = System.Drawing.Color.Black
        Me.spins.Location = New System.Drawing.Point(707, 42)
        Me.spins.Name = "spins"
        Me.spins.Size = New System.Drawing.Size(33, 15)
        Me.spins.TabIndex = 536
        Me.spins.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spfrgn
        '
        Me.spfrgn.BackColor = System.Drawing.Color.Beige
        Me.spfrgn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spfrgn.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spfrgn.ForeColor = System.Drawing.Color.Black
        Me.spfrgn.Location = New System.Drawing.Point(635, 42)
        Me.spfrgn.Name = "spfrgn"
        Me.spfrgn.Size = New System.Drawing.Size(33, 15)
        Me.spfrgn.TabIndex = 535
        Me.spfrgn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spdir
        '
        Me.spdir.AcceptsReturn = True
        Me.spdir.BackColor = System.Drawing.Color.Beige
        Me.spdir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdir.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spdir.ForeColor = System.Drawing.Color.Black
        Me.spdir.Location = New System.Drawing.Point(575, 42)
        Me.spdir.Name = "spdir"
        Me.spdir.Size = New System.Drawing.Size(33, 15)
        Me.spdir.TabIndex = 534
        Me.spdir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sppub
        '
        Me.sppub.BackColor = System.Drawing.Color.Beige
        Me.sppub.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sppub.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sppub.ForeColor = System.Drawing.Color.Black
        Me.sppub.Location = New System.Drawing.Point(512, 42)
        Me.sppub.Name = "sppub"
        Me.sppub.Size = New System.Drawing.Size(33, 15)
        Me.sppub.TabIndex = 533
        Me.sppub.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'category
        '
        Me.category.BackColor = System.Drawing.Color.Beige
        Me.category.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.category.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.category.ForeColor = System.Drawing.Color.Black
        Me.category.Location = New System.Drawing.Point(156, 45)
        Me.category.Name = "category"
        Me.category.Size = New System.Drawing.Size(40, 15)
        Me.category.TabIndex = 532
        Me.category.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mktlot
        '
        Me.mktlot.BackColor = System.Drawing.Color.Beige
        Me.mktlot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mktlot.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mktlot.ForeColor = System.Drawing.Color.Black
        Me.mktlot.Location = New System.Drawing.Point(96, 44)
        Me.mktlot.Name = "mktlot"
        Me.mktlot.Size = New System.Drawing.Size(26, 15)
        Me.mktlot.TabIndex = 531
        Me.mktlot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fv
        '
        Me.fv.BackColor = System.Drawing.Color.Beige
        Me.fv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fv.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fv.ForeColor = System.Drawing.Color.Black
        Me.fv.Location = New System.Drawing.Point(67, 44)
        Me.fv.Name = "fv"
        Me.fv.Size = New System.Drawing.Size(28, 15)
        Me.fv.TabIndex = 530
        Me.fv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'puc
        '
        Me.puc.AcceptsReturn = True
        Me.puc.BackColor = System.Drawing.Color.Beige
        Me.puc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.puc.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puc.ForeColor = System.Drawing.Color.Black
        Me.puc.Location = New System.Drawing.Point(339, 42)
        Me.puc.Name = "puc"
        Me.puc.Size = New System.Drawing.Size(39, 15)
        Me.puc.TabIndex = 529
        Me.puc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'auc
        '
        Me.auc.BackColor = System.Drawing.Color.Beige
        Me.auc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.auc.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.auc.ForeColor = System.Drawing.Color.Black
        Me.auc.Location = New System.Drawing.Point(254, 42)
        Me.auc.Name = "auc"
        Me.auc.Size = New System.Drawing.Size(38, 15)
        Me.auc.TabIndex = 528
        Me.auc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'securities
        '
        Me.securities.BackColor = System.Drawing.Color.Beige
        Me.securities.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.securities.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.securities.ForeColor = System.Drawing.Color.Black
        Me.securities.Location = New System.Drawing.Point(411, 42)
        Me.securities.Name = "securities"
        Me.securities.Size = New System.Drawing.Size(63, 15)
        Me.securities.TabIndex = 527
        Me.securities.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(209, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 524
        Me.Label13.Text = "Q3End"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(505, 73)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(57, 13)
        Me.Label38.TabIndex = 522
        Me.Label38.Text = "CashDiv%"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(564, 73)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 13)
        Me.Label39.TabIndex = 521
        Me.Label39.Text = "Stock%"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(761, 72)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 13)
        Me.Label35.TabIndex = 520
        Me.Label35.Text = "AGM"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(681, 73)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(70, 13)
        Me.Label34.TabIndex = 519
        Me.Label34.Text = "Record Date"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(615, 73)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 13)
        Me.Label33.TabIndex = 518
        Me.Label33.Text = "Decl Date"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(470, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 517
        Me.Label12.Text = "NAV"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(159, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 516
        Me.Label7.Text = "Q3Eps"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(61, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 515
        Me.Label9.Text = "Eps"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(361, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 514
        Me.Label5.Text = "Q1Eps"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(262, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 513
        Me.Label8.Text = "HyEps"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(108, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 13)
        Me.Label11.TabIndex = 523
        Me.Label11.Text = "Yend"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(310, 74)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 525
        Me.Label21.Text = "HyEnd"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(412, 74)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 13)
        Me.Label25.TabIndex = 526
        Me.Label25.Text = "Q1End"
        '
        'agm
        '
        Me.agm.BackColor = System.Drawing.Color.Beige
        Me.agm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.agm.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agm.ForeColor = System.Drawing.Color.Black
        Me.agm.Location = New System.Drawing.Point(750, 94)
        Me.agm.Name = "agm"
        Me.agm.Size = New System.Drawing.Size(60, 15)
        Me.agm.TabIndex = 495
        Me.agm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frecdt
        '
        Me.frecdt.BackColor = System.Drawing.Color.Beige
        Me.frecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.frecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frecdt.ForeColor = System.Drawing.Color.Black
        Me.frecdt.Location = New System.Drawing.Point(684, 94)
        Me.frecdt.Name = "frecdt"
        Me.frecdt.Size = New System.Drawing.Size(60, 15)
        Me.frecdt.TabIndex = 494
        Me.frecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'stockdiv
        '
        Me.stockdiv.BackColor = System.Drawing.Color.Beige
        Me.stockdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.stockdiv.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockdiv.ForeColor = System.Drawing.Color.Black
        Me.stockdiv.Location = New System.Drawing.Point(564, 94)
        Me.stockdiv.Name = "stockdiv"
        Me.stockdiv.Size = New System.Drawing.Size(42, 15)
        Me.stockdiv.TabIndex = 512
        Me.stockdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cashdiv
        '
        Me.cashdiv.BackColor = System.Drawing.Color.Beige
        Me.cashdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cashdiv.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashdiv.ForeColor = System.Drawing.Color.Black
        Me.cashdiv.Location = New System.Drawing.Point(512, 94)
        Me.cashdiv.Name = "cashdiv"
        Me.cashdiv.Size = New System.Drawing.Size(42, 15)
        Me.cashdiv.TabIndex = 511
        Me.cashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nav
        '
        Me.nav.BackColor = System.Drawing.Color.Beige
        Me.nav.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nav.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nav.ForeColor = System.Drawing.Color.Black
        Me.nav.Location = New System.Drawing.Point(468, 93)
        Me.nav.Name = "nav"
        Me.nav.Size = New System.Drawing.Size(35, 15)
        Me.nav.TabIndex = 510
        Me.nav.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fdecdt
        '
        Me.fdecdt.BackColor = System.Drawing.Color.Beige
        Me.fdecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fdecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdecdt.ForeColor = System.Drawing.Color.Black
        Me.fdecdt.Location = New System.Drawing.Point(612, 94)
        Me.fdecdt.Name = "fdecdt"
        Me.fdecdt.Size = New System.Drawing.Size(60, 15)
        Me.fdecdt.TabIndex = 509
        Me.fdecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q3end
        '
        Me.q3end.AcceptsReturn = True
        Me.q3end.BackColor = System.Drawing.Color.Beige
        Me.q3end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3end.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3end.ForeColor = System.Drawing.Color.Black
        Me.q3end.Location = New System.Drawing.Point(207, 94)
        Me.q3end.Name = "q3end"
        Me.q3end.Size = New System.Drawing.Size(45, 15)
        Me.q3end.TabIndex = 508
        Me.q3end.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'yend
        '
        Me.yend.AcceptsReturn = True
        Me.yend.BackColor = System.Drawing.Color.Beige
        Me.yend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yend.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yend.ForeColor = System.Drawing.Color.Black
        Me.yend.Location = New System.Drawing.Point(102, 94)
        Me.yend.Name = "yend"
        Me.yend.Size = New System.Drawing.Size(45, 15)
        Me.yend.TabIndex = 507
        Me.yend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eps
        '
        Me.eps.BackColor = System.Drawing.Color.Beige
        Me.eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eps.ForeColor = System.Drawing.Color.Black
        Me.eps.Location = New System.Drawing.Point(51, 94)
        Me.eps.Name = "eps"
        Me.eps.Size = New System.Drawing.Size(46, 15)
        Me.eps.TabIndex = 506
        Me.eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q3eps
        '
        Me.q3eps.BackColor = System.Drawing.Color.Beige
        Me.q3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3eps.ForeColor = System.Drawing.Color.Black
        Me.q3eps.Location = New System.Drawing.Point(155, 94)
        Me.q3eps.Name = "q3eps"
        Me.q3eps.Size = New System.Drawing.Size(46, 15)
        Me.q3eps.TabIndex = 505
        Me.q3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hyend
        '
        Me.hyend.AcceptsReturn = True
        Me.hyend.BackColor = System.Drawing.Color.Beige
        Me.hyend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyend.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyend.ForeColor = System.Drawing.Color.Black
        Me.hyend.Location = New System.Drawing.Point(308, 94)
        Me.hyend.Name = "hyend"
        Me.hyend.Size = New System.Drawing.Size(45, 15)
        Me.hyend.TabIndex = 504
        Me.hyend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hyeps
        '
        Me.hyeps.BackColor = System.Drawing.Color.Beige
        Me.hyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyeps.ForeColor = System.Drawing.Color.Black
        Me.hyeps.Location = New System.Drawing.Point(258, 94)
        Me.hyeps.Name = "hyeps"
        Me.hyeps.Size = New System.Drawing.Size(44, 15)
        Me.hyeps.TabIndex = 503
        Me.hyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q1end
        '
        Me.q1end.BackColor = System.Drawing.Color.Beige
        Me.q1end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1end.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1end.ForeColor = System.Drawing.Color.Black
        Me.q1end.Location = New System.Drawing.Point(411, 94)
        Me.q1end.Name = "q1end"
        Me.q1end.Size = New System.Drawing.Size(45, 15)
        Me.q1end.TabIndex = 502
        Me.q1end.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q1eps
        '
        Me.q1eps.AcceptsReturn = True
        Me.q1eps.BackColor = System.Drawing.Color.Beige
        Me.q1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1eps.ForeColor = System.Drawing.Color.Black
        Me.q1eps.Location = New System.Drawing.Point(359, 94)
        Me.q1eps.Name = "q1eps"
        Me.q1eps.Size = New System.Drawing.Size(46, 15)
        Me.q1eps.TabIndex = 501
        Me.q1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Beige
        Me.PictureBox2.Location = New System.Drawing.Point(48, 90)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(770, 23)
        Me.PictureBox2.TabIndex = 500
        Me.PictureBox2.TabStop = False
        '
        'lyeps
        '
        Me.lyeps.BackColor = System.Drawing.Color.Beige
        Me.lyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lyeps.ForeColor = System.Drawing.Color.Black
        Me.lyeps.Location = New System.Drawing.Point(52, 118)
        Me.lyeps.Name = "lyeps"
        Me.lyeps.Size = New System.Drawing.Size(43, 15)
        Me.lyeps.TabIndex = 499
        Me.lyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lq3eps
        '
        Me.lq3eps.BackColor = System.Drawing.Color.Beige
        Me.lq3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq3eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq3eps.ForeColor = System.Drawing.Color.Black
        Me.lq3eps.Location = New System.Drawing.Point(156, 118)
        Me.lq3eps.Name = "lq3eps"
        Me.lq3eps.Size = New System.Drawing.Size(44, 15)
        Me.lq3eps.TabIndex = 498
        Me.lq3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lhyeps
        '
        Me.lhyeps.BackColor = System.Drawing.Color.Beige
        Me.lhyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lhyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhyeps.ForeColor = System.Drawing.Color.Black
        Me.lhyeps.Location = New System.Drawing.Point(259, 118)
        Me.lhyeps.Name = "lhyeps"
        Me.lhyeps.Size = New System.Drawing.Size(44, 15)
        Me.lhyeps.TabIndex = 497
        Me.lhyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lq1eps
        '
        Me.lq1eps.BackColor = System.Drawing.Color.Beige
        Me.lq1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq1eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq1eps.ForeColor = System.Drawing.Color.Black
        Me.lq1eps.Location = New System.Drawing.Point(362, 118)
        Me.lq1eps.Name = "lq1eps"
        Me.lq1eps.Size = New System.Drawing.Size(44, 15)
        Me.lq1eps.TabIndex = 496
        Me.lq1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fname
        '
        Me.fname.BackColor = System.Drawing.Color.White
        Me.fname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fname.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fname.ForeColor = System.Drawing.Color.Black
        Me.fname.Location = New System.Drawing.Point(71, 1)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(154, 15)
        Me.fname.TabIndex = 492
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(565, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 490
        Me.Label16.Text = "Director%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(628, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 13)
        Me.Label17.TabIndex = 489
        Me.Label17.Text = "Foreign%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(685, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 13)
        Me.Label18.TabIndex = 488
        Me.Label18.Text = "Institution%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(756, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.TabIndex = 487
        Me.Label19.Text = "Govt%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(508, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 13)
        Me.Label20.TabIndex = 486
        Me.Label20.Text = "Public%"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(3, 96)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 13)
        Me.Label26.TabIndex = 483
        Me.Label26.Text = "Current"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(329, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 13)
        Me.Label23.TabIndex = 444
        Me.Label23.Text = "Paid up Cap."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(229, 25)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 13)
        Me.Label27.TabIndex = 440
        Me.Label27.Text = "Authorized Cap."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(418, 25)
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
        Me.Label15.Location = New System.Drawing.Point(5, 121)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 13)
        Me.Label15.TabIndex = 418
        Me.Label15.Text = "Last"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(10, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 403
        Me.Label10.Text = "Company"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(152, 25)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 13)
        Me.Label32.TabIndex = 485
        Me.Label32.Text = "Category"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(63, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 13)
        Me.Label24.TabIndex = 484
        Me.Label24.Text = "FV/Mktlot"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Beige
        Me.PictureBox1.Location = New System.Drawing.Point(48, 115)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(770, 23)
        Me.PictureBox1.TabIndex = 493
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Beige
        Me.PictureBox3.Location = New System.Drawing.Point(46, 40)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(772, 23)
        Me.PictureBox3.TabIndex = 538
        Me.PictureBox3.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.DateTimePicker2)
        Me.Panel2.Controls.Add(Me.DateTimePicker1)
        Me.Panel2.Controls.Add(Me.cmdlosers)
        Me.Panel2.Controls.Add(Me.cmdgainers)
        Me.Panel2.Controls.Add(Me.cmdeod)
        Me.Panel2.Controls.Add(Me.cmdvol)
        Me.Panel2.Controls.Add(Me.cmdtrd)
        Me.Panel2.Controls.Add(Me.cmdval)
        Me.Panel2.Location = New System.Drawing.Point(157, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(821, 46)
        Me.Panel2.TabIndex = 139
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(113, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 150
        Me.Label2.Text = "End Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "Beginning Date"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(116, 21)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(88, 22)
        Me.DateTimePicker2.TabIndex = 148
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(8, 21)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(86, 22)
        Me.DateTimePicker1.TabIndex = 147
        Me.DateTimePicker1.Value = New Date(2013, 1, 1, 0, 0, 0, 0)
        '
        'cmdlosers
        '
        Me.cmdlosers.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdlosers.ForeColor = System.Drawing.Color.Chocolate
        Me.cmdlosers.Location = New System.Drawing.Point(448, 4)
        Me.cmdlosers.Name = "cmdlosers"
        Me.cmdlosers.Size = New System.Drawing.Size(74, 39)
        Me.cmdlosers.TabIndex = 76
        Me.cmdlosers.Text = "Top 100 Losers"
        Me.cmdlosers.UseVisualStyleBackColor = True
        '
        'cmdgainers
        '
        Me.cmdgainers.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdgainers.ForeColor = System.Drawing.Color.Teal
        Me.cmdgainers.Location = New System.Drawing.Point(528, 3)
        Me.cmdgainers.Name = "cmdgainers"
        Me.cmdgainers.Size = New System.Drawing.Size(78, 39)
        Me.cmdgainers.TabIndex = 77
        Me.cmdgainers.Text = "Top 100 Gainers"
        Me.cmdgainers.UseVisualStyleBackColor = True
        '
        'cmdeod
        '
        Me.cmdeod.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdeod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdeod.Location = New System.Drawing.Point(612, 3)
        Me.cmdeod.Name = "cmdeod"
        Me.cmdeod.Size = New System.Drawing.Size(74, 39)
        Me.cmdeod.TabIndex = 75
        Me.cmdeod.Text = "Trade of the Day"
        Me.cmdeod.UseVisualStyleBackColor = True
        '
        'cmdvol
        '
        Me.cmdvol.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdvol.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdvol.Location = New System.Drawing.Point(371, 4)
        Me.cmdvol.Name = "cmdvol"
        Me.cmdvol.Size = New System.Drawing.Size(76, 39)
        Me.cmdvol.TabIndex = 74
        Me.cmdvol.Text = "Top 100 by Volume"
        Me.cmdvol.UseVisualStyleBackColor = True
        '
        'cmdtrd
        '
        Me.cmdtrd.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdtrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdtrd.Location = New System.Drawing.Point(294, 3)
        Me.cmdtrd.Name = "cmdtrd"
        Me.cmdtrd.Size = New System.Drawing.Size(73, 42)
        Me.cmdtrd.TabIndex = 73
        Me.cmdtrd.Text = "Top 100 by Trade"
        Me.cmdtrd.UseVisualStyleBackColor = True
        '
        'cmdval
        '
        Me.cmdval.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdval.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdval.Location = New System.Drawing.Point(214, 3)
        Me.cmdval.Name = "cmdval"
        Me.cmdval.Size = New System.Drawing.Size(78, 42)
        Me.cmdval.TabIndex = 72
        Me.cmdval.Text = "Top 100 by Value"
        Me.cmdval.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Listbox2)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(147, 42)
        Me.GroupBox1.TabIndex = 141
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sector"
        '
        'Listbox2
        '
        Me.Listbox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Listbox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Listbox2.Location = New System.Drawing.Point(3, 14)
        Me.Listbox2.Name = "Listbox2"
        Me.Listbox2.Size = New System.Drawing.Size(138, 21)
        Me.Listbox2.TabIndex = 141
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.Location = New System.Drawing.Point(2, 59)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(149, 158)
        Me.ListBox1.TabIndex = 4
        '
        'TradeReview
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1176, 564)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TradeReview"
        Me.Text = "Trade Review - Market Today 7 Pro © NORRINO 2013"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabPriceData.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPERatio.ResumeLayout(False)
        Me.TabPERatio.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNews.ResumeLayout(False)
        Me.TabChart.ResumeLayout(False)
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFP.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
