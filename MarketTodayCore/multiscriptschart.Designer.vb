<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class multiscriptschart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(multiscriptschart))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StockChartX6 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.StockChartX5 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.StockChartX4 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.StockChartX3 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.StockChartX2 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.StockChartX1 = New AxSTOCKCHARTXLib.AxStockChartX()
        Me.Listbox1 = New System.Windows.Forms.ComboBox()
        Me.Listbox2 = New System.Windows.Forms.ComboBox()
        Me.Listbox3 = New System.Windows.Forms.ComboBox()
        Me.Listbox4 = New System.Windows.Forms.ComboBox()
        Me.Listbox5 = New System.Windows.Forms.ComboBox()
        Me.Listbox6 = New System.Windows.Forms.ComboBox()
        Me.btUpdate = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Panel1.SuspendLayout()
        CType(Me.StockChartX6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockChartX5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockChartX4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockChartX3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StockChartX6)
        Me.Panel1.Controls.Add(Me.StockChartX5)
        Me.Panel1.Controls.Add(Me.StockChartX4)
        Me.Panel1.Controls.Add(Me.StockChartX3)
        Me.Panel1.Controls.Add(Me.StockChartX2)
        Me.Panel1.Controls.Add(Me.StockChartX1)
        Me.Panel1.Location = New System.Drawing.Point(94, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1169, 500)
        Me.Panel1.TabIndex = 29
        '
        'StockChartX6
        '
        Me.StockChartX6.Enabled = True
        Me.StockChartX6.Location = New System.Drawing.Point(704, 166)
        Me.StockChartX6.Name = "StockChartX6"
        Me.StockChartX6.OcxState = CType(resources.GetObject("StockChartX6.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX6.Size = New System.Drawing.Size(366, 130)
        Me.StockChartX6.TabIndex = 32
        '
        'StockChartX5
        '
        Me.StockChartX5.Enabled = True
        Me.StockChartX5.Location = New System.Drawing.Point(704, 18)
        Me.StockChartX5.Name = "StockChartX5"
        Me.StockChartX5.OcxState = CType(resources.GetObject("StockChartX5.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX5.Size = New System.Drawing.Size(366, 142)
        Me.StockChartX5.TabIndex = 31
        '
        'StockChartX4
        '
        Me.StockChartX4.Enabled = True
        Me.StockChartX4.Location = New System.Drawing.Point(343, 166)
        Me.StockChartX4.Name = "StockChartX4"
        Me.StockChartX4.OcxState = CType(resources.GetObject("StockChartX4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX4.Size = New System.Drawing.Size(355, 130)
        Me.StockChartX4.TabIndex = 30
        '
        'StockChartX3
        '
        Me.StockChartX3.Enabled = True
        Me.StockChartX3.Location = New System.Drawing.Point(343, 18)
        Me.StockChartX3.Name = "StockChartX3"
        Me.StockChartX3.OcxState = CType(resources.GetObject("StockChartX3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX3.Size = New System.Drawing.Size(355, 142)
        Me.StockChartX3.TabIndex = 29
        '
        'StockChartX2
        '
        Me.StockChartX2.Enabled = True
        Me.StockChartX2.Location = New System.Drawing.Point(22, 166)
        Me.StockChartX2.Name = "StockChartX2"
        Me.StockChartX2.OcxState = CType(resources.GetObject("StockChartX2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX2.Size = New System.Drawing.Size(365, 130)
        Me.StockChartX2.TabIndex = 28
        '
        'StockChartX1
        '
        Me.StockChartX1.Enabled = True
        Me.StockChartX1.Location = New System.Drawing.Point(22, 18)
        Me.StockChartX1.Name = "StockChartX1"
        Me.StockChartX1.OcxState = CType(resources.GetObject("StockChartX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StockChartX1.Size = New System.Drawing.Size(365, 142)
        Me.StockChartX1.TabIndex = 27
        '
        'Listbox1
        '
        Me.Listbox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Listbox1.Location = New System.Drawing.Point(3, 12)
        Me.Listbox1.Name = "Listbox1"
        Me.Listbox1.Size = New System.Drawing.Size(85, 21)
        Me.Listbox1.TabIndex = 34
        '
        'Listbox2
        '
        Me.Listbox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Listbox2.Location = New System.Drawing.Point(3, 39)
        Me.Listbox2.Name = "Listbox2"
        Me.Listbox2.Size = New System.Drawing.Size(85, 21)
        Me.Listbox2.TabIndex = 35
        '
        'Listbox3
        '
        Me.Listbox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Listbox3.Location = New System.Drawing.Point(3, 66)
        Me.Listbox3.Name = "Listbox3"
        Me.Listbox3.Size = New System.Drawing.Size(85, 21)
        Me.Listbox3.TabIndex = 36
        '
        'Listbox4
        '
        Me.Listbox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Listbox4.Location = New System.Drawing.Point(3, 93)
        Me.Listbox4.Name = "Listbox4"
        Me.Listbox4.Size = New System.Drawing.Size(85, 21)
        Me.Listbox4.TabIndex = 37
        '
        'Listbox5
        '
        Me.Listbox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Listbox5.Location = New System.Drawing.Point(3, 120)
        Me.Listbox5.Name = "Listbox5"
        Me.Listbox5.Size = New System.Drawing.Size(85, 21)
        Me.Listbox5.TabIndex = 38
        '
        'Listbox6
        '
        Me.Listbox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Listbox6.Location = New System.Drawing.Point(3, 151)
        Me.Listbox6.Name = "Listbox6"
        Me.Listbox6.Size = New System.Drawing.Size(85, 21)
        Me.Listbox6.TabIndex = 39
        '
        'btUpdate
        '
        Me.btUpdate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btUpdate.ForeColor = System.Drawing.Color.Olive
        Me.btUpdate.Location = New System.Drawing.Point(3, 216)
        Me.btUpdate.Name = "btUpdate"
        Me.btUpdate.Size = New System.Drawing.Size(85, 39)
        Me.btUpdate.TabIndex = 40
        Me.btUpdate.Text = "Save Settings"
        Me.btUpdate.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(3, 178)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(80, 22)
        Me.DateTimePicker1.TabIndex = 152
        Me.DateTimePicker1.Value = New Date(2010, 1, 1, 0, 0, 0, 0)
        '
        'multiscriptschart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1275, 524)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.btUpdate)
        Me.Controls.Add(Me.Listbox6)
        Me.Controls.Add(Me.Listbox5)
        Me.Controls.Add(Me.Listbox4)
        Me.Controls.Add(Me.Listbox3)
        Me.Controls.Add(Me.Listbox2)
        Me.Controls.Add(Me.Listbox1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "multiscriptschart"
        Me.Text = "Multi Scripts Chart - Market Today 7 Pro © NORRINO 2013"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        CType(Me.StockChartX6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockChartX5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockChartX4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockChartX3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockChartX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockChartX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents StockChartX6 As AxSTOCKCHARTXLib.AxStockChartX
    Public WithEvents StockChartX5 As AxSTOCKCHARTXLib.AxStockChartX
    Public WithEvents StockChartX4 As AxSTOCKCHARTXLib.AxStockChartX
    Public WithEvents StockChartX3 As AxSTOCKCHARTXLib.AxStockChartX
    Public WithEvents StockChartX2 As AxSTOCKCHARTXLib.AxStockChartX
    Public WithEvents StockChartX1 As AxSTOCKCHARTXLib.AxStockChartX
    Friend WithEvents btUpdate As System.Windows.Forms.Button
    Public WithEvents Listbox6 As System.Windows.Forms.ComboBox
    Public WithEvents Listbox1 As System.Windows.Forms.ComboBox
    Public WithEvents Listbox2 As System.Windows.Forms.ComboBox
    Public WithEvents Listbox3 As System.Windows.Forms.ComboBox
    Public WithEvents Listbox4 As System.Windows.Forms.ComboBox
    Public WithEvents Listbox5 As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker1 As DateTimePicker
End Class
