<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateCompanyData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateCompanyData))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DateTimePicker = New System.Windows.Forms.TextBox()
        Me.chkeq = New System.Windows.Forms.CheckBox()
        Me.btnnews = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DateTimePicker6 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker5 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker4 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker3 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker2 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.TextBox()
        Me.mktscan = New System.Windows.Forms.Button()
        Me.btneod = New System.Windows.Forms.Button()
        Me.btnarcdata = New System.Windows.Forms.Button()
        Me.btnupdate = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rightrecdt = New System.Windows.Forms.TextBox()
        Me.irecdt = New System.Windows.Forms.TextBox()
        Me.idecdt = New System.Windows.Forms.TextBox()
        Me.agm = New System.Windows.Forms.TextBox()
        Me.frecdt = New System.Windows.Forms.TextBox()
        Me.fdecdt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.script = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.secid = New System.Windows.Forms.TextBox()
        Me.updbtn1 = New System.Windows.Forms.Button()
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
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.mfcp = New System.Windows.Forms.TextBox()
        Me.mfmktval = New System.Windows.Forms.TextBox()
        Me.mfunitcp = New System.Windows.Forms.TextBox()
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.hyeps = New System.Windows.Forms.TextBox()
        Me.q1end = New System.Windows.Forms.TextBox()
        Me.lq1eps = New System.Windows.Forms.TextBox()
        Me.q1eps = New System.Windows.Forms.TextBox()
        Me.fname = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.DateTimePicker)
        Me.Panel1.Controls.Add(Me.chkeq)
        Me.Panel1.Controls.Add(Me.btnnews)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.DateTimePicker6)
        Me.Panel1.Controls.Add(Me.DateTimePicker5)
        Me.Panel1.Controls.Add(Me.DateTimePicker4)
        Me.Panel1.Controls.Add(Me.DateTimePicker3)
        Me.Panel1.Controls.Add(Me.DateTimePicker2)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.mktscan)
        Me.Panel1.Controls.Add(Me.btneod)
        Me.Panel1.Controls.Add(Me.btnarcdata)
        Me.Panel1.Controls.Add(Me.btnupdate)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.rightrecdt)
        Me.Panel1.Controls.Add(Me.irecdt)
        Me.Panel1.Controls.Add(Me.idecdt)
        Me.Panel1.Controls.Add(Me.agm)
        Me.Panel1.Controls.Add(Me.frecdt)
        Me.Panel1.Controls.Add(Me.fdecdt)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.script)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.secid)
        Me.Panel1.Controls.Add(Me.updbtn1)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.icashdiv)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.right)
        Me.Panel1.Controls.Add(Me.stockdiv)
        Me.Panel1.Controls.Add(Me.cashdiv)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.mfcp)
        Me.Panel1.Controls.Add(Me.mfmktval)
        Me.Panel1.Controls.Add(Me.mfunitcp)
        Me.Panel1.Controls.Add(Me.npat)
        Me.Panel1.Controls.Add(Me.category)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.listedyr)
        Me.Panel1.Controls.Add(Me.mktlot)
        Me.Panel1.Controls.Add(Me.fv)
        Me.Panel1.Controls.Add(Me.puc)
        Me.Panel1.Controls.Add(Me.auc)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.aeps)
        Me.Panel1.Controls.Add(Me.q3end)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.spgovt)
        Me.Panel1.Controls.Add(Me.spins)
        Me.Panel1.Controls.Add(Me.spfrgn)
        Me.Panel1.Controls.Add(Me.spdir)
        Me.Panel1.Controls.Add(Me.sppub)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.securities)
        Me.Panel1.Controls.Add(Me.nocf)
        Me.Panel1.Controls.Add(Me.nav)
        Me.Panel1.Controls.Add(Me.yend)
        Me.Panel1.Controls.Add(Me.lyeps)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.eps)
        Me.Panel1.Controls.Add(Me.lq3eps)
        Me.Panel1.Controls.Add(Me.q3eps)
        Me.Panel1.Controls.Add(Me.hyend)
        Me.Panel1.Controls.Add(Me.lhyeps)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.hyeps)
        Me.Panel1.Controls.Add(Me.q1end)
        Me.Panel1.Controls.Add(Me.lq1eps)
        Me.Panel1.Controls.Add(Me.q1eps)
        Me.Panel1.Controls.Add(Me.fname)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Teal
        Me.Panel1.Location = New System.Drawing.Point(113, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(918, 484)
        Me.Panel1.TabIndex = 109
        '
        'DateTimePicker
        '
        Me.DateTimePicker.BackColor = System.Drawing.Color.Ivory
        Me.DateTimePicker.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.DateTimePicker.Location = New System.Drawing.Point(388, 342)
        Me.DateTimePicker.Name = "DateTimePicker"
        Me.DateTimePicker.Size = New System.Drawing.Size(82, 23)
        Me.DateTimePicker.TabIndex = 249
        Me.DateTimePicker.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkeq
        '
        Me.chkeq.AutoSize = True
        Me.chkeq.Location = New System.Drawing.Point(350, 28)
        Me.chkeq.Name = "chkeq"
        Me.chkeq.Size = New System.Drawing.Size(15, 14)
        Me.chkeq.TabIndex = 248
        Me.chkeq.UseVisualStyleBackColor = True
        '
        'btnnews
        '
        Me.btnnews.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnews.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnnews.Location = New System.Drawing.Point(203, 382)
        Me.btnnews.Name = "btnnews"
        Me.btnnews.Size = New System.Drawing.Size(80, 54)
        Me.btnnews.TabIndex = 247
        Me.btnnews.Text = "News"
        Me.btnnews.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button5.Location = New System.Drawing.Point(260, 331)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(23, 20)
        Me.Button5.TabIndex = 246
        Me.Button5.Text = "**"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button4.Location = New System.Drawing.Point(260, 289)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(23, 20)
        Me.Button4.TabIndex = 245
        Me.Button4.Text = "**"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button3.Location = New System.Drawing.Point(260, 245)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(23, 20)
        Me.Button3.TabIndex = 244
        Me.Button3.Text = "**"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button2.Location = New System.Drawing.Point(260, 197)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(23, 20)
        Me.Button2.TabIndex = 243
        Me.Button2.Text = "**"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.BackColor = System.Drawing.Color.Ivory
        Me.DateTimePicker6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker6.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.DateTimePicker6.Location = New System.Drawing.Point(388, 438)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(82, 23)
        Me.DateTimePicker6.TabIndex = 242
        Me.DateTimePicker6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.BackColor = System.Drawing.Color.Ivory
        Me.DateTimePicker5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker5.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.DateTimePicker5.Location = New System.Drawing.Point(388, 413)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(82, 23)
        Me.DateTimePicker5.TabIndex = 241
        Me.DateTimePicker5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.BackColor = System.Drawing.Color.Ivory
        Me.DateTimePicker4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker4.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.DateTimePicker4.Location = New System.Drawing.Point(388, 388)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(82, 23)
        Me.DateTimePicker4.TabIndex = 240
        Me.DateTimePicker4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.BackColor = System.Drawing.Color.Ivory
        Me.DateTimePicker3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker3.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.DateTimePicker3.Location = New System.Drawing.Point(388, 316)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(82, 23)
        Me.DateTimePicker3.TabIndex = 239
        Me.DateTimePicker3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.BackColor = System.Drawing.Color.Ivory
        Me.DateTimePicker2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.DateTimePicker2.Location = New System.Drawing.Point(388, 291)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(82, 23)
        Me.DateTimePicker2.TabIndex = 238
        Me.DateTimePicker2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.BackColor = System.Drawing.Color.Ivory
        Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.DateTimePicker1.Location = New System.Drawing.Point(388, 266)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(82, 23)
        Me.DateTimePicker1.TabIndex = 237
        Me.DateTimePicker1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mktscan
        '
        Me.mktscan.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mktscan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mktscan.Location = New System.Drawing.Point(106, 382)
        Me.mktscan.Name = "mktscan"
        Me.mktscan.Size = New System.Drawing.Size(78, 54)
        Me.mktscan.TabIndex = 236
        Me.mktscan.Text = "Market Scan"
        Me.mktscan.UseVisualStyleBackColor = True
        '
        'btneod
        '
        Me.btneod.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btneod.ForeColor = System.Drawing.Color.Olive
        Me.btneod.Location = New System.Drawing.Point(313, 388)
        Me.btneod.Name = "btneod"
        Me.btneod.Size = New System.Drawing.Size(66, 77)
        Me.btneod.TabIndex = 229
        Me.btneod.Text = "Eod"
        Me.btneod.UseVisualStyleBackColor = True
        '
        'btnarcdata
        '
        Me.btnarcdata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnarcdata.ForeColor = System.Drawing.Color.Olive
        Me.btnarcdata.Location = New System.Drawing.Point(313, 267)
        Me.btnarcdata.Name = "btnarcdata"
        Me.btnarcdata.Size = New System.Drawing.Size(66, 74)
        Me.btnarcdata.TabIndex = 228
        Me.btnarcdata.Text = "Arcdata"
        Me.btnarcdata.UseVisualStyleBackColor = True
        '
        'btnupdate
        '
        Me.btnupdate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnupdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnupdate.Location = New System.Drawing.Point(17, 382)
        Me.btnupdate.Name = "btnupdate"
        Me.btnupdate.Size = New System.Drawing.Size(76, 54)
        Me.btnupdate.TabIndex = 227
        Me.btnupdate.Text = "Data Update"
        Me.btnupdate.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(736, 423)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 226
        Me.Label11.Text = "RightRecDt"
        '
        'rightrecdt
        '
        Me.rightrecdt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rightrecdt.ForeColor = System.Drawing.Color.ForestGreen
        Me.rightrecdt.Location = New System.Drawing.Point(810, 417)
        Me.rightrecdt.Name = "rightrecdt"
        Me.rightrecdt.Size = New System.Drawing.Size(70, 25)
        Me.rightrecdt.TabIndex = 225
        Me.rightrecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'irecdt
        '
        Me.irecdt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.irecdt.ForeColor = System.Drawing.Color.ForestGreen
        Me.irecdt.Location = New System.Drawing.Point(810, 342)
        Me.irecdt.Name = "irecdt"
        Me.irecdt.Size = New System.Drawing.Size(70, 25)
        Me.irecdt.TabIndex = 224
        Me.irecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'idecdt
        '
        Me.idecdt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idecdt.ForeColor = System.Drawing.Color.ForestGreen
        Me.idecdt.Location = New System.Drawing.Point(810, 305)
        Me.idecdt.Name = "idecdt"
        Me.idecdt.Size = New System.Drawing.Size(70, 25)
        Me.idecdt.TabIndex = 223
        Me.idecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'agm
        '
        Me.agm.BackColor = System.Drawing.Color.Snow
        Me.agm.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agm.ForeColor = System.Drawing.Color.ForestGreen
        Me.agm.Location = New System.Drawing.Point(388, 225)
        Me.agm.Name = "agm"
        Me.agm.Size = New System.Drawing.Size(82, 25)
        Me.agm.TabIndex = 222
        Me.agm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frecdt
        '
        Me.frecdt.BackColor = System.Drawing.Color.Snow
        Me.frecdt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frecdt.ForeColor = System.Drawing.Color.ForestGreen
        Me.frecdt.Location = New System.Drawing.Point(388, 186)
        Me.frecdt.Name = "frecdt"
        Me.frecdt.Size = New System.Drawing.Size(82, 25)
        Me.frecdt.TabIndex = 221
        Me.frecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fdecdt
        '
        Me.fdecdt.BackColor = System.Drawing.Color.Snow
        Me.fdecdt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdecdt.ForeColor = System.Drawing.Color.ForestGreen
        Me.fdecdt.Location = New System.Drawing.Point(388, 149)
        Me.fdecdt.Name = "fdecdt"
        Me.fdecdt.Size = New System.Drawing.Size(82, 25)
        Me.fdecdt.TabIndex = 220
        Me.fdecdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(180, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 213
        Me.Label6.Text = "Script Code"
        '
        'script
        '
        Me.script.BackColor = System.Drawing.Color.Ivory
        Me.script.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.script.ForeColor = System.Drawing.Color.ForestGreen
        Me.script.Location = New System.Drawing.Point(183, 22)
        Me.script.Name = "script"
        Me.script.Size = New System.Drawing.Size(92, 25)
        Me.script.TabIndex = 212
        Me.script.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(290, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 211
        Me.Label3.Text = "SECID"
        '
        'secid
        '
        Me.secid.BackColor = System.Drawing.Color.Ivory
        Me.secid.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.secid.ForeColor = System.Drawing.Color.ForestGreen
        Me.secid.Location = New System.Drawing.Point(293, 22)
        Me.secid.Name = "secid"
        Me.secid.Size = New System.Drawing.Size(34, 25)
        Me.secid.TabIndex = 210
        Me.secid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'updbtn1
        '
        Me.updbtn1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updbtn1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.updbtn1.Location = New System.Drawing.Point(66, 146)
        Me.updbtn1.Name = "updbtn1"
        Me.updbtn1.Size = New System.Drawing.Size(188, 30)
        Me.updbtn1.TabIndex = 207
        Me.updbtn1.Text = "&Save Data"
        Me.updbtn1.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(736, 271)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(63, 13)
        Me.Label41.TabIndex = 204
        Me.Label41.Text = "CashDivInt"
        '
        'icashdiv
        '
        Me.icashdiv.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.icashdiv.ForeColor = System.Drawing.Color.ForestGreen
        Me.icashdiv.Location = New System.Drawing.Point(810, 265)
        Me.icashdiv.Name = "icashdiv"
        Me.icashdiv.Size = New System.Drawing.Size(70, 25)
        Me.icashdiv.TabIndex = 201
        Me.icashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Teal
        Me.Label38.Location = New System.Drawing.Point(310, 73)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(49, 13)
        Me.Label38.TabIndex = 200
        Me.Label38.Text = "CashDiv"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Teal
        Me.Label39.Location = New System.Drawing.Point(310, 116)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 13)
        Me.Label39.TabIndex = 199
        Me.Label39.Text = "Stock"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(736, 386)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 13)
        Me.Label40.TabIndex = 198
        Me.Label40.Text = "Right"
        '
        'right
        '
        Me.right.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.right.ForeColor = System.Drawing.Color.ForestGreen
        Me.right.Location = New System.Drawing.Point(812, 380)
        Me.right.Name = "right"
        Me.right.Size = New System.Drawing.Size(68, 25)
        Me.right.TabIndex = 197
        Me.right.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'stockdiv
        '
        Me.stockdiv.BackColor = System.Drawing.Color.Snow
        Me.stockdiv.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockdiv.ForeColor = System.Drawing.Color.ForestGreen
        Me.stockdiv.Location = New System.Drawing.Point(388, 110)
        Me.stockdiv.Name = "stockdiv"
        Me.stockdiv.Size = New System.Drawing.Size(82, 25)
        Me.stockdiv.TabIndex = 196
        Me.stockdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cashdiv
        '
        Me.cashdiv.BackColor = System.Drawing.Color.Snow
        Me.cashdiv.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashdiv.ForeColor = System.Drawing.Color.ForestGreen
        Me.cashdiv.Location = New System.Drawing.Point(388, 67)
        Me.cashdiv.Name = "cashdiv"
        Me.cashdiv.Size = New System.Drawing.Size(82, 25)
        Me.cashdiv.TabIndex = 195
        Me.cashdiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(736, 350)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 13)
        Me.Label37.TabIndex = 194
        Me.Label37.Text = "IntRec"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(736, 311)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(43, 13)
        Me.Label36.TabIndex = 193
        Me.Label36.Text = "IntDecl"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Teal
        Me.Label35.Location = New System.Drawing.Point(310, 232)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(34, 13)
        Me.Label35.TabIndex = 192
        Me.Label35.Text = "AGM"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Teal
        Me.Label34.Location = New System.Drawing.Point(310, 194)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 13)
        Me.Label34.TabIndex = 191
        Me.Label34.Text = "Rec. Date"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Teal
        Me.Label33.Location = New System.Drawing.Point(310, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 13)
        Me.Label33.TabIndex = 190
        Me.Label33.Text = "Decl Date"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(147, 108)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 13)
        Me.Label28.TabIndex = 184
        Me.Label28.Text = "NPAT"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Teal
        Me.Label29.Location = New System.Drawing.Point(527, 356)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 13)
        Me.Label29.TabIndex = 183
        Me.Label29.Text = "UnitCostPrice"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Teal
        Me.Label30.Location = New System.Drawing.Point(527, 392)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(76, 13)
        Me.Label30.TabIndex = 182
        Me.Label30.Text = "Market Value"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Teal
        Me.Label31.Location = New System.Drawing.Point(527, 433)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(62, 13)
        Me.Label31.TabIndex = 181
        Me.Label31.Text = "Cost Value"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Teal
        Me.Label32.Location = New System.Drawing.Point(527, 177)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(54, 13)
        Me.Label32.TabIndex = 180
        Me.Label32.Text = "Category"
        '
        'mfcp
        '
        Me.mfcp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mfcp.ForeColor = System.Drawing.Color.Black
        Me.mfcp.Location = New System.Drawing.Point(608, 427)
        Me.mfcp.Name = "mfcp"
        Me.mfcp.Size = New System.Drawing.Size(86, 22)
        Me.mfcp.TabIndex = 179
        Me.mfcp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mfmktval
        '
        Me.mfmktval.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mfmktval.ForeColor = System.Drawing.Color.Black
        Me.mfmktval.Location = New System.Drawing.Point(608, 386)
        Me.mfmktval.Name = "mfmktval"
        Me.mfmktval.Size = New System.Drawing.Size(86, 22)
        Me.mfmktval.TabIndex = 178
        Me.mfmktval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mfunitcp
        '
        Me.mfunitcp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mfunitcp.ForeColor = System.Drawing.Color.Black
        Me.mfunitcp.Location = New System.Drawing.Point(608, 350)
        Me.mfunitcp.Name = "mfunitcp"
        Me.mfunitcp.Size = New System.Drawing.Size(86, 22)
        Me.mfunitcp.TabIndex = 177
        Me.mfunitcp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'npat
        '
        Me.npat.AcceptsReturn = True
        Me.npat.BackColor = System.Drawing.Color.SeaShell
        Me.npat.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.npat.ForeColor = System.Drawing.Color.Black
        Me.npat.Location = New System.Drawing.Point(193, 101)
        Me.npat.Name = "npat"
        Me.npat.Size = New System.Drawing.Size(61, 25)
        Me.npat.TabIndex = 176
        Me.npat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'category
        '
        Me.category.BackColor = System.Drawing.Color.Honeydew
        Me.category.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.category.ForeColor = System.Drawing.Color.Black
        Me.category.Location = New System.Drawing.Point(608, 172)
        Me.category.Name = "category"
        Me.category.Size = New System.Drawing.Size(75, 23)
        Me.category.TabIndex = 175
        Me.category.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Teal
        Me.Label23.Location = New System.Drawing.Point(530, 108)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 13)
        Me.Label23.TabIndex = 174
        Me.Label23.Text = "PUC"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(529, 224)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 173
        Me.Label24.Text = "FV"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Teal
        Me.Label25.Location = New System.Drawing.Point(527, 255)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 172
        Me.Label25.Text = "MktLot"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Teal
        Me.Label26.Location = New System.Drawing.Point(529, 294)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 13)
        Me.Label26.TabIndex = 171
        Me.Label26.Text = "Listed Year"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Teal
        Me.Label27.Location = New System.Drawing.Point(530, 73)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.TabIndex = 170
        Me.Label27.Text = "AUC"
        '
        'listedyr
        '
        Me.listedyr.BackColor = System.Drawing.Color.Honeydew
        Me.listedyr.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listedyr.ForeColor = System.Drawing.Color.Black
        Me.listedyr.Location = New System.Drawing.Point(608, 288)
        Me.listedyr.Name = "listedyr"
        Me.listedyr.Size = New System.Drawing.Size(73, 23)
        Me.listedyr.TabIndex = 169
        Me.listedyr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mktlot
        '
        Me.mktlot.BackColor = System.Drawing.Color.Honeydew
        Me.mktlot.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mktlot.ForeColor = System.Drawing.Color.Black
        Me.mktlot.Location = New System.Drawing.Point(608, 249)
        Me.mktlot.Name = "mktlot"
        Me.mktlot.Size = New System.Drawing.Size(74, 23)
        Me.mktlot.TabIndex = 168
        Me.mktlot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fv
        '
        Me.fv.BackColor = System.Drawing.Color.Honeydew
        Me.fv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fv.ForeColor = System.Drawing.Color.Black
        Me.fv.Location = New System.Drawing.Point(608, 210)
        Me.fv.Name = "fv"
        Me.fv.Size = New System.Drawing.Size(74, 23)
        Me.fv.TabIndex = 167
        Me.fv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'puc
        '
        Me.puc.AcceptsReturn = True
        Me.puc.BackColor = System.Drawing.Color.Honeydew
        Me.puc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puc.ForeColor = System.Drawing.Color.Black
        Me.puc.Location = New System.Drawing.Point(608, 101)
        Me.puc.Name = "puc"
        Me.puc.Size = New System.Drawing.Size(75, 23)
        Me.puc.TabIndex = 166
        Me.puc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'auc
        '
        Me.auc.BackColor = System.Drawing.Color.Honeydew
        Me.auc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.auc.ForeColor = System.Drawing.Color.Black
        Me.auc.Location = New System.Drawing.Point(608, 67)
        Me.auc.Name = "auc"
        Me.auc.Size = New System.Drawing.Size(75, 23)
        Me.auc.TabIndex = 165
        Me.auc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(15, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(34, 13)
        Me.Label22.TabIndex = 164
        Me.Label22.Text = "AEPS"
        '
        'aeps
        '
        Me.aeps.AcceptsReturn = True
        Me.aeps.BackColor = System.Drawing.Color.SeaShell
        Me.aeps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aeps.ForeColor = System.Drawing.Color.Black
        Me.aeps.Location = New System.Drawing.Point(66, 60)
        Me.aeps.Name = "aeps"
        Me.aeps.Size = New System.Drawing.Size(61, 25)
        Me.aeps.TabIndex = 163
        Me.aeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q3end
        '
        Me.q3end.AcceptsReturn = True
        Me.q3end.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3end.ForeColor = System.Drawing.Color.Black
        Me.q3end.Location = New System.Drawing.Point(203, 243)
        Me.q3end.Name = "q3end"
        Me.q3end.Size = New System.Drawing.Size(51, 22)
        Me.q3end.TabIndex = 161
        Me.q3end.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(736, 115)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 158
        Me.Label16.Text = "SpDir"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(736, 155)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 13)
        Me.Label17.TabIndex = 157
        Me.Label17.Text = "SpFrgn"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(736, 193)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 156
        Me.Label18.Text = "SpIns"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(737, 235)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 155
        Me.Label19.Text = "SpGovt"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(736, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 154
        Me.Label20.Text = "Sppub"
        '
        'spgovt
        '
        Me.spgovt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spgovt.ForeColor = System.Drawing.Color.ForestGreen
        Me.spgovt.Location = New System.Drawing.Point(812, 226)
        Me.spgovt.Name = "spgovt"
        Me.spgovt.Size = New System.Drawing.Size(42, 25)
        Me.spgovt.TabIndex = 153
        Me.spgovt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spins
        '
        Me.spins.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spins.ForeColor = System.Drawing.Color.ForestGreen
        Me.spins.Location = New System.Drawing.Point(811, 187)
        Me.spins.Name = "spins"
        Me.spins.Size = New System.Drawing.Size(42, 25)
        Me.spins.TabIndex = 152
        Me.spins.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spfrgn
        '
        Me.spfrgn.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spfrgn.ForeColor = System.Drawing.Color.ForestGreen
        Me.spfrgn.Location = New System.Drawing.Point(810, 149)
        Me.spfrgn.Name = "spfrgn"
        Me.spfrgn.Size = New System.Drawing.Size(43, 25)
        Me.spfrgn.TabIndex = 151
        Me.spfrgn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spdir
        '
        Me.spdir.AcceptsReturn = True
        Me.spdir.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spdir.ForeColor = System.Drawing.Color.ForestGreen
        Me.spdir.Location = New System.Drawing.Point(811, 106)
        Me.spdir.Name = "spdir"
        Me.spdir.Size = New System.Drawing.Size(45, 25)
        Me.spdir.TabIndex = 150
        Me.spdir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'sppub
        '
        Me.sppub.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sppub.ForeColor = System.Drawing.Color.ForestGreen
        Me.sppub.Location = New System.Drawing.Point(811, 67)
        Me.sppub.Name = "sppub"
        Me.sppub.Size = New System.Drawing.Size(45, 25)
        Me.sppub.TabIndex = 149
        Me.sppub.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(147, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 147
        Me.Label12.Text = "NAV"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 109)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 146
        Me.Label13.Text = "NOCF"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Teal
        Me.Label14.Location = New System.Drawing.Point(530, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 145
        Me.Label14.Text = "Securities"
        '
        'securities
        '
        Me.securities.BackColor = System.Drawing.Color.Honeydew
        Me.securities.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.securities.ForeColor = System.Drawing.Color.Black
        Me.securities.Location = New System.Drawing.Point(608, 136)
        Me.securities.Name = "securities"
        Me.securities.Size = New System.Drawing.Size(75, 23)
        Me.securities.TabIndex = 143
        Me.securities.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nocf
        '
        Me.nocf.BackColor = System.Drawing.Color.SeaShell
        Me.nocf.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nocf.ForeColor = System.Drawing.Color.Black
        Me.nocf.Location = New System.Drawing.Point(66, 103)
        Me.nocf.Name = "nocf"
        Me.nocf.Size = New System.Drawing.Size(61, 25)
        Me.nocf.TabIndex = 142
        Me.nocf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nav
        '
        Me.nav.BackColor = System.Drawing.Color.SeaShell
        Me.nav.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nav.ForeColor = System.Drawing.Color.Black
        Me.nav.Location = New System.Drawing.Point(193, 60)
        Me.nav.Name = "nav"
        Me.nav.Size = New System.Drawing.Size(61, 25)
        Me.nav.TabIndex = 141
        Me.nav.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'yend
        '
        Me.yend.AcceptsReturn = True
        Me.yend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yend.ForeColor = System.Drawing.Color.Black
        Me.yend.Location = New System.Drawing.Point(203, 196)
        Me.yend.Name = "yend"
        Me.yend.Size = New System.Drawing.Size(51, 22)
        Me.yend.TabIndex = 140
        Me.yend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lyeps
        '
        Me.lyeps.BackColor = System.Drawing.Color.MintCream
        Me.lyeps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lyeps.ForeColor = System.Drawing.Color.Black
        Me.lyeps.Location = New System.Drawing.Point(135, 196)
        Me.lyeps.Name = "lyeps"
        Me.lyeps.Size = New System.Drawing.Size(62, 25)
        Me.lyeps.TabIndex = 139
        Me.lyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 247)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 137
        Me.Label7.Text = "Q3Eps"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 205)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 135
        Me.Label9.Text = "Eps"
        '
        'eps
        '
        Me.eps.BackColor = System.Drawing.Color.MintCream
        Me.eps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eps.ForeColor = System.Drawing.Color.Black
        Me.eps.Location = New System.Drawing.Point(66, 196)
        Me.eps.Name = "eps"
        Me.eps.Size = New System.Drawing.Size(55, 25)
        Me.eps.TabIndex = 133
        Me.eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lq3eps
        '
        Me.lq3eps.BackColor = System.Drawing.Color.MintCream
        Me.lq3eps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq3eps.ForeColor = System.Drawing.Color.Black
        Me.lq3eps.Location = New System.Drawing.Point(135, 241)
        Me.lq3eps.Name = "lq3eps"
        Me.lq3eps.Size = New System.Drawing.Size(62, 25)
        Me.lq3eps.TabIndex = 132
        Me.lq3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q3eps
        '
        Me.q3eps.BackColor = System.Drawing.Color.MintCream
        Me.q3eps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q3eps.ForeColor = System.Drawing.Color.Black
        Me.q3eps.Location = New System.Drawing.Point(66, 241)
        Me.q3eps.Name = "q3eps"
        Me.q3eps.Size = New System.Drawing.Size(56, 25)
        Me.q3eps.TabIndex = 131
        Me.q3eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hyend
        '
        Me.hyend.AcceptsReturn = True
        Me.hyend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyend.ForeColor = System.Drawing.Color.Black
        Me.hyend.Location = New System.Drawing.Point(203, 288)
        Me.hyend.Name = "hyend"
        Me.hyend.Size = New System.Drawing.Size(51, 22)
        Me.hyend.TabIndex = 130
        Me.hyend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lhyeps
        '
        Me.lhyeps.BackColor = System.Drawing.Color.MintCream
        Me.lhyeps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhyeps.ForeColor = System.Drawing.Color.Black
        Me.lhyeps.Location = New System.Drawing.Point(135, 288)
        Me.lhyeps.Name = "lhyeps"
        Me.lhyeps.Size = New System.Drawing.Size(62, 25)
        Me.lhyeps.TabIndex = 129
        Me.lhyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 334)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "Q1Eps"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 295)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "HyEps"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Full Name"
        '
        'hyeps
        '
        Me.hyeps.BackColor = System.Drawing.Color.MintCream
        Me.hyeps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hyeps.ForeColor = System.Drawing.Color.Black
        Me.hyeps.Location = New System.Drawing.Point(68, 289)
        Me.hyeps.Name = "hyeps"
        Me.hyeps.Size = New System.Drawing.Size(54, 25)
        Me.hyeps.TabIndex = 118
        Me.hyeps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q1end
        '
        Me.q1end.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1end.ForeColor = System.Drawing.Color.Black
        Me.q1end.Location = New System.Drawing.Point(203, 331)
        Me.q1end.Name = "q1end"
        Me.q1end.Size = New System.Drawing.Size(51, 22)
        Me.q1end.TabIndex = 117
        Me.q1end.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lq1eps
        '
        Me.lq1eps.BackColor = System.Drawing.Color.MintCream
        Me.lq1eps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lq1eps.ForeColor = System.Drawing.Color.Black
        Me.lq1eps.Location = New System.Drawing.Point(135, 331)
        Me.lq1eps.Name = "lq1eps"
        Me.lq1eps.Size = New System.Drawing.Size(62, 25)
        Me.lq1eps.TabIndex = 116
        Me.lq1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q1eps
        '
        Me.q1eps.AcceptsReturn = True
        Me.q1eps.BackColor = System.Drawing.Color.MintCream
        Me.q1eps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.q1eps.ForeColor = System.Drawing.Color.Black
        Me.q1eps.Location = New System.Drawing.Point(65, 331)
        Me.q1eps.Name = "q1eps"
        Me.q1eps.Size = New System.Drawing.Size(56, 25)
        Me.q1eps.TabIndex = 115
        Me.q1eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fname
        '
        Me.fname.BackColor = System.Drawing.Color.Ivory
        Me.fname.Location = New System.Drawing.Point(11, 22)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(155, 22)
        Me.fname.TabIndex = 114
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape4})
        Me.ShapeContainer1.Size = New System.Drawing.Size(918, 484)
        Me.ShapeContainer1.TabIndex = 205
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 506
        Me.LineShape1.X2 = 508
        Me.LineShape1.Y1 = 59
        Me.LineShape1.Y2 = 479
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 287
        Me.LineShape4.X2 = 289
        Me.LineShape4.Y1 = 64
        Me.LineShape4.Y2 = 484
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Teal
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(3, 9)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(104, 436)
        Me.ListBox1.TabIndex = 110
        '
        'UpdateCompanyData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1036, 510)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "UpdateCompanyData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UpdateCompanyData"
        Me.TransparencyKey = System.Drawing.SystemColors.Control
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents mfcp As System.Windows.Forms.TextBox
    Friend WithEvents mfmktval As System.Windows.Forms.TextBox
    Friend WithEvents mfunitcp As System.Windows.Forms.TextBox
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents hyeps As System.Windows.Forms.TextBox
    Friend WithEvents q1end As System.Windows.Forms.TextBox
    Friend WithEvents lq1eps As System.Windows.Forms.TextBox
    Friend WithEvents q1eps As System.Windows.Forms.TextBox
    Friend WithEvents fname As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents icashdiv As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents right As System.Windows.Forms.TextBox
    Friend WithEvents stockdiv As System.Windows.Forms.TextBox
    Friend WithEvents cashdiv As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents updbtn1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents script As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents secid As System.Windows.Forms.TextBox
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents agm As System.Windows.Forms.TextBox
    Friend WithEvents frecdt As System.Windows.Forms.TextBox
    Friend WithEvents fdecdt As System.Windows.Forms.TextBox
    Friend WithEvents irecdt As System.Windows.Forms.TextBox
    Friend WithEvents idecdt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rightrecdt As System.Windows.Forms.TextBox
    Friend WithEvents btnupdate As System.Windows.Forms.Button
    Friend WithEvents btneod As System.Windows.Forms.Button
    Friend WithEvents btnarcdata As System.Windows.Forms.Button
    Friend WithEvents mktscan As System.Windows.Forms.Button
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnnews As System.Windows.Forms.Button
    Friend WithEvents chkeq As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker As System.Windows.Forms.TextBox
End Class
