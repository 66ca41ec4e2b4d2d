Partial Class Company
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Company))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkpe = New System.Windows.Forms.CheckBox()
        Me.chkscriptbox = New System.Windows.Forms.CheckBox()
        Me.pfshares = New System.Windows.Forms.RadioButton()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.chkspins = New System.Windows.Forms.CheckBox()
        Me.chknocf = New System.Windows.Forms.CheckBox()
        Me.chkape = New System.Windows.Forms.CheckBox()
        Me.chkmp = New System.Windows.Forms.CheckBox()
        Me.chkfv = New System.Windows.Forms.CheckBox()
        Me.chksppub = New System.Windows.Forms.CheckBox()
        Me.chkspfrgn = New System.Windows.Forms.CheckBox()
        Me.chkspgovt = New System.Windows.Forms.CheckBox()
        Me.chkspdir = New System.Windows.Forms.CheckBox()
        Me.chksecurities = New System.Windows.Forms.CheckBox()
        Me.chkpuc = New System.Windows.Forms.CheckBox()
        Me.chkauc = New System.Windows.Forms.CheckBox()
        Me.chkyeps = New System.Windows.Forms.CheckBox()
        Me.chkq3eps = New System.Windows.Forms.CheckBox()
        Me.chkhyeps = New System.Windows.Forms.CheckBox()
        Me.chkq1eps = New System.Windows.Forms.CheckBox()
        Me.chknav = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvcdata = New System.Windows.Forms.ListView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StockChartX1 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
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
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.npat = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nocf = New System.Windows.Forms.TextBox()
        Me.nav = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.q3end = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hyeps = New System.Windows.Forms.TextBox()
        Me.q1end = New System.Windows.Forms.TextBox()
        Me.lq1eps = New System.Windows.Forms.TextBox()
        Me.q1eps = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.aeps = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.mp = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ape = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pe = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.irecdt = New System.Windows.Forms.TextBox()
        Me.idecdt = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.icashdiv = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.fdecdt = New System.Windows.Forms.TextBox()
        Me.agm = New System.Windows.Forms.TextBox()
        Me.frecdt = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.stockdiv = New System.Windows.Forms.TextBox()
        Me.cashdiv = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.bseg = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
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
        Me.Label14 = New System.Windows.Forms.Label()
        Me.securities = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fname = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lvfp = New System.Windows.Forms.ListView()
        Me.lvqr = New System.Windows.Forms.ListView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DBPix1 = New System.Windows.Forms.PictureBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.tv_Capital = New System.Windows.Forms.TreeView()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DBPix1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkpe)
        Me.Panel1.Controls.Add(Me.chkscriptbox)
        Me.Panel1.Controls.Add(Me.pfshares)
        Me.Panel1.Controls.Add(Me.btnUpdate)
        Me.Panel1.Controls.Add(Me.chkspins)
        Me.Panel1.Controls.Add(Me.chknocf)
        Me.Panel1.Controls.Add(Me.chkape)
        Me.Panel1.Controls.Add(Me.chkmp)
        Me.Panel1.Controls.Add(Me.chkfv)
        Me.Panel1.Controls.Add(Me.chksppub)
        Me.Panel1.Controls.Add(Me.chkspfrgn)
        Me.Panel1.Controls.Add(Me.chkspgovt)
        Me.Panel1.Controls.Add(Me.chkspdir)
        Me.Panel1.Controls.Add(Me.chksecurities)
        Me.Panel1.Controls.Add(Me.chkpuc)
        Me.Panel1.Controls.Add(Me.chkauc)
        Me.Panel1.Controls.Add(Me.chkyeps)
        Me.Panel1.Controls.Add(Me.chkq3eps)
        Me.Panel1.Controls.Add(Me.chkhyeps)
        Me.Panel1.Controls.Add(Me.chkq1eps)
        Me.Panel1.Controls.Add(Me.chknav)
        Me.Panel1.Location = New System.Drawing.Point(3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1248, 46)
        Me.Panel1.TabIndex = 104
        '
        'chkpe
        '
        Me.chkpe.AutoSize = True
        Me.chkpe.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkpe.ForeColor = System.Drawing.Color.Gray
        Me.chkpe.Location = New System.Drawing.Point(94, 27)
        Me.chkpe.Name = "chkpe"
        Me.chkpe.Size = New System.Drawing.Size(38, 17)
        Me.chkpe.TabIndex = 124
        Me.chkpe.Text = "PE"
        Me.chkpe.UseVisualStyleBackColor = True
        '
        'chkscriptbox
        '
        Me.chkscriptbox.AutoSize = True
        Me.chkscriptbox.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkscriptbox.ForeColor = System.Drawing.Color.Gray
        Me.chkscriptbox.Location = New System.Drawing.Point(383, 26)
        Me.chkscriptbox.Name = "chkscriptbox"
        Me.chkscriptbox.Size = New System.Drawing.Size(74, 17)
        Me.chkscriptbox.TabIndex = 123
        Me.chkscriptbox.Text = "ScriptBox"
        Me.chkscriptbox.UseVisualStyleBackColor = True
        '
        'pfshares
        '
        Me.pfshares.AutoSize = True
        Me.pfshares.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pfshares.ForeColor = System.Drawing.Color.Gray
        Me.pfshares.Location = New System.Drawing.Point(463, 25)
        Me.pfshares.Name = "pfshares"
        Me.pfshares.Size = New System.Drawing.Size(107, 17)
        Me.pfshares.TabIndex = 122
        Me.pfshares.TabStop = True
        Me.pfshares.Text = "Portfolio Shares"
        Me.pfshares.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnUpdate.Location = New System.Drawing.Point(743, 0)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(102, 23)
        Me.btnUpdate.TabIndex = 121
        Me.btnUpdate.Text = "Save Settings"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'chkspins
        '
        Me.chkspins.AutoSize = True
        Me.chkspins.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkspins.ForeColor = System.Drawing.Color.Gray
        Me.chkspins.Location = New System.Drawing.Point(460, 3)
        Me.chkspins.Name = "chkspins"
        Me.chkspins.Size = New System.Drawing.Size(50, 17)
        Me.chkspins.TabIndex = 120
        Me.chkspins.Text = "Ins%"
        Me.chkspins.UseVisualStyleBackColor = True
        '
        'chknocf
        '
        Me.chknocf.AutoSize = True
        Me.chknocf.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chknocf.ForeColor = System.Drawing.Color.Gray
        Me.chknocf.Location = New System.Drawing.Point(240, 26)
        Me.chknocf.Name = "chknocf"
        Me.chknocf.Size = New System.Drawing.Size(56, 17)
        Me.chknocf.TabIndex = 119
        Me.chknocf.Text = "NOCF"
        Me.chknocf.UseVisualStyleBackColor = True
        '
        'chkape
        '
        Me.chkape.AutoSize = True
        Me.chkape.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkape.ForeColor = System.Drawing.Color.Gray
        Me.chkape.Location = New System.Drawing.Point(140, 26)
        Me.chkape.Name = "chkape"
        Me.chkape.Size = New System.Drawing.Size(48, 17)
        Me.chkape.TabIndex = 118
        Me.chkape.Text = "A.PE"
        Me.chkape.UseVisualStyleBackColor = True
        '
        'chkmp
        '
        Me.chkmp.AutoSize = True
        Me.chkmp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkmp.ForeColor = System.Drawing.Color.Gray
        Me.chkmp.Location = New System.Drawing.Point(48, 27)
        Me.chkmp.Name = "chkmp"
        Me.chkmp.Size = New System.Drawing.Size(42, 17)
        Me.chkmp.TabIndex = 117
        Me.chkmp.Text = "MP"
        Me.chkmp.UseVisualStyleBackColor = True
        '
        'chkfv
        '
        Me.chkfv.AutoSize = True
        Me.chkfv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkfv.ForeColor = System.Drawing.Color.Gray
        Me.chkfv.Location = New System.Drawing.Point(3, 27)
        Me.chkfv.Name = "chkfv"
        Me.chkfv.Size = New System.Drawing.Size(39, 17)
        Me.chkfv.TabIndex = 116
        Me.chkfv.Text = "FV"
        Me.chkfv.UseVisualStyleBackColor = True
        '
        'chksppub
        '
        Me.chksppub.AutoSize = True
        Me.chksppub.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksppub.ForeColor = System.Drawing.Color.Gray
        Me.chksppub.Location = New System.Drawing.Point(516, 3)
        Me.chksppub.Name = "chksppub"
        Me.chksppub.Size = New System.Drawing.Size(69, 17)
        Me.chksppub.TabIndex = 115
        Me.chksppub.Text = "Public %"
        Me.chksppub.UseVisualStyleBackColor = True
        '
        'chkspfrgn
        '
        Me.chkspfrgn.AutoSize = True
        Me.chkspfrgn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkspfrgn.ForeColor = System.Drawing.Color.Silver
        Me.chkspfrgn.Location = New System.Drawing.Point(668, 4)
        Me.chkspfrgn.Name = "chkspfrgn"
        Me.chkspfrgn.Size = New System.Drawing.Size(75, 17)
        Me.chkspfrgn.TabIndex = 114
        Me.chkspfrgn.Text = "Foreign%"
        Me.chkspfrgn.UseVisualStyleBackColor = True
        Me.chkspfrgn.Visible = False
        '
        'chkspgovt
        '
        Me.chkspgovt.AutoSize = True
        Me.chkspgovt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkspgovt.ForeColor = System.Drawing.Color.Silver
        Me.chkspgovt.Location = New System.Drawing.Point(605, 4)
        Me.chkspgovt.Name = "chkspgovt"
        Me.chkspgovt.Size = New System.Drawing.Size(59, 17)
        Me.chkspgovt.TabIndex = 113
        Me.chkspgovt.Text = "Govt%"
        Me.chkspgovt.UseVisualStyleBackColor = True
        Me.chkspgovt.Visible = False
        '
        'chkspdir
        '
        Me.chkspdir.AutoSize = True
        Me.chkspdir.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkspdir.ForeColor = System.Drawing.Color.Gray
        Me.chkspdir.Location = New System.Drawing.Point(404, 4)
        Me.chkspdir.Name = "chkspdir"
        Me.chkspdir.Size = New System.Drawing.Size(50, 17)
        Me.chkspdir.TabIndex = 112
        Me.chkspdir.Text = "Dir%"
        Me.chkspdir.UseVisualStyleBackColor = True
        '
        'chksecurities
        '
        Me.chksecurities.AutoSize = True
        Me.chksecurities.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksecurities.ForeColor = System.Drawing.Color.Gray
        Me.chksecurities.Location = New System.Drawing.Point(302, 26)
        Me.chksecurities.Name = "chksecurities"
        Me.chksecurities.Size = New System.Drawing.Size(75, 17)
        Me.chksecurities.TabIndex = 111
        Me.chksecurities.Text = "Securities"
        Me.chksecurities.UseVisualStyleBackColor = True
        '
        'chkpuc
        '
        Me.chkpuc.AutoSize = True
        Me.chkpuc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkpuc.ForeColor = System.Drawing.Color.Gray
        Me.chkpuc.Location = New System.Drawing.Point(340, 4)
        Me.chkpuc.Name = "chkpuc"
        Me.chkpuc.Size = New System.Drawing.Size(47, 17)
        Me.chkpuc.TabIndex = 110
        Me.chkpuc.Text = "PUC"
        Me.chkpuc.UseVisualStyleBackColor = True
        '
        'chkauc
        '
        Me.chkauc.AutoSize = True
        Me.chkauc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkauc.ForeColor = System.Drawing.Color.Gray
        Me.chkauc.Location = New System.Drawing.Point(286, 4)
        Me.chkauc.Name = "chkauc"
        Me.chkauc.Size = New System.Drawing.Size(48, 17)
        Me.chkauc.TabIndex = 109
        Me.chkauc.Text = "AUC"
        Me.chkauc.UseVisualStyleBackColor = True
        '
        'chkyeps
        '
        Me.chkyeps.AutoSize = True
        Me.chkyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkyeps.ForeColor = System.Drawing.Color.Gray
        Me.chkyeps.Location = New System.Drawing.Point(194, 4)
        Me.chkyeps.Name = "chkyeps"
        Me.chkyeps.Size = New System.Drawing.Size(88, 17)
        Me.chkyeps.TabIndex = 108
        Me.chkyeps.Text = "Audited EPS"
        Me.chkyeps.UseVisualStyleBackColor = True
        '
        'chkq3eps
        '
        Me.chkq3eps.AutoSize = True
        Me.chkq3eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkq3eps.ForeColor = System.Drawing.Color.Gray
        Me.chkq3eps.Location = New System.Drawing.Point(130, 4)
        Me.chkq3eps.Name = "chkq3eps"
        Me.chkq3eps.Size = New System.Drawing.Size(59, 17)
        Me.chkq3eps.TabIndex = 107
        Me.chkq3eps.Text = "Q3Eps"
        Me.chkq3eps.UseVisualStyleBackColor = True
        '
        'chkhyeps
        '
        Me.chkhyeps.AutoSize = True
        Me.chkhyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkhyeps.ForeColor = System.Drawing.Color.Gray
        Me.chkhyeps.Location = New System.Drawing.Point(67, 4)
        Me.chkhyeps.Name = "chkhyeps"
        Me.chkhyeps.Size = New System.Drawing.Size(57, 17)
        Me.chkhyeps.TabIndex = 106
        Me.chkhyeps.Text = "HyEps"
        Me.chkhyeps.UseVisualStyleBackColor = True
        '
        'chkq1eps
        '
        Me.chkq1eps.AutoSize = True
        Me.chkq1eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkq1eps.ForeColor = System.Drawing.Color.Gray
        Me.chkq1eps.Location = New System.Drawing.Point(3, 4)
        Me.chkq1eps.Name = "chkq1eps"
        Me.chkq1eps.Size = New System.Drawing.Size(59, 17)
        Me.chkq1eps.TabIndex = 105
        Me.chkq1eps.Text = "Q1Eps"
        Me.chkq1eps.UseVisualStyleBackColor = True
        '
        'chknav
        '
        Me.chknav.AutoSize = True
        Me.chknav.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chknav.ForeColor = System.Drawing.Color.Gray
        Me.chknav.Location = New System.Drawing.Point(194, 26)
        Me.chknav.Name = "chknav"
        Me.chknav.Size = New System.Drawing.Size(45, 17)
        Me.chknav.TabIndex = 104
        Me.chknav.Text = "Nav"
        Me.chknav.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(142, 54)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1094, 617)
        Me.TabControl1.TabIndex = 106
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvcdata)
        Me.TabPage1.ForeColor = System.Drawing.Color.Maroon
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1086, 591)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Sector Financial Performance"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvcdata
        '
        Me.lvcdata.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvcdata.ForeColor = System.Drawing.Color.SeaGreen
        Me.lvcdata.FullRowSelect = True
        Me.lvcdata.GridLines = True
        Me.lvcdata.Location = New System.Drawing.Point(3, 6)
        Me.lvcdata.Name = "lvcdata"
        Me.lvcdata.Size = New System.Drawing.Size(1063, 216)
        Me.lvcdata.TabIndex = 108
        Me.lvcdata.UseCompatibleStateImageBehavior = False
        Me.lvcdata.View = System.Windows.Forms.View.Details
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1086, 591)
        Me.TabPage2.TabIndex = 4
        Me.TabPage2.Text = "Company Basic Information"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.StockChartX1)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.PictureBox15)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.spgovt)
        Me.Panel2.Controls.Add(Me.spins)
        Me.Panel2.Controls.Add(Me.spfrgn)
        Me.Panel2.Controls.Add(Me.spdir)
        Me.Panel2.Controls.Add(Me.sppub)
        Me.Panel2.Controls.Add(Me.PictureBox4)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.PictureBox14)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.npat)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.nocf)
        Me.Panel2.Controls.Add(Me.nav)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.PictureBox13)
        Me.Panel2.Controls.Add(Me.q3end)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.yend)
        Me.Panel2.Controls.Add(Me.lyeps)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.eps)
        Me.Panel2.Controls.Add(Me.lq3eps)
        Me.Panel2.Controls.Add(Me.q3eps)
        Me.Panel2.Controls.Add(Me.hyend)
        Me.Panel2.Controls.Add(Me.lhyeps)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.hyeps)
        Me.Panel2.Controls.Add(Me.q1end)
        Me.Panel2.Controls.Add(Me.lq1eps)
        Me.Panel2.Controls.Add(Me.q1eps)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.PictureBox12)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.aeps)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.mp)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.ape)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.pe)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.PictureBox11)
        Me.Panel2.Controls.Add(Me.irecdt)
        Me.Panel2.Controls.Add(Me.idecdt)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.icashdiv)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.fdecdt)
        Me.Panel2.Controls.Add(Me.agm)
        Me.Panel2.Controls.Add(Me.frecdt)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.stockdiv)
        Me.Panel2.Controls.Add(Me.cashdiv)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.PictureBox8)
        Me.Panel2.Controls.Add(Me.PictureBox9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.bseg)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.category)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.listedyr)
        Me.Panel2.Controls.Add(Me.mktlot)
        Me.Panel2.Controls.Add(Me.fv)
        Me.Panel2.Controls.Add(Me.puc)
        Me.Panel2.Controls.Add(Me.auc)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.securities)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.fname)
        Me.Panel2.Controls.Add(Me.PictureBox6)
        Me.Panel2.Controls.Add(Me.PictureBox7)
        Me.Panel2.Controls.Add(Me.PictureBox10)
        Me.Panel2.Location = New System.Drawing.Point(6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(871, 579)
        Me.Panel2.TabIndex = 143
        '
        'StockChartX1
        '
        Me.StockChartX1.Enabled = True
        Me.StockChartX1.Location = New System.Drawing.Point(642, 17)
        Me.StockChartX1.Name = "StockChartX1"
        Me.StockChartX1.OcxState = CType(resources.GetObject("StockChartX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX1.Size = New System.Drawing.Size(89, 49)
        Me.StockChartX1.TabIndex = 640
        Me.StockChartX1.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Goldenrod
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(19, 498)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(187, 21)
        Me.Label31.TabIndex = 638
        Me.Label31.Text = "Shareholding Structure"
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Goldenrod
        Me.PictureBox15.Location = New System.Drawing.Point(18, 498)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(605, 21)
        Me.PictureBox15.TabIndex = 639
        Me.PictureBox15.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(94, 518)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 636
        Me.Label16.Text = "Director%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(181, 518)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 13)
        Me.Label17.TabIndex = 635
        Me.Label17.Text = "Foreign%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(266, 518)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 13)
        Me.Label18.TabIndex = 634
        Me.Label18.Text = "Institution%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(356, 519)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 13)
        Me.Label19.TabIndex = 633
        Me.Label19.Text = "Government%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(21, 518)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(43, 13)
        Me.Label20.TabIndex = 632
        Me.Label20.Text = "Public%"
        '
        'spgovt
        '
        Me.spgovt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.spgovt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spgovt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spgovt.ForeColor = System.Drawing.Color.Black
        Me.spgovt.Location = New System.Drawing.Point(373, 539)
        Me.spgovt.Name = "spgovt"
        Me.spgovt.Size = New System.Drawing.Size(33, 16)
        Me.spgovt.TabIndex = 631
        Me.spgovt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spins
        '
        Me.spins.BackColor = System.Drawing.Color.WhiteSmoke
        Me.spins.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spins.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spins.ForeColor = System.Drawing.Color.Black
        Me.spins.Location = New System.Drawing.Point(278, 539)
        Me.spins.Name = "spins"
        Me.spins.Size = New System.Drawing.Size(33, 16)
        Me.spins.TabIndex = 630
        Me.spins.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spfrgn
        '
        Me.spfrgn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.spfrgn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spfrgn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spfrgn.ForeColor = System.Drawing.Color.Black
        Me.spfrgn.Location = New System.Drawing.Point(187, 539)
        Me.spfrgn.Name = "spfrgn"
        Me.spfrgn.Size = New System.Drawing.Size(33, 16)
        Me.spfrgn.TabIndex = 629
        Me.spfrgn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spdir
        '
        Me.spdir.AcceptsReturn = True
        Me.spdir.BackColor = System.Drawing.Color.WhiteSmoke
        Me.spdir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spdir.ForeColor = System.Drawing.Color.Black
        Me.spdir.Location = New System.Drawing.Point(102, 539)
        Me.spdir.Name = "spdir"
        Me.spdir.Size = New System.Drawing.Size(33, 16)
        Me.spdir.TabIndex = 628
        Me.spdir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sppub
        '
        Me.sppub.BackColor = System.Drawing.Color.WhiteSmoke
        Me.sppub.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sppub.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sppub.ForeColor = System.Drawing.Color.Black
        Me.sppub.Location = New System.Drawing.Point(24, 539)
        Me.sppub.Name = "sppub"
        Me.sppub.Size = New System.Drawing.Size(33, 16)
        Me.sppub.TabIndex = 627
        Me.sppub.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox4.Location = New System.Drawing.Point(18, 537)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(605, 20)
        Me.PictureBox4.TabIndex = 637
        Me.PictureBox4.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(19, 421)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(181, 21)
        Me.Label30.TabIndex = 625
        Me.Label30.Text = "Financial Performance"
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.PictureBox14.Location = New System.Drawing.Point(18, 421)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(605, 21)
        Me.PictureBox14.TabIndex = 626
        Me.PictureBox14.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(292, 440)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 13)
        Me.Label28.TabIndex = 623
        Me.Label28.Text = "NPAT"
        '
        'npat
        '
        Me.npat.AcceptsReturn = True
        Me.npat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.npat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.npat.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.npat.ForeColor = System.Drawing.Color.Black
        Me.npat.Location = New System.Drawing.Point(295, 457)
        Me.npat.Name = "npat"
        Me.npat.Size = New System.Drawing.Size(48, 16)
        Me.npat.TabIndex = 622
        Me.npat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(22, 441)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 621
        Me.Label12.Text = "NAV/Share"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(153, 440)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 620
        Me.Label13.Text = "NOCF/Share"
        '
        'nocf
        '
        Me.nocf.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nocf.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nocf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nocf.ForeColor = System.Drawing.Color.Black
        Me.nocf.Location = New System.Drawing.Point(167, 457)
        Me.nocf.Name = "nocf"
        Me.nocf.Size = New System.Drawing.Size(47, 16)
        Me.nocf.TabIndex = 619
        Me.nocf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nav
        '
        Me.nav.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nav.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nav.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nav.ForeColor = System.Drawing.Color.Black
        Me.nav.Location = New System.Drawing.Point(22, 457)
        Me.nav.Name = "nav"
        Me.nav.Size = New System.Drawing.Size(49, 16)
        Me.nav.TabIndex = 618
        Me.nav.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox2.Location = New System.Drawing.Point(18, 454)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(605, 20)
        Me.PictureBox2.TabIndex = 624
        Me.PictureBox2.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.ForestGreen
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(23, 319)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(139, 21)
        Me.Label29.TabIndex = 616
        Me.Label29.Text = "EPS Comparision"
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.ForestGreen
        Me.PictureBox13.Location = New System.Drawing.Point(22, 319)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(601, 21)
        Me.PictureBox13.TabIndex = 617
        Me.PictureBox13.TabStop = False
        '
        'q3end
        '
        Me.q3end.AcceptsReturn = True
        Me.q3end.BackColor = System.Drawing.Color.WhiteSmoke
        Me.q3end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3end.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3end.ForeColor = System.Drawing.Color.Teal
        Me.q3end.Location = New System.Drawing.Point(286, 359)
        Me.q3end.Name = "q3end"
        Me.q3end.Size = New System.Drawing.Size(45, 16)
        Me.q3end.TabIndex = 613
        Me.q3end.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(24, 390)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 612
        Me.Label15.Text = "Last Year"
        '
        'yend
        '
        Me.yend.AcceptsReturn = True
        Me.yend.BackColor = System.Drawing.Color.WhiteSmoke
        Me.yend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yend.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yend.ForeColor = System.Drawing.Color.Teal
        Me.yend.Location = New System.Drawing.Point(148, 359)
        Me.yend.Name = "yend"
        Me.yend.Size = New System.Drawing.Size(45, 16)
        Me.yend.TabIndex = 611
        Me.yend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lyeps
        '
        Me.lyeps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lyeps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lyeps.ForeColor = System.Drawing.Color.Black
        Me.lyeps.Location = New System.Drawing.Point(91, 386)
        Me.lyeps.Name = "lyeps"
        Me.lyeps.Size = New System.Drawing.Size(43, 16)
        Me.lyeps.TabIndex = 610
        Me.lyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(239, 341)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 609
        Me.Label7.Text = "Q3Eps"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(106, 342)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 608
        Me.Label9.Text = "Eps"
        '
        'eps
        '
        Me.eps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.eps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eps.ForeColor = System.Drawing.Color.Black
        Me.eps.Location = New System.Drawing.Point(91, 359)
        Me.eps.Name = "eps"
        Me.eps.Size = New System.Drawing.Size(45, 16)
        Me.eps.TabIndex = 607
        Me.eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lq3eps
        '
        Me.lq3eps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lq3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq3eps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq3eps.ForeColor = System.Drawing.Color.Black
        Me.lq3eps.Location = New System.Drawing.Point(234, 386)
        Me.lq3eps.Name = "lq3eps"
        Me.lq3eps.Size = New System.Drawing.Size(44, 16)
        Me.lq3eps.TabIndex = 606
        Me.lq3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q3eps
        '
        Me.q3eps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.q3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3eps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3eps.ForeColor = System.Drawing.Color.Black
        Me.q3eps.Location = New System.Drawing.Point(234, 359)
        Me.q3eps.Name = "q3eps"
        Me.q3eps.Size = New System.Drawing.Size(46, 16)
        Me.q3eps.TabIndex = 605
        Me.q3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hyend
        '
        Me.hyend.AcceptsReturn = True
        Me.hyend.BackColor = System.Drawing.Color.WhiteSmoke
        Me.hyend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyend.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyend.ForeColor = System.Drawing.Color.Teal
        Me.hyend.Location = New System.Drawing.Point(427, 359)
        Me.hyend.Name = "hyend"
        Me.hyend.Size = New System.Drawing.Size(45, 16)
        Me.hyend.TabIndex = 604
        Me.hyend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lhyeps
        '
        Me.lhyeps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lhyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lhyeps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhyeps.ForeColor = System.Drawing.Color.Black
        Me.lhyeps.Location = New System.Drawing.Point(377, 386)
        Me.lhyeps.Name = "lhyeps"
        Me.lhyeps.Size = New System.Drawing.Size(44, 16)
        Me.lhyeps.TabIndex = 603
        Me.lhyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(521, 342)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 602
        Me.Label5.Text = "Q1Eps"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(382, 341)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 601
        Me.Label2.Text = "HyEps"
        '
        'hyeps
        '
        Me.hyeps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.hyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyeps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyeps.ForeColor = System.Drawing.Color.Black
        Me.hyeps.Location = New System.Drawing.Point(377, 359)
        Me.hyeps.Name = "hyeps"
        Me.hyeps.Size = New System.Drawing.Size(44, 16)
        Me.hyeps.TabIndex = 600
        Me.hyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q1end
        '
        Me.q1end.BackColor = System.Drawing.Color.WhiteSmoke
        Me.q1end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1end.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1end.ForeColor = System.Drawing.Color.Teal
        Me.q1end.Location = New System.Drawing.Point(572, 359)
        Me.q1end.Name = "q1end"
        Me.q1end.Size = New System.Drawing.Size(45, 16)
        Me.q1end.TabIndex = 599
        Me.q1end.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lq1eps
        '
        Me.lq1eps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lq1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq1eps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq1eps.ForeColor = System.Drawing.Color.Black
        Me.lq1eps.Location = New System.Drawing.Point(520, 386)
        Me.lq1eps.Name = "lq1eps"
        Me.lq1eps.Size = New System.Drawing.Size(44, 16)
        Me.lq1eps.TabIndex = 598
        Me.lq1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'q1eps
        '
        Me.q1eps.AcceptsReturn = True
        Me.q1eps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.q1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1eps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1eps.ForeColor = System.Drawing.Color.Black
        Me.q1eps.Location = New System.Drawing.Point(520, 359)
        Me.q1eps.Name = "q1eps"
        Me.q1eps.Size = New System.Drawing.Size(46, 16)
        Me.q1eps.TabIndex = 597
        Me.q1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox3.Location = New System.Drawing.Point(79, 357)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(544, 20)
        Me.PictureBox3.TabIndex = 614
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox1.Location = New System.Drawing.Point(78, 383)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(544, 20)
        Me.PictureBox1.TabIndex = 615
        Me.PictureBox1.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.BlueViolet
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(22, 237)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 21)
        Me.Label21.TabIndex = 595
        Me.Label21.Text = "Annualized PE"
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.BlueViolet
        Me.PictureBox12.Location = New System.Drawing.Point(21, 237)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(601, 21)
        Me.PictureBox12.TabIndex = 596
        Me.PictureBox12.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(102, 259)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 13)
        Me.Label22.TabIndex = 593
        Me.Label22.Text = "Annualized EPS"
        '
        'aeps
        '
        Me.aeps.AcceptsReturn = True
        Me.aeps.BackColor = System.Drawing.Color.WhiteSmoke
        Me.aeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.aeps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aeps.ForeColor = System.Drawing.Color.Black
        Me.aeps.Location = New System.Drawing.Point(118, 279)
        Me.aeps.Name = "aeps"
        Me.aeps.Size = New System.Drawing.Size(47, 16)
        Me.aeps.TabIndex = 592
        Me.aeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(19, 257)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 591
        Me.Label3.Text = "Marlet Price"
        '
        'mp
        '
        Me.mp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mp.ForeColor = System.Drawing.Color.Black
        Me.mp.Location = New System.Drawing.Point(29, 279)
        Me.mp.Name = "mp"
        Me.mp.Size = New System.Drawing.Size(42, 16)
        Me.mp.TabIndex = 590
        Me.mp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(222, 258)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 589
        Me.Label4.Text = "Annualized PE"
        '
        'ape
        '
        Me.ape.AcceptsReturn = True
        Me.ape.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ape.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ape.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ape.ForeColor = System.Drawing.Color.Black
        Me.ape.Location = New System.Drawing.Point(234, 279)
        Me.ape.Name = "ape"
        Me.ape.Size = New System.Drawing.Size(33, 16)
        Me.ape.TabIndex = 588
        Me.ape.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(319, 259)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 587
        Me.Label6.Text = "PE (based on Audited EPS)"
        '
        'pe
        '
        Me.pe.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pe.ForeColor = System.Drawing.Color.Black
        Me.pe.Location = New System.Drawing.Point(371, 279)
        Me.pe.Name = "pe"
        Me.pe.Size = New System.Drawing.Size(27, 16)
        Me.pe.TabIndex = 586
        Me.pe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox5.Location = New System.Drawing.Point(21, 275)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(602, 20)
        Me.PictureBox5.TabIndex = 594
        Me.PictureBox5.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Peru
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(19, 125)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 21)
        Me.Label11.TabIndex = 584
        Me.Label11.Text = "Dividend"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Peru
        Me.PictureBox11.Location = New System.Drawing.Point(18, 125)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(601, 21)
        Me.PictureBox11.TabIndex = 585
        Me.PictureBox11.TabStop = False
        '
        'irecdt
        '
        Me.irecdt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.irecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.irecdt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.irecdt.ForeColor = System.Drawing.Color.Black
        Me.irecdt.Location = New System.Drawing.Point(208, 203)
        Me.irecdt.Name = "irecdt"
        Me.irecdt.Size = New System.Drawing.Size(65, 16)
        Me.irecdt.TabIndex = 581
        Me.irecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'idecdt
        '
        Me.idecdt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.idecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.idecdt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idecdt.ForeColor = System.Drawing.Color.Black
        Me.idecdt.Location = New System.Drawing.Point(26, 203)
        Me.idecdt.Name = "idecdt"
        Me.idecdt.Size = New System.Drawing.Size(64, 16)
        Me.idecdt.TabIndex = 580
        Me.idecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(350, 183)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(107, 13)
        Me.Label41.TabIndex = 579
        Me.Label41.Text = "Interim Cash Dividend"
        '
        'icashdiv
        '
        Me.icashdiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.icashdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.icashdiv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.icashdiv.ForeColor = System.Drawing.Color.Black
        Me.icashdiv.Location = New System.Drawing.Point(367, 203)
        Me.icashdiv.Name = "icashdiv"
        Me.icashdiv.Size = New System.Drawing.Size(65, 16)
        Me.icashdiv.TabIndex = 578
        Me.icashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(192, 183)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(99, 13)
        Me.Label37.TabIndex = 577
        Me.Label37.Text = "Interim Record Date"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(23, 183)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(117, 13)
        Me.Label36.TabIndex = 576
        Me.Label36.Text = "Interim Declaration Date"
        '
        'fdecdt
        '
        Me.fdecdt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fdecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fdecdt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdecdt.ForeColor = System.Drawing.Color.Black
        Me.fdecdt.Location = New System.Drawing.Point(294, 160)
        Me.fdecdt.Name = "fdecdt"
        Me.fdecdt.Size = New System.Drawing.Size(65, 16)
        Me.fdecdt.TabIndex = 573
        Me.fdecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'agm
        '
        Me.agm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.agm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.agm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agm.ForeColor = System.Drawing.Color.Black
        Me.agm.Location = New System.Drawing.Point(509, 160)
        Me.agm.Name = "agm"
        Me.agm.Size = New System.Drawing.Size(65, 16)
        Me.agm.TabIndex = 575
        Me.agm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frecdt
        '
        Me.frecdt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.frecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.frecdt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frecdt.ForeColor = System.Drawing.Color.Black
        Me.frecdt.Location = New System.Drawing.Point(411, 160)
        Me.frecdt.Name = "frecdt"
        Me.frecdt.Size = New System.Drawing.Size(65, 16)
        Me.frecdt.TabIndex = 574
        Me.frecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(24, 144)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(81, 13)
        Me.Label38.TabIndex = 572
        Me.Label38.Text = "Cash Dividend%"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(145, 144)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 13)
        Me.Label39.TabIndex = 571
        Me.Label39.Text = "Stock Dividend%"
        '
        'stockdiv
        '
        Me.stockdiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.stockdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.stockdiv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockdiv.ForeColor = System.Drawing.Color.Black
        Me.stockdiv.Location = New System.Drawing.Point(148, 160)
        Me.stockdiv.Name = "stockdiv"
        Me.stockdiv.Size = New System.Drawing.Size(47, 16)
        Me.stockdiv.TabIndex = 570
        Me.stockdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cashdiv
        '
        Me.cashdiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cashdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cashdiv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashdiv.ForeColor = System.Drawing.Color.Black
        Me.cashdiv.Location = New System.Drawing.Point(27, 160)
        Me.cashdiv.Name = "cashdiv"
        Me.cashdiv.Size = New System.Drawing.Size(47, 16)
        Me.cashdiv.TabIndex = 569
        Me.cashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(520, 144)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 13)
        Me.Label35.TabIndex = 568
        Me.Label35.Text = "AGM Date"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(408, 144)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 13)
        Me.Label34.TabIndex = 567
        Me.Label34.Text = "Record Date"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(283, 144)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(82, 13)
        Me.Label33.TabIndex = 566
        Me.Label33.Text = "Declaration Date"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox8.Location = New System.Drawing.Point(23, 159)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(596, 20)
        Me.PictureBox8.TabIndex = 582
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox9.Location = New System.Drawing.Point(21, 199)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(598, 20)
        Me.PictureBox9.TabIndex = 583
        Me.PictureBox9.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(20, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(145, 21)
        Me.Label10.TabIndex = 564
        Me.Label10.Text = "Basic Information"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(205, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 13)
        Me.Label8.TabIndex = 561
        Me.Label8.Text = "Business Segmant"
        '
        'bseg
        '
        Me.bseg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bseg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.bseg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bseg.ForeColor = System.Drawing.Color.Black
        Me.bseg.Location = New System.Drawing.Point(197, 47)
        Me.bseg.Name = "bseg"
        Me.bseg.Size = New System.Drawing.Size(108, 16)
        Me.bseg.TabIndex = 560
        Me.bseg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(566, 31)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(49, 13)
        Me.Label32.TabIndex = 559
        Me.Label32.Text = "Category"
        '
        'category
        '
        Me.category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.category.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.category.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.category.ForeColor = System.Drawing.Color.Black
        Me.category.Location = New System.Drawing.Point(569, 47)
        Me.category.Name = "category"
        Me.category.Size = New System.Drawing.Size(40, 16)
        Me.category.TabIndex = 558
        Me.category.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(462, 31)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 13)
        Me.Label23.TabIndex = 557
        Me.Label23.Text = "Paid up Cap"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(27, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 13)
        Me.Label24.TabIndex = 556
        Me.Label24.Text = "FV"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(105, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 555
        Me.Label25.Text = "MktLot"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(344, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 554
        Me.Label26.Text = "List Year"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(340, 31)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(79, 13)
        Me.Label27.TabIndex = 553
        Me.Label27.Text = "Authorized Cap"
        '
        'listedyr
        '
        Me.listedyr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.listedyr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listedyr.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listedyr.ForeColor = System.Drawing.Color.Black
        Me.listedyr.Location = New System.Drawing.Point(348, 89)
        Me.listedyr.Name = "listedyr"
        Me.listedyr.Size = New System.Drawing.Size(39, 16)
        Me.listedyr.TabIndex = 552
        Me.listedyr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mktlot
        '
        Me.mktlot.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mktlot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mktlot.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mktlot.ForeColor = System.Drawing.Color.Black
        Me.mktlot.Location = New System.Drawing.Point(111, 89)
        Me.mktlot.Name = "mktlot"
        Me.mktlot.Size = New System.Drawing.Size(39, 16)
        Me.mktlot.TabIndex = 551
        Me.mktlot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fv
        '
        Me.fv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fv.ForeColor = System.Drawing.Color.Black
        Me.fv.Location = New System.Drawing.Point(20, 89)
        Me.fv.Name = "fv"
        Me.fv.Size = New System.Drawing.Size(38, 16)
        Me.fv.TabIndex = 550
        Me.fv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'puc
        '
        Me.puc.AcceptsReturn = True
        Me.puc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.puc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.puc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puc.ForeColor = System.Drawing.Color.Black
        Me.puc.Location = New System.Drawing.Point(475, 47)
        Me.puc.Name = "puc"
        Me.puc.Size = New System.Drawing.Size(39, 16)
        Me.puc.TabIndex = 549
        Me.puc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'auc
        '
        Me.auc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.auc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.auc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.auc.ForeColor = System.Drawing.Color.Black
        Me.auc.Location = New System.Drawing.Point(358, 47)
        Me.auc.Name = "auc"
        Me.auc.Size = New System.Drawing.Size(38, 16)
        Me.auc.TabIndex = 548
        Me.auc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(205, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 547
        Me.Label14.Text = "Securities"
        '
        'securities
        '
        Me.securities.BackColor = System.Drawing.Color.WhiteSmoke
        Me.securities.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.securities.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.securities.ForeColor = System.Drawing.Color.Black
        Me.securities.Location = New System.Drawing.Point(197, 89)
        Me.securities.Name = "securities"
        Me.securities.Size = New System.Drawing.Size(75, 16)
        Me.securities.TabIndex = 546
        Me.securities.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(26, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 545
        Me.Label1.Text = "Full Name"
        '
        'fname
        '
        Me.fname.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fname.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fname.ForeColor = System.Drawing.Color.Black
        Me.fname.Location = New System.Drawing.Point(23, 47)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(128, 16)
        Me.fname.TabIndex = 544
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox6.Location = New System.Drawing.Point(20, 46)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(600, 20)
        Me.PictureBox6.TabIndex = 562
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox7.Location = New System.Drawing.Point(19, 88)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(601, 20)
        Me.PictureBox7.TabIndex = 563
        Me.PictureBox7.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.MediumAquamarine
        Me.PictureBox10.Location = New System.Drawing.Point(19, 7)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(601, 21)
        Me.PictureBox10.TabIndex = 565
        Me.PictureBox10.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lvfp)
        Me.TabPage4.Controls.Add(Me.lvqr)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1086, 591)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Company Financial Performance"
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
        Me.lvfp.Size = New System.Drawing.Size(1082, 181)
        Me.lvfp.TabIndex = 105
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
        Me.lvqr.Size = New System.Drawing.Size(1082, 183)
        Me.lvqr.TabIndex = 104
        Me.lvqr.UseCompatibleStateImageBehavior = False
        Me.lvqr.View = System.Windows.Forms.View.Details
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1086, 591)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Annual Report"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.DBPix1)
        Me.Panel3.Location = New System.Drawing.Point(6, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(891, 370)
        Me.Panel3.TabIndex = 3
        '
        'DBPix1
        '
        Me.DBPix1.Location = New System.Drawing.Point(0, 3)
        Me.DBPix1.Name = "DBPix1"
        Me.DBPix1.Size = New System.Drawing.Size(246, 192)
        Me.DBPix1.TabIndex = 84
        Me.DBPix1.TabStop = False
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(3, 198)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(136, 197)
        Me.ListBox1.TabIndex = 107
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.White
        Me.ListBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.ForeColor = System.Drawing.Color.Black
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 15
        Me.ListBox2.Location = New System.Drawing.Point(2, 52)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(137, 124)
        Me.ListBox2.TabIndex = 129
        '
        'tv_Capital
        '
        Me.tv_Capital.Location = New System.Drawing.Point(3, 401)
        Me.tv_Capital.Name = "tv_Capital"
        Me.tv_Capital.Size = New System.Drawing.Size(133, 23)
        Me.tv_Capital.TabIndex = 130
        Me.tv_Capital.Visible = False
        '
        'Company
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1267, 683)
        Me.Controls.Add(Me.tv_Capital)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Company"
        Me.Text = "Company Matrix - Market Today 7 Pro © NORRINO 2013"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.DBPix1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
