<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pricedata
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pricedata))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.lvpricedata = New System.Windows.Forms.ListView()
        Me.pricedata1998 = New System.Windows.Forms.RadioButton()
        Me.pricedata1999 = New System.Windows.Forms.RadioButton()
        Me.pricedata2000 = New System.Windows.Forms.RadioButton()
        Me.pricedata2001 = New System.Windows.Forms.RadioButton()
        Me.pricedata2002 = New System.Windows.Forms.RadioButton()
        Me.pricedata2003 = New System.Windows.Forms.RadioButton()
        Me.pricedata2005 = New System.Windows.Forms.RadioButton()
        Me.pricedata2006 = New System.Windows.Forms.RadioButton()
        Me.pricedata2007 = New System.Windows.Forms.RadioButton()
        Me.pricedata2008 = New System.Windows.Forms.RadioButton()
        Me.pricedata2004 = New System.Windows.Forms.RadioButton()
        Me.pricedata2009 = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(12, 12)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(142, 454)
        Me.ListBox1.TabIndex = 0
        '
        'lvpricedata
        '
        Me.lvpricedata.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvpricedata.ForeColor = System.Drawing.Color.SeaGreen
        Me.lvpricedata.FullRowSelect = True
        Me.lvpricedata.GridLines = True
        Me.lvpricedata.Location = New System.Drawing.Point(160, 158)
        Me.lvpricedata.Name = "lvpricedata"
        Me.lvpricedata.Size = New System.Drawing.Size(769, 324)
        Me.lvpricedata.TabIndex = 37
        Me.lvpricedata.UseCompatibleStateImageBehavior = False
        Me.lvpricedata.View = System.Windows.Forms.View.Details
        '
        'pricedata1998
        '
        Me.pricedata1998.AutoSize = True
        Me.pricedata1998.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata1998.Location = New System.Drawing.Point(374, 135)
        Me.pricedata1998.Name = "pricedata1998"
        Me.pricedata1998.Size = New System.Drawing.Size(131, 17)
        Me.pricedata1998.TabIndex = 38
        Me.pricedata1998.TabStop = True
        Me.pricedata1998.Text = "View Price Data 1998"
        Me.pricedata1998.UseVisualStyleBackColor = True
        '
        'pricedata1999
        '
        Me.pricedata1999.AutoSize = True
        Me.pricedata1999.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata1999.Location = New System.Drawing.Point(374, 110)
        Me.pricedata1999.Name = "pricedata1999"
        Me.pricedata1999.Size = New System.Drawing.Size(131, 17)
        Me.pricedata1999.TabIndex = 39
        Me.pricedata1999.TabStop = True
        Me.pricedata1999.Text = "View Price Data 1999"
        Me.pricedata1999.UseVisualStyleBackColor = True
        '
        'pricedata2000
        '
        Me.pricedata2000.AutoSize = True
        Me.pricedata2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2000.Location = New System.Drawing.Point(374, 85)
        Me.pricedata2000.Name = "pricedata2000"
        Me.pricedata2000.Size = New System.Drawing.Size(131, 17)
        Me.pricedata2000.TabIndex = 40
        Me.pricedata2000.TabStop = True
        Me.pricedata2000.Text = "View Price Data 2000"
        Me.pricedata2000.UseVisualStyleBackColor = True
        '
        'pricedata2001
        '
        Me.pricedata2001.AutoSize = True
        Me.pricedata2001.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2001.Location = New System.Drawing.Point(374, 60)
        Me.pricedata2001.Name = "pricedata2001"
        Me.pricedata2001.Size = New System.Drawing.Size(131, 17)
        Me.pricedata2001.TabIndex = 41
        Me.pricedata2001.TabStop = True
        Me.pricedata2001.Text = "View Price Data 2001"
        Me.pricedata2001.UseVisualStyleBackColor = True
        '
        'pricedata2002
        '
        Me.pricedata2002.AutoSize = True
        Me.pricedata2002.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2002.Location = New System.Drawing.Point(374, 35)
        Me.pricedata2002.Name = "pricedata2002"
        Me.pricedata2002.Size = New System.Drawing.Size(131, 17)
        Me.pricedata2002.TabIndex = 42
        Me.pricedata2002.TabStop = True
        Me.pricedata2002.Text = "View Price Data 2002"
        Me.pricedata2002.UseVisualStyleBackColor = True
        '
        'pricedata2003
        '
        Me.pricedata2003.AutoSize = True
        Me.pricedata2003.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2003.Location = New System.Drawing.Point(374, 12)
        Me.pricedata2003.Name = "pricedata2003"
        Me.pricedata2003.Size = New System.Drawing.Size(131, 17)
        Me.pricedata2003.TabIndex = 43
        Me.pricedata2003.TabStop = True
        Me.pricedata2003.Text = "View Price Data 2003"
        Me.pricedata2003.UseVisualStyleBackColor = True
        '
        'pricedata2005
        '
        Me.pricedata2005.AutoSize = True
        Me.pricedata2005.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2005.Location = New System.Drawing.Point(172, 110)
        Me.pricedata2005.Name = "pricedata2005"
        Me.pricedata2005.Size = New System.Drawing.Size(131, 17)
        Me.pricedata2005.TabIndex = 45
        Me.pricedata2005.TabStop = True
        Me.pricedata2005.Text = "View Price Data 2005"
        Me.pricedata2005.UseVisualStyleBackColor = True
        '
        'pricedata2006
        '
        Me.pricedata2006.AutoSize = True
        Me.pricedata2006.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2006.Location = New System.Drawing.Point(172, 85)
        Me.pricedata2006.Name = "pricedata2006"
        Me.pricedata2006.Size = New System.Drawing.Size(131, 17)
        Me.pricedata2006.TabIndex = 46
        Me.pricedata2006.TabStop = True
        Me.pricedata2006.Text = "View Price Data 2006"
        Me.pricedata2006.UseVisualStyleBackColor = True
        '
        'pricedata2007
        '
        Me.pricedata2007.AutoSize = True
        Me.pricedata2007.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2007.Location = New System.Drawing.Point(172, 60)
        Me.pricedata2007.Name = "pricedata2007"
        Me.pricedata2007.Size = New System.Drawing.Size(131, 17)
        Me.pricedata2007.TabIndex = 47
        Me.pricedata2007.TabStop = True
        Me.pricedata2007.Text = "View Price Data 2007"
        Me.pricedata2007.UseVisualStyleBackColor = True
        '
        'pricedata2008
        '
        Me.pricedata2008.AutoSize = True
        Me.pricedata2008.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2008.Location = New System.Drawing.Point(172, 35)
        Me.pricedata2008.Name = "pricedata2008"
        Me.pricedata2008.Size = New System.Drawing.Size(131, 17)
        Me.pricedata2008.TabIndex = 48
        Me.pricedata2008.TabStop = True
        Me.pricedata2008.Text = "View Price Data 2008"
        Me.pricedata2008.UseVisualStyleBackColor = True
        '
        'pricedata2004
        '
        Me.pricedata2004.AutoSize = True
        Me.pricedata2004.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2004.Location = New System.Drawing.Point(172, 135)
        Me.pricedata2004.Name = "pricedata2004"
        Me.pricedata2004.Size = New System.Drawing.Size(131, 17)
        Me.pricedata2004.TabIndex = 49
        Me.pricedata2004.TabStop = True
        Me.pricedata2004.Text = "View Price Data 2004"
        Me.pricedata2004.UseVisualStyleBackColor = True
        '
        'pricedata2009
        '
        Me.pricedata2009.AutoSize = True
        Me.pricedata2009.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricedata2009.Location = New System.Drawing.Point(172, 12)
        Me.pricedata2009.Name = "pricedata2009"
        Me.pricedata2009.Size = New System.Drawing.Size(174, 17)
        Me.pricedata2009.TabIndex = 50
        Me.pricedata2009.TabStop = True
        Me.pricedata2009.Text = "View Price Data 2009-Current"
        Me.pricedata2009.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(545, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(187, 22)
        Me.DateTimePicker1.TabIndex = 149
        Me.DateTimePicker1.Value = New Date(2010, 1, 1, 0, 0, 0, 0)
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Location = New System.Drawing.Point(545, 37)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(187, 22)
        Me.DateTimePicker2.TabIndex = 150
        '
        'pricedata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 606)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.pricedata2009)
        Me.Controls.Add(Me.pricedata2004)
        Me.Controls.Add(Me.pricedata2008)
        Me.Controls.Add(Me.pricedata2007)
        Me.Controls.Add(Me.pricedata2006)
        Me.Controls.Add(Me.pricedata2005)
        Me.Controls.Add(Me.pricedata2003)
        Me.Controls.Add(Me.pricedata2002)
        Me.Controls.Add(Me.pricedata2001)
        Me.Controls.Add(Me.pricedata2000)
        Me.Controls.Add(Me.pricedata1999)
        Me.Controls.Add(Me.pricedata1998)
        Me.Controls.Add(Me.lvpricedata)
        Me.Controls.Add(Me.ListBox1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "pricedata"
        Me.Text = "Price Data Archive - Market Today 7 Pro © NORRINO 2013"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents lvpricedata As System.Windows.Forms.ListView
    Friend WithEvents pricedata1998 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata1999 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2000 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2001 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2002 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2003 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2005 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2006 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2007 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2008 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2004 As System.Windows.Forms.RadioButton
    Friend WithEvents pricedata2009 As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
End Class
