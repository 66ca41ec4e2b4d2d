<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompanyNews
   Inherits System.Windows.Forms.Form

   'Form overrides dispose to clean up the component list.
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing AndAlso components IsNot Nothing Then
         components.Dispose()
      End If
      MyBase.Dispose(disposing)
   End Sub

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompanyNews))
      Me.ListBox2 = New System.Windows.Forms.ListBox()
      Me.Panel1 = New System.Windows.Forms.Panel()
      Me.rtNews = New System.Windows.Forms.RichTextBox()
      Me.lvnews = New System.Windows.Forms.ListView()
      Me.rddividend = New System.Windows.Forms.RadioButton()
      Me.rdfp = New System.Windows.Forms.RadioButton()
      Me.rdstockcredit = New System.Windows.Forms.RadioButton()
      Me.rdrecdt = New System.Windows.Forms.RadioButton()
      Me.rddirbuysell = New System.Windows.Forms.RadioButton()
      Me.rdright = New System.Windows.Forms.RadioButton()
      Me.rdunusual = New System.Windows.Forms.RadioButton()
      Me.rdmisc = New System.Windows.Forms.RadioButton()
      Me.rdsellingagent = New System.Windows.Forms.RadioButton()
      Me.rdcat = New System.Windows.Forms.RadioButton()
      Me.rdpro = New System.Windows.Forms.RadioButton()
      Me.rddisc = New System.Windows.Forms.RadioButton()
      Me.Panel2 = New System.Windows.Forms.Panel()
      Me.rdnews = New System.Windows.Forms.RadioButton()
      Me.cmdnewsdt = New System.Windows.Forms.Button()
      Me.cmdsectorfp = New System.Windows.Forms.Button()
      Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
      Me.cmdsectordiv = New System.Windows.Forms.Button()
      Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
      Me.Label2 = New System.Windows.Forms.Label()
      Me.Label1 = New System.Windows.Forms.Label()
      Me.ListBox1 = New System.Windows.Forms.ListBox()
      Me.Panel1.SuspendLayout()
      Me.Panel2.SuspendLayout()
      Me.SuspendLayout()
      '
      'ListBox2
      '
      Me.ListBox2.BackColor = System.Drawing.Color.White
      Me.ListBox2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ListBox2.ForeColor = System.Drawing.Color.Teal
      Me.ListBox2.FormattingEnabled = True
      Me.ListBox2.ItemHeight = 15
      Me.ListBox2.Location = New System.Drawing.Point(5, 0)
      Me.ListBox2.Name = "ListBox2"
      Me.ListBox2.Size = New System.Drawing.Size(148, 139)
      Me.ListBox2.TabIndex = 87
      '
      'Panel1
      '
      Me.Panel1.BackColor = System.Drawing.Color.White
      Me.Panel1.Controls.Add(Me.rtNews)
      Me.Panel1.Controls.Add(Me.lvnews)
      Me.Panel1.Location = New System.Drawing.Point(156, 174)
      Me.Panel1.Name = "Panel1"
      Me.Panel1.Size = New System.Drawing.Size(786, 375)
      Me.Panel1.TabIndex = 88
      '
      'rtNews
      '
      Me.rtNews.BackColor = System.Drawing.Color.OldLace
      Me.rtNews.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rtNews.Location = New System.Drawing.Point(3, 189)
      Me.rtNews.Name = "rtNews"
      Me.rtNews.Size = New System.Drawing.Size(746, 152)
      Me.rtNews.TabIndex = 88
      Me.rtNews.Text = ""
      '
      'lvnews
      '
      Me.lvnews.BackColor = System.Drawing.Color.White
      Me.lvnews.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lvnews.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
      Me.lvnews.FullRowSelect = True
      Me.lvnews.GridLines = True
      Me.lvnews.Location = New System.Drawing.Point(3, 3)
      Me.lvnews.Name = "lvnews"
      Me.lvnews.Size = New System.Drawing.Size(746, 180)
      Me.lvnews.TabIndex = 87
      Me.lvnews.UseCompatibleStateImageBehavior = False
      Me.lvnews.View = System.Windows.Forms.View.Details
      '
      'rddividend
      '
      Me.rddividend.AutoSize = True
      Me.rddividend.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rddividend.Location = New System.Drawing.Point(3, 3)
      Me.rddividend.Name = "rddividend"
      Me.rddividend.Size = New System.Drawing.Size(75, 19)
      Me.rddividend.TabIndex = 0
      Me.rddividend.TabStop = True
      Me.rddividend.Text = "Dividend"
      Me.rddividend.UseVisualStyleBackColor = True
      '
      'rdfp
      '
      Me.rdfp.AutoSize = True
      Me.rdfp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdfp.Location = New System.Drawing.Point(3, 31)
      Me.rdfp.Name = "rdfp"
      Me.rdfp.Size = New System.Drawing.Size(148, 19)
      Me.rdfp.TabIndex = 1
      Me.rdfp.TabStop = True
      Me.rdfp.Text = "Financial Performance"
      Me.rdfp.UseVisualStyleBackColor = True
      '
      'rdstockcredit
      '
      Me.rdstockcredit.AutoSize = True
      Me.rdstockcredit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdstockcredit.Location = New System.Drawing.Point(3, 59)
      Me.rdstockcredit.Name = "rdstockcredit"
      Me.rdstockcredit.Size = New System.Drawing.Size(161, 19)
      Me.rdstockcredit.TabIndex = 2
      Me.rdstockcredit.TabStop = True
      Me.rdstockcredit.Text = "Stock Dividend Credited"
      Me.rdstockcredit.UseVisualStyleBackColor = True
      '
      'rdrecdt
      '
      Me.rdrecdt.AutoSize = True
      Me.rdrecdt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdrecdt.Location = New System.Drawing.Point(204, 3)
      Me.rdrecdt.Name = "rdrecdt"
      Me.rdrecdt.Size = New System.Drawing.Size(142, 19)
      Me.rdrecdt.TabIndex = 3
      Me.rdrecdt.TabStop = True
      Me.rdrecdt.Text = "Record Date/Trading"
      Me.rdrecdt.UseVisualStyleBackColor = True
      '
      'rddirbuysell
      '
      Me.rddirbuysell.AutoSize = True
      Me.rddirbuysell.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rddirbuysell.Location = New System.Drawing.Point(204, 31)
      Me.rddirbuysell.Name = "rddirbuysell"
      Me.rddirbuysell.Size = New System.Drawing.Size(124, 19)
      Me.rddirbuysell.TabIndex = 4
      Me.rddirbuysell.TabStop = True
      Me.rddirbuysell.Text = "Directors Buy Sell"
      Me.rddirbuysell.UseVisualStyleBackColor = True
      '
      'rdright
      '
      Me.rdright.AutoSize = True
      Me.rdright.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdright.Location = New System.Drawing.Point(204, 59)
      Me.rdright.Name = "rdright"
      Me.rdright.Size = New System.Drawing.Size(95, 19)
      Me.rdright.TabIndex = 5
      Me.rdright.TabStop = True
      Me.rdright.Text = "Right Shares"
      Me.rdright.UseVisualStyleBackColor = True
      '
      'rdunusual
      '
      Me.rdunusual.AutoSize = True
      Me.rdunusual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdunusual.Location = New System.Drawing.Point(364, 3)
      Me.rdunusual.Name = "rdunusual"
      Me.rdunusual.Size = New System.Drawing.Size(129, 19)
      Me.rdunusual.TabIndex = 6
      Me.rdunusual.TabStop = True
      Me.rdunusual.Text = "Unusual Price Hike"
      Me.rdunusual.UseVisualStyleBackColor = True
      '
      'rdmisc
      '
      Me.rdmisc.AutoSize = True
      Me.rdmisc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdmisc.Location = New System.Drawing.Point(364, 31)
      Me.rdmisc.Name = "rdmisc"
      Me.rdmisc.Size = New System.Drawing.Size(102, 19)
      Me.rdmisc.TabIndex = 7
      Me.rdmisc.TabStop = True
      Me.rdmisc.Text = "Miscellaneous"
      Me.rdmisc.UseVisualStyleBackColor = True
      '
      'rdsellingagent
      '
      Me.rdsellingagent.AutoSize = True
      Me.rdsellingagent.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdsellingagent.Location = New System.Drawing.Point(364, 59)
      Me.rdsellingagent.Name = "rdsellingagent"
      Me.rdsellingagent.Size = New System.Drawing.Size(141, 19)
      Me.rdsellingagent.TabIndex = 8
      Me.rdsellingagent.TabStop = True
      Me.rdsellingagent.Text = "Selling Agent Report"
      Me.rdsellingagent.UseVisualStyleBackColor = True
      '
      'rdcat
      '
      Me.rdcat.AutoSize = True
      Me.rdcat.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdcat.Location = New System.Drawing.Point(535, 3)
      Me.rdcat.Name = "rdcat"
      Me.rdcat.Size = New System.Drawing.Size(212, 19)
      Me.rdcat.TabIndex = 9
      Me.rdcat.TabStop = True
      Me.rdcat.Text = "Category/Face Value/AUC Change"
      Me.rdcat.UseVisualStyleBackColor = True
      '
      'rdpro
      '
      Me.rdpro.AutoSize = True
      Me.rdpro.BackColor = System.Drawing.Color.Snow
      Me.rdpro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdpro.Location = New System.Drawing.Point(535, 31)
      Me.rdpro.Name = "rdpro"
      Me.rdpro.Size = New System.Drawing.Size(70, 19)
      Me.rdpro.TabIndex = 10
      Me.rdpro.TabStop = True
      Me.rdpro.Text = "Projects"
      Me.rdpro.UseVisualStyleBackColor = False
      '
      'rddisc
      '
      Me.rddisc.AutoSize = True
      Me.rddisc.BackColor = System.Drawing.Color.Snow
      Me.rddisc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rddisc.Location = New System.Drawing.Point(535, 59)
      Me.rddisc.Name = "rddisc"
      Me.rddisc.Size = New System.Drawing.Size(82, 19)
      Me.rddisc.TabIndex = 11
      Me.rddisc.TabStop = True
      Me.rddisc.Text = "Disclosure"
      Me.rddisc.UseVisualStyleBackColor = False
      '
      'Panel2
      '
      Me.Panel2.BackColor = System.Drawing.Color.Snow
      Me.Panel2.Controls.Add(Me.rdnews)
      Me.Panel2.Controls.Add(Me.cmdnewsdt)
      Me.Panel2.Controls.Add(Me.cmdsectorfp)
      Me.Panel2.Controls.Add(Me.DateTimePicker1)
      Me.Panel2.Controls.Add(Me.cmdsectordiv)
      Me.Panel2.Controls.Add(Me.DateTimePicker2)
      Me.Panel2.Controls.Add(Me.Label2)
      Me.Panel2.Controls.Add(Me.Label1)
      Me.Panel2.Controls.Add(Me.rddisc)
      Me.Panel2.Controls.Add(Me.rdpro)
      Me.Panel2.Controls.Add(Me.rdcat)
      Me.Panel2.Controls.Add(Me.rdsellingagent)
      Me.Panel2.Controls.Add(Me.rdmisc)
      Me.Panel2.Controls.Add(Me.rdunusual)
      Me.Panel2.Controls.Add(Me.rdright)
      Me.Panel2.Controls.Add(Me.rddirbuysell)
      Me.Panel2.Controls.Add(Me.rdrecdt)
      Me.Panel2.Controls.Add(Me.rdstockcredit)
      Me.Panel2.Controls.Add(Me.rdfp)
      Me.Panel2.Controls.Add(Me.rddividend)
      Me.Panel2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Panel2.Location = New System.Drawing.Point(156, 0)
      Me.Panel2.Name = "Panel2"
      Me.Panel2.Size = New System.Drawing.Size(786, 171)
      Me.Panel2.TabIndex = 86
      '
      'rdnews
      '
      Me.rdnews.AutoSize = True
      Me.rdnews.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.rdnews.Location = New System.Drawing.Point(628, 31)
      Me.rdnews.Name = "rdnews"
      Me.rdnews.Size = New System.Drawing.Size(73, 19)
      Me.rdnews.TabIndex = 0
      Me.rdnews.TabStop = True
      Me.rdnews.Text = "All News"
      Me.rdnews.UseVisualStyleBackColor = True
      '
      'cmdnewsdt
      '
      Me.cmdnewsdt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdnewsdt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.cmdnewsdt.Location = New System.Drawing.Point(311, 87)
      Me.cmdnewsdt.Name = "cmdnewsdt"
      Me.cmdnewsdt.Size = New System.Drawing.Size(127, 42)
      Me.cmdnewsdt.TabIndex = 171
      Me.cmdnewsdt.Text = "Show News by Date"
      Me.cmdnewsdt.UseVisualStyleBackColor = True
      '
      'cmdsectorfp
      '
      Me.cmdsectorfp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdsectorfp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.cmdsectorfp.Location = New System.Drawing.Point(152, 87)
      Me.cmdsectorfp.Name = "cmdsectorfp"
      Me.cmdsectorfp.Size = New System.Drawing.Size(153, 42)
      Me.cmdsectorfp.TabIndex = 170
      Me.cmdsectorfp.Text = "Show Financial Performance by Sector"
      Me.cmdsectorfp.UseVisualStyleBackColor = True
      '
      'DateTimePicker1
      '
      Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
      Me.DateTimePicker1.Location = New System.Drawing.Point(444, 107)
      Me.DateTimePicker1.Name = "DateTimePicker1"
      Me.DateTimePicker1.Size = New System.Drawing.Size(86, 22)
      Me.DateTimePicker1.TabIndex = 165
      Me.DateTimePicker1.Value = New Date(2007, 1, 1, 0, 0, 0, 0)
      '
      'cmdsectordiv
      '
      Me.cmdsectordiv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdsectordiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.cmdsectordiv.Location = New System.Drawing.Point(3, 87)
      Me.cmdsectordiv.Name = "cmdsectordiv"
      Me.cmdsectordiv.Size = New System.Drawing.Size(143, 42)
      Me.cmdsectordiv.TabIndex = 169
      Me.cmdsectordiv.Text = "Show Dividend by Sector"
      Me.cmdsectordiv.UseVisualStyleBackColor = True
      '
      'DateTimePicker2
      '
      Me.DateTimePicker2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
      Me.DateTimePicker2.Location = New System.Drawing.Point(552, 107)
      Me.DateTimePicker2.Name = "DateTimePicker2"
      Me.DateTimePicker2.Size = New System.Drawing.Size(88, 22)
      Me.DateTimePicker2.TabIndex = 166
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.BackColor = System.Drawing.Color.Snow
      Me.Label2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.ForeColor = System.Drawing.Color.MediumAquamarine
      Me.Label2.Location = New System.Drawing.Point(549, 91)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(48, 13)
      Me.Label2.TabIndex = 168
      Me.Label2.Text = "End Date"
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.BackColor = System.Drawing.Color.Snow
      Me.Label1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.ForeColor = System.Drawing.Color.MediumAquamarine
      Me.Label1.Location = New System.Drawing.Point(441, 91)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(77, 13)
      Me.Label1.TabIndex = 167
      Me.Label1.Text = "Beginning Date"
      '
      'ListBox1
      '
      Me.ListBox1.BackColor = System.Drawing.Color.White
      Me.ListBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ListBox1.ForeColor = System.Drawing.Color.Black
      Me.ListBox1.FormattingEnabled = True
      Me.ListBox1.ItemHeight = 15
      Me.ListBox1.Location = New System.Drawing.Point(2, 162)
      Me.ListBox1.Name = "ListBox1"
      Me.ListBox1.Size = New System.Drawing.Size(148, 274)
      Me.ListBox1.TabIndex = 90
      '
      'CompanyNews
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.Snow
      Me.ClientSize = New System.Drawing.Size(963, 606)
      Me.Controls.Add(Me.ListBox1)
      Me.Controls.Add(Me.Panel1)
      Me.Controls.Add(Me.ListBox2)
      Me.Controls.Add(Me.Panel2)
      Me.DoubleBuffered = True
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Name = "CompanyNews"
      Me.Text = "Company News - Market Today 7 Pro © NORRINO 2013"
      Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
      Me.Panel1.ResumeLayout(False)
      Me.Panel2.ResumeLayout(False)
      Me.Panel2.PerformLayout()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
   Friend WithEvents Panel1 As System.Windows.Forms.Panel
   Friend WithEvents rtNews As System.Windows.Forms.RichTextBox
   Friend WithEvents lvnews As System.Windows.Forms.ListView
   Friend WithEvents rddividend As System.Windows.Forms.RadioButton
   Friend WithEvents rdfp As System.Windows.Forms.RadioButton
   Friend WithEvents rdstockcredit As System.Windows.Forms.RadioButton
   Friend WithEvents rdrecdt As System.Windows.Forms.RadioButton
   Friend WithEvents rddirbuysell As System.Windows.Forms.RadioButton
   Friend WithEvents rdright As System.Windows.Forms.RadioButton
   Friend WithEvents rdunusual As System.Windows.Forms.RadioButton
   Friend WithEvents rdmisc As System.Windows.Forms.RadioButton
   Friend WithEvents rdsellingagent As System.Windows.Forms.RadioButton
   Friend WithEvents rdcat As System.Windows.Forms.RadioButton
   Friend WithEvents rdpro As System.Windows.Forms.RadioButton
   Friend WithEvents rddisc As System.Windows.Forms.RadioButton
   Friend WithEvents Panel2 As System.Windows.Forms.Panel
   Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
   Friend WithEvents cmdnewsdt As System.Windows.Forms.Button
   Friend WithEvents cmdsectorfp As System.Windows.Forms.Button
   Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
   Friend WithEvents cmdsectordiv As System.Windows.Forms.Button
   Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents rdnews As System.Windows.Forms.RadioButton
End Class
