<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sidebar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sidebar))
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
        Me.Listbox1 = New System.Windows.Forms.ComboBox()
        Me.StockChartX2 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ape = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pe = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.mp = New System.Windows.Forms.TextBox()
        Me.lvfp = New System.Windows.Forms.ListView()
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fdecdt
        '
        Me.fdecdt.BackColor = System.Drawing.Color.Black
        Me.fdecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fdecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdecdt.ForeColor = System.Drawing.Color.GreenYellow
        Me.fdecdt.Location = New System.Drawing.Point(180, 156)
        Me.fdecdt.Name = "fdecdt"
        Me.fdecdt.Size = New System.Drawing.Size(52, 15)
        Me.fdecdt.TabIndex = 377
        Me.fdecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(79, 385)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 383
        Me.Label11.Text = "RightRecDt"
        '
        'rightrecdt
        '
        Me.rightrecdt.BackColor = System.Drawing.Color.Black
        Me.rightrecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rightrecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rightrecdt.ForeColor = System.Drawing.Color.Coral
        Me.rightrecdt.Location = New System.Drawing.Point(144, 385)
        Me.rightrecdt.Name = "rightrecdt"
        Me.rightrecdt.Size = New System.Drawing.Size(73, 15)
        Me.rightrecdt.TabIndex = 382
        Me.rightrecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'irecdt
        '
        Me.irecdt.BackColor = System.Drawing.Color.Black
        Me.irecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.irecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.irecdt.ForeColor = System.Drawing.Color.OliveDrab
        Me.irecdt.Location = New System.Drawing.Point(84, 351)
        Me.irecdt.Name = "irecdt"
        Me.irecdt.Size = New System.Drawing.Size(60, 15)
        Me.irecdt.TabIndex = 381
        Me.irecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'idecdt
        '
        Me.idecdt.BackColor = System.Drawing.Color.Black
        Me.idecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.idecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idecdt.ForeColor = System.Drawing.Color.OliveDrab
        Me.idecdt.Location = New System.Drawing.Point(5, 351)
        Me.idecdt.Name = "idecdt"
        Me.idecdt.Size = New System.Drawing.Size(54, 15)
        Me.idecdt.TabIndex = 380
        Me.idecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'agm
        '
        Me.agm.BackColor = System.Drawing.Color.Black
        Me.agm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.agm.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agm.ForeColor = System.Drawing.Color.GreenYellow
        Me.agm.Location = New System.Drawing.Point(180, 211)
        Me.agm.Name = "agm"
        Me.agm.Size = New System.Drawing.Size(52, 15)
        Me.agm.TabIndex = 379
        Me.agm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frecdt
        '
        Me.frecdt.BackColor = System.Drawing.Color.Black
        Me.frecdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.frecdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frecdt.ForeColor = System.Drawing.Color.GreenYellow
        Me.frecdt.Location = New System.Drawing.Point(180, 182)
        Me.frecdt.Name = "frecdt"
        Me.frecdt.Size = New System.Drawing.Size(52, 15)
        Me.frecdt.TabIndex = 378
        Me.frecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(150, 335)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(62, 13)
        Me.Label41.TabIndex = 376
        Me.Label41.Text = "CashDivInt"
        '
        'icashdiv
        '
        Me.icashdiv.BackColor = System.Drawing.Color.Black
        Me.icashdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.icashdiv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.icashdiv.ForeColor = System.Drawing.Color.OliveDrab
        Me.icashdiv.Location = New System.Drawing.Point(169, 351)
        Me.icashdiv.Name = "icashdiv"
        Me.icashdiv.Size = New System.Drawing.Size(34, 15)
        Me.icashdiv.TabIndex = 375
        Me.icashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(116, 101)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 13)
        Me.Label38.TabIndex = 374
        Me.Label38.Text = "CashDiv"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(116, 127)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 13)
        Me.Label39.TabIndex = 373
        Me.Label39.Text = "Stock"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(7, 385)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 13)
        Me.Label40.TabIndex = 372
        Me.Label40.Text = "Right"
        '
        'right
        '
        Me.right.BackColor = System.Drawing.Color.Black
        Me.right.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.right.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.right.ForeColor = System.Drawing.Color.Coral
        Me.right.Location = New System.Drawing.Point(46, 385)
        Me.right.Name = "right"
        Me.right.Size = New System.Drawing.Size(33, 15)
        Me.right.TabIndex = 371
        Me.right.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'stockdiv
        '
        Me.stockdiv.BackColor = System.Drawing.Color.Black
        Me.stockdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.stockdiv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockdiv.ForeColor = System.Drawing.Color.GreenYellow
        Me.stockdiv.Location = New System.Drawing.Point(180, 124)
        Me.stockdiv.Name = "stockdiv"
        Me.stockdiv.Size = New System.Drawing.Size(32, 15)
        Me.stockdiv.TabIndex = 370
        Me.stockdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cashdiv
        '
        Me.cashdiv.BackColor = System.Drawing.Color.Black
        Me.cashdiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cashdiv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashdiv.ForeColor = System.Drawing.Color.GreenYellow
        Me.cashdiv.Location = New System.Drawing.Point(180, 98)
        Me.cashdiv.Name = "cashdiv"
        Me.cashdiv.Size = New System.Drawing.Size(32, 15)
        Me.cashdiv.TabIndex = 369
        Me.cashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(81, 335)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 13)
        Me.Label37.TabIndex = 368
        Me.Label37.Text = "IntRec"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(8, 335)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(43, 13)
        Me.Label36.TabIndex = 367
        Me.Label36.Text = "IntDecl"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(116, 214)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 13)
        Me.Label35.TabIndex = 366
        Me.Label35.Text = "AGM"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(116, 182)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 13)
        Me.Label34.TabIndex = 365
        Me.Label34.Text = "Rec. Date"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(116, 156)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 13)
        Me.Label33.TabIndex = 364
        Me.Label33.Text = "Decl Date"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(245, 251)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 13)
        Me.Label28.TabIndex = 363
        Me.Label28.Text = "NPAT"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(8, 159)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 13)
        Me.Label32.TabIndex = 359
        Me.Label32.Text = "Category"
        '
        'npat
        '
        Me.npat.AcceptsReturn = True
        Me.npat.BackColor = System.Drawing.Color.Black
        Me.npat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.npat.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.npat.ForeColor = System.Drawing.Color.OrangeRed
        Me.npat.Location = New System.Drawing.Point(291, 251)
        Me.npat.Name = "npat"
        Me.npat.Size = New System.Drawing.Size(54, 15)
        Me.npat.TabIndex = 355
        Me.npat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'category
        '
        Me.category.BackColor = System.Drawing.Color.Black
        Me.category.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.category.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.category.ForeColor = System.Drawing.Color.Firebrick
        Me.category.Location = New System.Drawing.Point(62, 156)
        Me.category.Name = "category"
        Me.category.Size = New System.Drawing.Size(44, 15)
        Me.category.TabIndex = 354
        Me.category.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(8, 128)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 13)
        Me.Label23.TabIndex = 353
        Me.Label23.Text = "PUC"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(8, 186)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 352
        Me.Label24.Text = "FV"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(8, 220)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(43, 13)
        Me.Label25.TabIndex = 351
        Me.Label25.Text = "MktLot"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(8, 249)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 13)
        Me.Label26.TabIndex = 350
        Me.Label26.Text = "List Year"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(7, 99)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 349
        Me.Label27.Text = "AUC"
        '
        'listedyr
        '
        Me.listedyr.BackColor = System.Drawing.Color.Black
        Me.listedyr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listedyr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listedyr.ForeColor = System.Drawing.Color.Firebrick
        Me.listedyr.Location = New System.Drawing.Point(62, 246)
        Me.listedyr.Name = "listedyr"
        Me.listedyr.Size = New System.Drawing.Size(44, 15)
        Me.listedyr.TabIndex = 348
        Me.listedyr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mktlot
        '
        Me.mktlot.BackColor = System.Drawing.Color.Black
        Me.mktlot.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mktlot.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mktlot.ForeColor = System.Drawing.Color.Firebrick
        Me.mktlot.Location = New System.Drawing.Point(62, 217)
        Me.mktlot.Name = "mktlot"
        Me.mktlot.Size = New System.Drawing.Size(44, 15)
        Me.mktlot.TabIndex = 347
        Me.mktlot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fv
        '
        Me.fv.BackColor = System.Drawing.Color.Black
        Me.fv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fv.ForeColor = System.Drawing.Color.Firebrick
        Me.fv.Location = New System.Drawing.Point(63, 185)
        Me.fv.Name = "fv"
        Me.fv.Size = New System.Drawing.Size(43, 15)
        Me.fv.TabIndex = 346
        Me.fv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'puc
        '
        Me.puc.AcceptsReturn = True
        Me.puc.BackColor = System.Drawing.Color.Black
        Me.puc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.puc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puc.ForeColor = System.Drawing.Color.Firebrick
        Me.puc.Location = New System.Drawing.Point(60, 126)
        Me.puc.Name = "puc"
        Me.puc.Size = New System.Drawing.Size(46, 15)
        Me.puc.TabIndex = 345
        Me.puc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'auc
        '
        Me.auc.BackColor = System.Drawing.Color.Black
        Me.auc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.auc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.auc.ForeColor = System.Drawing.Color.Firebrick
        Me.auc.Location = New System.Drawing.Point(63, 99)
        Me.auc.Name = "auc"
        Me.auc.Size = New System.Drawing.Size(43, 15)
        Me.auc.TabIndex = 344
        Me.auc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(141, 53)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.TabIndex = 343
        Me.Label22.Text = "AEPS"
        '
        'aeps
        '
        Me.aeps.AcceptsReturn = True
        Me.aeps.BackColor = System.Drawing.Color.Black
        Me.aeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.aeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aeps.ForeColor = System.Drawing.Color.Yellow
        Me.aeps.Location = New System.Drawing.Point(172, 52)
        Me.aeps.Name = "aeps"
        Me.aeps.Size = New System.Drawing.Size(40, 15)
        Me.aeps.TabIndex = 342
        Me.aeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q3end
        '
        Me.q3end.AcceptsReturn = True
        Me.q3end.BackColor = System.Drawing.Color.Black
        Me.q3end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3end.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3end.ForeColor = System.Drawing.Color.MistyRose
        Me.q3end.Location = New System.Drawing.Point(376, 129)
        Me.q3end.Name = "q3end"
        Me.q3end.Size = New System.Drawing.Size(51, 15)
        Me.q3end.TabIndex = 341
        Me.q3end.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(8, 282)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 340
        Me.Label16.Text = "SpDir"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(91, 282)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 13)
        Me.Label17.TabIndex = 339
        Me.Label17.Text = "SpFrgn"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(136, 282)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 338
        Me.Label18.Text = "SpIns"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(43, 282)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 337
        Me.Label19.Text = "SpGovt"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(181, 282)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 336
        Me.Label20.Text = "Sppub"
        '
        'spgovt
        '
        Me.spgovt.BackColor = System.Drawing.Color.Black
        Me.spgovt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spgovt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spgovt.ForeColor = System.Drawing.Color.Orange
        Me.spgovt.Location = New System.Drawing.Point(46, 298)
        Me.spgovt.Name = "spgovt"
        Me.spgovt.Size = New System.Drawing.Size(35, 15)
        Me.spgovt.TabIndex = 335
        Me.spgovt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spins
        '
        Me.spins.BackColor = System.Drawing.Color.Black
        Me.spins.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spins.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spins.ForeColor = System.Drawing.Color.Orange
        Me.spins.Location = New System.Drawing.Point(139, 298)
        Me.spins.Name = "spins"
        Me.spins.Size = New System.Drawing.Size(33, 15)
        Me.spins.TabIndex = 334
        Me.spins.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spfrgn
        '
        Me.spfrgn.BackColor = System.Drawing.Color.Black
        Me.spfrgn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spfrgn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spfrgn.ForeColor = System.Drawing.Color.Orange
        Me.spfrgn.Location = New System.Drawing.Point(94, 298)
        Me.spfrgn.Name = "spfrgn"
        Me.spfrgn.Size = New System.Drawing.Size(38, 15)
        Me.spfrgn.TabIndex = 333
        Me.spfrgn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spdir
        '
        Me.spdir.AcceptsReturn = True
        Me.spdir.BackColor = System.Drawing.Color.Black
        Me.spdir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.spdir.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spdir.ForeColor = System.Drawing.Color.Orange
        Me.spdir.Location = New System.Drawing.Point(9, 298)
        Me.spdir.Name = "spdir"
        Me.spdir.Size = New System.Drawing.Size(34, 15)
        Me.spdir.TabIndex = 332
        Me.spdir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'sppub
        '
        Me.sppub.BackColor = System.Drawing.Color.Black
        Me.sppub.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sppub.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sppub.ForeColor = System.Drawing.Color.Orange
        Me.sppub.Location = New System.Drawing.Point(185, 298)
        Me.sppub.Name = "sppub"
        Me.sppub.Size = New System.Drawing.Size(34, 15)
        Me.sppub.TabIndex = 331
        Me.sppub.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(220, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 330
        Me.Label12.Text = "NAV"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(245, 223)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 329
        Me.Label13.Text = "NOCF"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(5, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 328
        Me.Label14.Text = "Securities"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(327, 81)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 327
        Me.Label15.Text = "Last Year"
        '
        'securities
        '
        Me.securities.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.securities.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.securities.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.securities.ForeColor = System.Drawing.Color.Black
        Me.securities.Location = New System.Drawing.Point(63, 52)
        Me.securities.Name = "securities"
        Me.securities.Size = New System.Drawing.Size(72, 15)
        Me.securities.TabIndex = 326
        Me.securities.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nocf
        '
        Me.nocf.BackColor = System.Drawing.Color.Black
        Me.nocf.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nocf.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nocf.ForeColor = System.Drawing.Color.OrangeRed
        Me.nocf.Location = New System.Drawing.Point(292, 223)
        Me.nocf.Name = "nocf"
        Me.nocf.Size = New System.Drawing.Size(54, 15)
        Me.nocf.TabIndex = 325
        Me.nocf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nav
        '
        Me.nav.BackColor = System.Drawing.Color.Black
        Me.nav.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nav.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nav.ForeColor = System.Drawing.Color.Yellow
        Me.nav.Location = New System.Drawing.Point(252, 53)
        Me.nav.Name = "nav"
        Me.nav.Size = New System.Drawing.Size(36, 15)
        Me.nav.TabIndex = 324
        Me.nav.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'yend
        '
        Me.yend.AcceptsReturn = True
        Me.yend.BackColor = System.Drawing.Color.Black
        Me.yend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yend.ForeColor = System.Drawing.Color.MistyRose
        Me.yend.Location = New System.Drawing.Point(376, 97)
        Me.yend.Name = "yend"
        Me.yend.Size = New System.Drawing.Size(51, 15)
        Me.yend.TabIndex = 323
        Me.yend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lyeps
        '
        Me.lyeps.BackColor = System.Drawing.Color.Black
        Me.lyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lyeps.ForeColor = System.Drawing.Color.OrangeRed
        Me.lyeps.Location = New System.Drawing.Point(334, 97)
        Me.lyeps.Name = "lyeps"
        Me.lyeps.Size = New System.Drawing.Size(36, 15)
        Me.lyeps.TabIndex = 322
        Me.lyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(245, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 321
        Me.Label7.Text = "Q3Eps"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(245, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 320
        Me.Label9.Text = "Eps"
        '
        'eps
        '
        Me.eps.BackColor = System.Drawing.Color.Black
        Me.eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eps.ForeColor = System.Drawing.Color.OrangeRed
        Me.eps.Location = New System.Drawing.Point(292, 97)
        Me.eps.Name = "eps"
        Me.eps.Size = New System.Drawing.Size(36, 15)
        Me.eps.TabIndex = 319
        Me.eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lq3eps
        '
        Me.lq3eps.BackColor = System.Drawing.Color.Black
        Me.lq3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq3eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq3eps.ForeColor = System.Drawing.Color.OrangeRed
        Me.lq3eps.Location = New System.Drawing.Point(334, 129)
        Me.lq3eps.Name = "lq3eps"
        Me.lq3eps.Size = New System.Drawing.Size(36, 15)
        Me.lq3eps.TabIndex = 318
        Me.lq3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q3eps
        '
        Me.q3eps.BackColor = System.Drawing.Color.Black
        Me.q3eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q3eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3eps.ForeColor = System.Drawing.Color.OrangeRed
        Me.q3eps.Location = New System.Drawing.Point(291, 129)
        Me.q3eps.Name = "q3eps"
        Me.q3eps.Size = New System.Drawing.Size(37, 15)
        Me.q3eps.TabIndex = 317
        Me.q3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hyend
        '
        Me.hyend.AcceptsReturn = True
        Me.hyend.BackColor = System.Drawing.Color.Black
        Me.hyend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyend.ForeColor = System.Drawing.Color.MistyRose
        Me.hyend.Location = New System.Drawing.Point(376, 164)
        Me.hyend.Name = "hyend"
        Me.hyend.Size = New System.Drawing.Size(51, 15)
        Me.hyend.TabIndex = 316
        Me.hyend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lhyeps
        '
        Me.lhyeps.BackColor = System.Drawing.Color.Black
        Me.lhyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lhyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhyeps.ForeColor = System.Drawing.Color.OrangeRed
        Me.lhyeps.Location = New System.Drawing.Point(334, 164)
        Me.lhyeps.Name = "lhyeps"
        Me.lhyeps.Size = New System.Drawing.Size(36, 15)
        Me.lhyeps.TabIndex = 315
        Me.lhyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(245, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 314
        Me.Label5.Text = "Q1Eps"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(245, 167)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 313
        Me.Label4.Text = "HyEps"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(3, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 312
        Me.Label6.Text = "Full Name"
        '
        'hyeps
        '
        Me.hyeps.BackColor = System.Drawing.Color.Black
        Me.hyeps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hyeps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyeps.ForeColor = System.Drawing.Color.OrangeRed
        Me.hyeps.Location = New System.Drawing.Point(293, 164)
        Me.hyeps.Name = "hyeps"
        Me.hyeps.Size = New System.Drawing.Size(35, 15)
        Me.hyeps.TabIndex = 311
        Me.hyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q1end
        '
        Me.q1end.BackColor = System.Drawing.Color.Black
        Me.q1end.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1end.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1end.ForeColor = System.Drawing.Color.MistyRose
        Me.q1end.Location = New System.Drawing.Point(376, 194)
        Me.q1end.Name = "q1end"
        Me.q1end.Size = New System.Drawing.Size(51, 15)
        Me.q1end.TabIndex = 310
        Me.q1end.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lq1eps
        '
        Me.lq1eps.BackColor = System.Drawing.Color.Black
        Me.lq1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lq1eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq1eps.ForeColor = System.Drawing.Color.OrangeRed
        Me.lq1eps.Location = New System.Drawing.Point(334, 194)
        Me.lq1eps.Name = "lq1eps"
        Me.lq1eps.Size = New System.Drawing.Size(36, 15)
        Me.lq1eps.TabIndex = 309
        Me.lq1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q1eps
        '
        Me.q1eps.AcceptsReturn = True
        Me.q1eps.BackColor = System.Drawing.Color.Black
        Me.q1eps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.q1eps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1eps.ForeColor = System.Drawing.Color.OrangeRed
        Me.q1eps.Location = New System.Drawing.Point(294, 195)
        Me.q1eps.Name = "q1eps"
        Me.q1eps.Size = New System.Drawing.Size(34, 15)
        Me.q1eps.TabIndex = 308
        Me.q1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fname
        '
        Me.fname.BackColor = System.Drawing.Color.Black
        Me.fname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fname.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fname.ForeColor = System.Drawing.Color.Yellow
        Me.fname.Location = New System.Drawing.Point(62, 27)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(156, 15)
        Me.fname.TabIndex = 307
        '
        'Listbox1
        '
        Me.Listbox1.BackColor = System.Drawing.Color.Black
        Me.Listbox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Listbox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Listbox1.ForeColor = System.Drawing.Color.White
        Me.Listbox1.Location = New System.Drawing.Point(6, 1)
        Me.Listbox1.Name = "Listbox1"
        Me.Listbox1.Size = New System.Drawing.Size(122, 23)
        Me.Listbox1.TabIndex = 384
        '
        'StockChartX2
        '
        Me.StockChartX2.Enabled = True
        Me.StockChartX2.Location = New System.Drawing.Point(6, 420)
        Me.StockChartX2.Name = "StockChartX2"
        Me.StockChartX2.OcxState = CType(resources.GetObject("StockChartX2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX2.Size = New System.Drawing.Size(419, 170)
        Me.StockChartX2.TabIndex = 385
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(294, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 389
        Me.Label1.Text = "An.Pe"
        '
        'ape
        '
        Me.ape.AcceptsReturn = True
        Me.ape.BackColor = System.Drawing.Color.Black
        Me.ape.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ape.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ape.ForeColor = System.Drawing.Color.Yellow
        Me.ape.Location = New System.Drawing.Point(330, 52)
        Me.ape.Name = "ape"
        Me.ape.Size = New System.Drawing.Size(27, 15)
        Me.ape.TabIndex = 388
        Me.ape.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(358, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 387
        Me.Label2.Text = "Au.Pe"
        '
        'pe
        '
        Me.pe.BackColor = System.Drawing.Color.Black
        Me.pe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pe.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pe.ForeColor = System.Drawing.Color.Yellow
        Me.pe.Location = New System.Drawing.Point(397, 52)
        Me.pe.Name = "pe"
        Me.pe.Size = New System.Drawing.Size(33, 15)
        Me.pe.TabIndex = 386
        Me.pe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(220, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 391
        Me.Label3.Text = "Marlet Price"
        '
        'mp
        '
        Me.mp.BackColor = System.Drawing.Color.Black
        Me.mp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mp.ForeColor = System.Drawing.Color.Yellow
        Me.mp.Location = New System.Drawing.Point(297, 25)
        Me.mp.Name = "mp"
        Me.mp.Size = New System.Drawing.Size(49, 15)
        Me.mp.TabIndex = 390
        Me.mp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lvfp
        '
        Me.lvfp.BackColor = System.Drawing.Color.Black
        Me.lvfp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvfp.ForeColor = System.Drawing.Color.LightBlue
        Me.lvfp.FullRowSelect = True
        Me.lvfp.GridLines = True
        Me.lvfp.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvfp.Location = New System.Drawing.Point(225, 284)
        Me.lvfp.Name = "lvfp"
        Me.lvfp.Size = New System.Drawing.Size(202, 130)
        Me.lvfp.TabIndex = 392
        Me.lvfp.UseCompatibleStateImageBehavior = False
        Me.lvfp.View = System.Windows.Forms.View.Details
        '
        'sidebar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(432, 683)
        Me.Controls.Add(Me.lvfp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.mp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ape)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pe)
        Me.Controls.Add(Me.StockChartX2)
        Me.Controls.Add(Me.Listbox1)
        Me.Controls.Add(Me.fdecdt)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.rightrecdt)
        Me.Controls.Add(Me.irecdt)
        Me.Controls.Add(Me.idecdt)
        Me.Controls.Add(Me.agm)
        Me.Controls.Add(Me.frecdt)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.icashdiv)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.right)
        Me.Controls.Add(Me.stockdiv)
        Me.Controls.Add(Me.cashdiv)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.npat)
        Me.Controls.Add(Me.category)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.listedyr)
        Me.Controls.Add(Me.mktlot)
        Me.Controls.Add(Me.fv)
        Me.Controls.Add(Me.puc)
        Me.Controls.Add(Me.auc)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.aeps)
        Me.Controls.Add(Me.q3end)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.spgovt)
        Me.Controls.Add(Me.spins)
        Me.Controls.Add(Me.spfrgn)
        Me.Controls.Add(Me.spdir)
        Me.Controls.Add(Me.sppub)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.securities)
        Me.Controls.Add(Me.nocf)
        Me.Controls.Add(Me.nav)
        Me.Controls.Add(Me.yend)
        Me.Controls.Add(Me.lyeps)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.eps)
        Me.Controls.Add(Me.lq3eps)
        Me.Controls.Add(Me.q3eps)
        Me.Controls.Add(Me.hyend)
        Me.Controls.Add(Me.lhyeps)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.hyeps)
        Me.Controls.Add(Me.q1end)
        Me.Controls.Add(Me.lq1eps)
        Me.Controls.Add(Me.q1eps)
        Me.Controls.Add(Me.fname)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "sidebar"
        Me.Opacity = 0.9R
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RightToLeftLayout = True
        Me.Text = "Company Matrix Sidebar -Market Today 7 Pro © NORRINO 2013"
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fdecdt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rightrecdt As System.Windows.Forms.TextBox
    Friend WithEvents irecdt As System.Windows.Forms.TextBox
    Friend WithEvents idecdt As System.Windows.Forms.TextBox
    Friend WithEvents agm As System.Windows.Forms.TextBox
    Friend WithEvents frecdt As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents icashdiv As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents right As System.Windows.Forms.TextBox
    Friend WithEvents stockdiv As System.Windows.Forms.TextBox
    Friend WithEvents cashdiv As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents npat As System.Windows.Forms.TextBox
    Friend WithEvents category As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents listedyr As System.Windows.Forms.TextBox
    Friend WithEvents mktlot As System.Windows.Forms.TextBox
    Friend WithEvents fv As System.Windows.Forms.TextBox
    Friend WithEvents puc As System.Windows.Forms.TextBox
    Friend WithEvents auc As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents aeps As System.Windows.Forms.TextBox
    Friend WithEvents q3end As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents spgovt As System.Windows.Forms.TextBox
    Friend WithEvents spins As System.Windows.Forms.TextBox
    Friend WithEvents spfrgn As System.Windows.Forms.TextBox
    Friend WithEvents spdir As System.Windows.Forms.TextBox
    Friend WithEvents sppub As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents securities As System.Windows.Forms.TextBox
    Friend WithEvents nocf As System.Windows.Forms.TextBox
    Friend WithEvents nav As System.Windows.Forms.TextBox
    Friend WithEvents yend As System.Windows.Forms.TextBox
    Friend WithEvents lyeps As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents eps As System.Windows.Forms.TextBox
    Friend WithEvents lq3eps As System.Windows.Forms.TextBox
    Friend WithEvents q3eps As System.Windows.Forms.TextBox
    Friend WithEvents hyend As System.Windows.Forms.TextBox
    Friend WithEvents lhyeps As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents hyeps As System.Windows.Forms.TextBox
    Friend WithEvents q1end As System.Windows.Forms.TextBox
    Friend WithEvents lq1eps As System.Windows.Forms.TextBox
    Friend WithEvents q1eps As System.Windows.Forms.TextBox
    Friend WithEvents fname As System.Windows.Forms.TextBox
    Public WithEvents Listbox1 As System.Windows.Forms.ComboBox
    Public WithEvents StockChartX2 As AxSTOCKCHARTXLib.AxStockChartX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ape As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pe As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mp As System.Windows.Forms.TextBox
    Friend WithEvents lvfp As System.Windows.Forms.ListView
End Class
