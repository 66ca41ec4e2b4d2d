<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartwNews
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChartwNews))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lvnews = New System.Windows.Forms.ListView()
        Me.rtNews = New System.Windows.Forms.RichTextBox()
        Me.StockChartX1 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox3.SuspendLayout()
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.Location = New System.Drawing.Point(18, 12)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(149, 210)
        Me.ListBox1.TabIndex = 85
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lvnews)
        Me.GroupBox3.Controls.Add(Me.rtNews)
        Me.GroupBox3.Location = New System.Drawing.Point(179, 275)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(524, 160)
        Me.GroupBox3.TabIndex = 146
        Me.GroupBox3.TabStop = False
        '
        'lvnews
        '
        Me.lvnews.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvnews.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvnews.ForeColor = System.Drawing.Color.Black
        Me.lvnews.FullRowSelect = True
        Me.lvnews.GridLines = True
        Me.lvnews.Location = New System.Drawing.Point(6, 10)
        Me.lvnews.Name = "lvnews"
        Me.lvnews.Size = New System.Drawing.Size(225, 134)
        Me.lvnews.TabIndex = 150
        Me.lvnews.UseCompatibleStateImageBehavior = False
        Me.lvnews.View = System.Windows.Forms.View.Details
        '
        'rtNews
        '
        Me.rtNews.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtNews.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtNews.Location = New System.Drawing.Point(237, 19)
        Me.rtNews.Name = "rtNews"
        Me.rtNews.Size = New System.Drawing.Size(273, 125)
        Me.rtNews.TabIndex = 149
        Me.rtNews.Text = ""
        '
        'StockChartX1
        '
        Me.StockChartX1.Enabled = True
        Me.StockChartX1.Location = New System.Drawing.Point(184, 12)
        Me.StockChartX1.Name = "StockChartX1"
        Me.StockChartX1.OcxState = CType(resources.GetObject("StockChartX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX1.Size = New System.Drawing.Size(519, 257)
        Me.StockChartX1.TabIndex = 145
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(277, 12)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(86, 22)
        Me.DateTimePicker2.TabIndex = 150
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(185, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(86, 22)
        Me.DateTimePicker1.TabIndex = 149
        Me.DateTimePicker1.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        '
        'ChartwNews
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1101, 481)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.StockChartX1)
        Me.Controls.Add(Me.ListBox1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ChartwNews"
        Me.Text = "News & Chart - Market Today 7 Pro © NORRINO 2013"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lvnews As System.Windows.Forms.ListView
    Friend WithEvents rtNews As System.Windows.Forms.RichTextBox
    Public WithEvents StockChartX1 As AxSTOCKCHARTXLib.AxStockChartX
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
End Class
