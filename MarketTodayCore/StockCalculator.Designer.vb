<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockCalculator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StockCalculator))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnnpl = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.srt = New System.Windows.Forms.TextBox()
        Me.brt = New System.Windows.Forms.TextBox()
        Me.npl = New System.Windows.Forms.TextBox()
        Me.comm2 = New System.Windows.Forms.TextBox()
        Me.vol2 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optsell = New System.Windows.Forms.RadioButton()
        Me.optbuy = New System.Windows.Forms.RadioButton()
        Me.btnbs = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Rate = New System.Windows.Forms.TextBox()
        Me.netam = New System.Windows.Forms.TextBox()
        Me.comm1 = New System.Windows.Forms.TextBox()
        Me.vol1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmdadjprice = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.stock = New System.Windows.Forms.TextBox()
        Me.adjprice = New System.Windows.Forms.TextBox()
        Me.prevprice = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnnpl)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.srt)
        Me.GroupBox1.Controls.Add(Me.brt)
        Me.GroupBox1.Controls.Add(Me.npl)
        Me.GroupBox1.Controls.Add(Me.comm2)
        Me.GroupBox1.Controls.Add(Me.vol2)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox1.Location = New System.Drawing.Point(302, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(359, 244)
        Me.GroupBox1.TabIndex = 132
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Net Profit Calculation"
        '
        'btnnpl
        '
        Me.btnnpl.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnpl.ForeColor = System.Drawing.Color.Green
        Me.btnnpl.Location = New System.Drawing.Point(260, 123)
        Me.btnnpl.Name = "btnnpl"
        Me.btnnpl.Size = New System.Drawing.Size(76, 40)
        Me.btnnpl.TabIndex = 142
        Me.btnnpl.Text = "Calculate"
        Me.btnnpl.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(262, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 15)
        Me.Label1.TabIndex = 141
        Me.Label1.Text = "Net Profit/Loss"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(199, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 15)
        Me.Label13.TabIndex = 138
        Me.Label13.Text = "Commission"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(100, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 15)
        Me.Label14.TabIndex = 137
        Me.Label14.Text = "Sell Rate"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(100, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 15)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "Buy Rate"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(5, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 15)
        Me.Label17.TabIndex = 135
        Me.Label17.Text = "Volume"
        '
        'srt
        '
        Me.srt.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srt.ForeColor = System.Drawing.Color.LimeGreen
        Me.srt.Location = New System.Drawing.Point(103, 102)
        Me.srt.Name = "srt"
        Me.srt.Size = New System.Drawing.Size(69, 29)
        Me.srt.TabIndex = 134
        Me.srt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'brt
        '
        Me.brt.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.brt.ForeColor = System.Drawing.Color.LimeGreen
        Me.brt.Location = New System.Drawing.Point(103, 44)
        Me.brt.Name = "brt"
        Me.brt.Size = New System.Drawing.Size(69, 29)
        Me.brt.TabIndex = 133
        Me.brt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'npl
        '
        Me.npl.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.npl.ForeColor = System.Drawing.Color.LimeGreen
        Me.npl.Location = New System.Drawing.Point(260, 197)
        Me.npl.Name = "npl"
        Me.npl.Size = New System.Drawing.Size(76, 29)
        Me.npl.TabIndex = 130
        Me.npl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'comm2
        '
        Me.comm2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comm2.ForeColor = System.Drawing.Color.LimeGreen
        Me.comm2.Location = New System.Drawing.Point(202, 76)
        Me.comm2.Name = "comm2"
        Me.comm2.Size = New System.Drawing.Size(62, 29)
        Me.comm2.TabIndex = 129
        Me.comm2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'vol2
        '
        Me.vol2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vol2.ForeColor = System.Drawing.Color.LimeGreen
        Me.vol2.Location = New System.Drawing.Point(6, 76)
        Me.vol2.Name = "vol2"
        Me.vol2.Size = New System.Drawing.Size(71, 29)
        Me.vol2.TabIndex = 128
        Me.vol2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optsell)
        Me.GroupBox2.Controls.Add(Me.optbuy)
        Me.GroupBox2.Controls.Add(Me.btnbs)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Rate)
        Me.GroupBox2.Controls.Add(Me.netam)
        Me.GroupBox2.Controls.Add(Me.comm1)
        Me.GroupBox2.Controls.Add(Me.vol1)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox2.Location = New System.Drawing.Point(5, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(291, 244)
        Me.GroupBox2.TabIndex = 133
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Buy Sell Amount Calculation"
        '
        'optsell
        '
        Me.optsell.AutoSize = True
        Me.optsell.Location = New System.Drawing.Point(209, 44)
        Me.optsell.Name = "optsell"
        Me.optsell.Size = New System.Drawing.Size(43, 17)
        Me.optsell.TabIndex = 144
        Me.optsell.TabStop = True
        Me.optsell.Text = "Sell"
        Me.optsell.UseVisualStyleBackColor = True
        '
        'optbuy
        '
        Me.optbuy.AutoSize = True
        Me.optbuy.Location = New System.Drawing.Point(209, 21)
        Me.optbuy.Name = "optbuy"
        Me.optbuy.Size = New System.Drawing.Size(45, 17)
        Me.optbuy.TabIndex = 143
        Me.optbuy.TabStop = True
        Me.optbuy.Text = "Buy"
        Me.optbuy.UseVisualStyleBackColor = True
        '
        'btnbs
        '
        Me.btnbs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnbs.ForeColor = System.Drawing.Color.Green
        Me.btnbs.Location = New System.Drawing.Point(190, 123)
        Me.btnbs.Name = "btnbs"
        Me.btnbs.Size = New System.Drawing.Size(76, 40)
        Me.btnbs.TabIndex = 142
        Me.btnbs.Text = "Calculate"
        Me.btnbs.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(187, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 15)
        Me.Label5.TabIndex = 141
        Me.Label5.Text = "Net Amount"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(98, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 15)
        Me.Label11.TabIndex = 138
        Me.Label11.Text = "Commission"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(5, 84)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 15)
        Me.Label19.TabIndex = 136
        Me.Label19.Text = "Price"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(5, 32)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 15)
        Me.Label20.TabIndex = 135
        Me.Label20.Text = "Volume"
        '
        'Rate
        '
        Me.Rate.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rate.ForeColor = System.Drawing.Color.LimeGreen
        Me.Rate.Location = New System.Drawing.Point(8, 102)
        Me.Rate.Name = "Rate"
        Me.Rate.Size = New System.Drawing.Size(76, 29)
        Me.Rate.TabIndex = 133
        Me.Rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'netam
        '
        Me.netam.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.netam.ForeColor = System.Drawing.Color.LimeGreen
        Me.netam.Location = New System.Drawing.Point(189, 197)
        Me.netam.Name = "netam"
        Me.netam.Size = New System.Drawing.Size(76, 29)
        Me.netam.TabIndex = 130
        Me.netam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'comm1
        '
        Me.comm1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comm1.ForeColor = System.Drawing.Color.LimeGreen
        Me.comm1.Location = New System.Drawing.Point(101, 76)
        Me.comm1.Name = "comm1"
        Me.comm1.Size = New System.Drawing.Size(62, 29)
        Me.comm1.TabIndex = 129
        Me.comm1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'vol1
        '
        Me.vol1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vol1.ForeColor = System.Drawing.Color.LimeGreen
        Me.vol1.Location = New System.Drawing.Point(6, 50)
        Me.vol1.Name = "vol1"
        Me.vol1.Size = New System.Drawing.Size(78, 29)
        Me.vol1.TabIndex = 128
        Me.vol1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdadjprice)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.stock)
        Me.GroupBox3.Controls.Add(Me.adjprice)
        Me.GroupBox3.Controls.Add(Me.prevprice)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox3.Location = New System.Drawing.Point(667, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(230, 244)
        Me.GroupBox3.TabIndex = 134
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Bonus Adjustment"
        '
        'cmdadjprice
        '
        Me.cmdadjprice.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdadjprice.ForeColor = System.Drawing.Color.Green
        Me.cmdadjprice.Location = New System.Drawing.Point(104, 123)
        Me.cmdadjprice.Name = "cmdadjprice"
        Me.cmdadjprice.Size = New System.Drawing.Size(76, 40)
        Me.cmdadjprice.TabIndex = 142
        Me.cmdadjprice.Text = "Calculate"
        Me.cmdadjprice.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(101, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 15)
        Me.Label2.TabIndex = 141
        Me.Label2.Text = "Adjusted Price"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(5, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 136
        Me.Label4.Text = "Stock"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(5, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 15)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Previous Price"
        '
        'stock
        '
        Me.stock.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stock.ForeColor = System.Drawing.Color.LimeGreen
        Me.stock.Location = New System.Drawing.Point(8, 102)
        Me.stock.Name = "stock"
        Me.stock.Size = New System.Drawing.Size(69, 29)
        Me.stock.TabIndex = 133
        Me.stock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'adjprice
        '
        Me.adjprice.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adjprice.ForeColor = System.Drawing.Color.LimeGreen
        Me.adjprice.Location = New System.Drawing.Point(104, 197)
        Me.adjprice.Name = "adjprice"
        Me.adjprice.Size = New System.Drawing.Size(76, 29)
        Me.adjprice.TabIndex = 130
        Me.adjprice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'prevprice
        '
        Me.prevprice.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prevprice.ForeColor = System.Drawing.Color.LimeGreen
        Me.prevprice.Location = New System.Drawing.Point(6, 44)
        Me.prevprice.Name = "prevprice"
        Me.prevprice.Size = New System.Drawing.Size(71, 29)
        Me.prevprice.TabIndex = 128
        Me.prevprice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StockCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 282)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StockCalculator"
        Me.Text = "Stock Calculator - Market Today 7 Pro © NORRINO 2013"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents srt As System.Windows.Forms.TextBox
    Friend WithEvents brt As System.Windows.Forms.TextBox
    Friend WithEvents npl As System.Windows.Forms.TextBox
    Friend WithEvents comm2 As System.Windows.Forms.TextBox
    Friend WithEvents vol2 As System.Windows.Forms.TextBox
    Friend WithEvents btnnpl As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnbs As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Rate As System.Windows.Forms.TextBox
    Friend WithEvents netam As System.Windows.Forms.TextBox
    Friend WithEvents comm1 As System.Windows.Forms.TextBox
    Friend WithEvents vol1 As System.Windows.Forms.TextBox
    Friend WithEvents optsell As System.Windows.Forms.RadioButton
    Friend WithEvents optbuy As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdadjprice As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents stock As System.Windows.Forms.TextBox
    Friend WithEvents adjprice As System.Windows.Forms.TextBox
    Friend WithEvents prevprice As System.Windows.Forms.TextBox
End Class
