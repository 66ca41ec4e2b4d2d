<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShareAnalysis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShareAnalysis))
        Me.lvtrd = New System.Windows.Forms.ListView()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optsecscriptvol = New System.Windows.Forms.RadioButton()
        Me.optsecscripttrd = New System.Windows.Forms.RadioButton()
        Me.optsecscriptval = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optsecvol = New System.Windows.Forms.RadioButton()
        Me.optsectrd = New System.Windows.Forms.RadioButton()
        Me.optsecval = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.optscriptvol = New System.Windows.Forms.RadioButton()
        Me.optscripttrd = New System.Windows.Forms.RadioButton()
        Me.optscriptval = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Opthl = New System.Windows.Forms.RadioButton()
        Me.OptDayTrd = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rdbtn3m = New System.Windows.Forms.RadioButton()
        Me.rdbtn1m = New System.Windows.Forms.RadioButton()
        Me.rdbtn2w = New System.Windows.Forms.RadioButton()
        Me.rdbtn1w = New System.Windows.Forms.RadioButton()
        Me.rdbtn3days = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvtrd
        '
        Me.lvtrd.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvtrd.ForeColor = System.Drawing.Color.Black
        Me.lvtrd.FullRowSelect = True
        Me.lvtrd.GridLines = True
        Me.lvtrd.Location = New System.Drawing.Point(332, 50)
        Me.lvtrd.Name = "lvtrd"
        Me.lvtrd.Size = New System.Drawing.Size(658, 487)
        Me.lvtrd.TabIndex = 37
        Me.lvtrd.UseCompatibleStateImageBehavior = False
        Me.lvtrd.View = System.Windows.Forms.View.Details
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(3, 38)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(115, 499)
        Me.ListBox1.TabIndex = 46
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(3, 11)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(196, 20)
        Me.DateTimePicker1.TabIndex = 47
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(205, 11)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(196, 20)
        Me.DateTimePicker2.TabIndex = 48
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optsecscriptvol)
        Me.GroupBox1.Controls.Add(Me.optsecscripttrd)
        Me.GroupBox1.Controls.Add(Me.optsecscriptval)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(124, 326)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(205, 116)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Company Sector Analysis"
        '
        'optsecscriptvol
        '
        Me.optsecscriptvol.AutoSize = True
        Me.optsecscriptvol.Location = New System.Drawing.Point(13, 78)
        Me.optsecscriptvol.Name = "optsecscriptvol"
        Me.optsecscriptvol.Size = New System.Drawing.Size(118, 19)
        Me.optsecscriptvol.TabIndex = 47
        Me.optsecscriptvol.TabStop = True
        Me.optsecscriptvol.Text = "Show by Volume"
        Me.optsecscriptvol.UseVisualStyleBackColor = True
        '
        'optsecscripttrd
        '
        Me.optsecscripttrd.AutoSize = True
        Me.optsecscripttrd.Location = New System.Drawing.Point(13, 55)
        Me.optsecscripttrd.Name = "optsecscripttrd"
        Me.optsecscripttrd.Size = New System.Drawing.Size(107, 19)
        Me.optsecscripttrd.TabIndex = 46
        Me.optsecscripttrd.TabStop = True
        Me.optsecscripttrd.Text = "Show by Trade"
        Me.optsecscripttrd.UseVisualStyleBackColor = True
        '
        'optsecscriptval
        '
        Me.optsecscriptval.AutoSize = True
        Me.optsecscriptval.Location = New System.Drawing.Point(14, 28)
        Me.optsecscriptval.Name = "optsecscriptval"
        Me.optsecscriptval.Size = New System.Drawing.Size(106, 19)
        Me.optsecscriptval.TabIndex = 45
        Me.optsecscriptval.TabStop = True
        Me.optsecscriptval.Text = "Show by Value"
        Me.optsecscriptval.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optsecvol)
        Me.GroupBox2.Controls.Add(Me.optsectrd)
        Me.GroupBox2.Controls.Add(Me.optsecval)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(127, 223)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(202, 97)
        Me.GroupBox2.TabIndex = 50
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sector Analysis"
        '
        'optsecvol
        '
        Me.optsecvol.AutoSize = True
        Me.optsecvol.Location = New System.Drawing.Point(11, 68)
        Me.optsecvol.Name = "optsecvol"
        Me.optsecvol.Size = New System.Drawing.Size(118, 19)
        Me.optsecvol.TabIndex = 47
        Me.optsecvol.TabStop = True
        Me.optsecvol.Text = "Show by Volume"
        Me.optsecvol.UseVisualStyleBackColor = True
        '
        'optsectrd
        '
        Me.optsectrd.AutoSize = True
        Me.optsectrd.Location = New System.Drawing.Point(11, 43)
        Me.optsectrd.Name = "optsectrd"
        Me.optsectrd.Size = New System.Drawing.Size(107, 19)
        Me.optsectrd.TabIndex = 46
        Me.optsectrd.TabStop = True
        Me.optsectrd.Text = "Show by Trade"
        Me.optsectrd.UseVisualStyleBackColor = True
        '
        'optsecval
        '
        Me.optsecval.AutoSize = True
        Me.optsecval.Location = New System.Drawing.Point(12, 20)
        Me.optsecval.Name = "optsecval"
        Me.optsecval.Size = New System.Drawing.Size(106, 19)
        Me.optsecval.TabIndex = 45
        Me.optsecval.TabStop = True
        Me.optsecval.Text = "Show by Value"
        Me.optsecval.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optscriptvol)
        Me.GroupBox3.Controls.Add(Me.optscripttrd)
        Me.GroupBox3.Controls.Add(Me.optscriptval)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(124, 114)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(205, 103)
        Me.GroupBox3.TabIndex = 51
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Company Analysis"
        '
        'optscriptvol
        '
        Me.optscriptvol.AutoSize = True
        Me.optscriptvol.Location = New System.Drawing.Point(13, 70)
        Me.optscriptvol.Name = "optscriptvol"
        Me.optscriptvol.Size = New System.Drawing.Size(118, 19)
        Me.optscriptvol.TabIndex = 47
        Me.optscriptvol.TabStop = True
        Me.optscriptvol.Text = "Show by Volume"
        Me.optscriptvol.UseVisualStyleBackColor = True
        '
        'optscripttrd
        '
        Me.optscripttrd.AutoSize = True
        Me.optscripttrd.Location = New System.Drawing.Point(13, 45)
        Me.optscripttrd.Name = "optscripttrd"
        Me.optscripttrd.Size = New System.Drawing.Size(107, 19)
        Me.optscripttrd.TabIndex = 46
        Me.optscripttrd.TabStop = True
        Me.optscripttrd.Text = "Show by Trade"
        Me.optscripttrd.UseVisualStyleBackColor = True
        '
        'optscriptval
        '
        Me.optscriptval.AutoSize = True
        Me.optscriptval.Location = New System.Drawing.Point(13, 20)
        Me.optscriptval.Name = "optscriptval"
        Me.optscriptval.Size = New System.Drawing.Size(106, 19)
        Me.optscriptval.TabIndex = 45
        Me.optscriptval.TabStop = True
        Me.optscriptval.Text = "Show by Value"
        Me.optscriptval.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Opthl)
        Me.GroupBox4.Controls.Add(Me.OptDayTrd)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(124, 38)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(202, 70)
        Me.GroupBox4.TabIndex = 52
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sector Trade High/Low"
        '
        'Opthl
        '
        Me.Opthl.AutoSize = True
        Me.Opthl.Location = New System.Drawing.Point(6, 42)
        Me.Opthl.Name = "Opthl"
        Me.Opthl.Size = New System.Drawing.Size(77, 19)
        Me.Opthl.TabIndex = 46
        Me.Opthl.TabStop = True
        Me.Opthl.Text = "High Low"
        Me.Opthl.UseVisualStyleBackColor = True
        '
        'OptDayTrd
        '
        Me.OptDayTrd.AutoSize = True
        Me.OptDayTrd.Location = New System.Drawing.Point(6, 19)
        Me.OptDayTrd.Name = "OptDayTrd"
        Me.OptDayTrd.Size = New System.Drawing.Size(97, 19)
        Me.OptDayTrd.TabIndex = 45
        Me.OptDayTrd.TabStop = True
        Me.OptDayTrd.Text = "Sector Trade"
        Me.OptDayTrd.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rdbtn3m)
        Me.GroupBox5.Controls.Add(Me.rdbtn1m)
        Me.GroupBox5.Controls.Add(Me.rdbtn2w)
        Me.GroupBox5.Controls.Add(Me.rdbtn1w)
        Me.GroupBox5.Controls.Add(Me.rdbtn3days)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(420, -1)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(433, 45)
        Me.GroupBox5.TabIndex = 58
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Trading Days Range"
        '
        'rdbtn3m
        '
        Me.rdbtn3m.AutoSize = True
        Me.rdbtn3m.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtn3m.Location = New System.Drawing.Point(343, 19)
        Me.rdbtn3m.Name = "rdbtn3m"
        Me.rdbtn3m.Size = New System.Drawing.Size(73, 17)
        Me.rdbtn3m.TabIndex = 62
        Me.rdbtn3m.TabStop = True
        Me.rdbtn3m.Text = "3 months"
        Me.rdbtn3m.UseVisualStyleBackColor = True
        '
        'rdbtn1m
        '
        Me.rdbtn1m.AutoSize = True
        Me.rdbtn1m.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtn1m.Location = New System.Drawing.Point(252, 19)
        Me.rdbtn1m.Name = "rdbtn1m"
        Me.rdbtn1m.Size = New System.Drawing.Size(68, 17)
        Me.rdbtn1m.TabIndex = 61
        Me.rdbtn1m.TabStop = True
        Me.rdbtn1m.Text = "1 month"
        Me.rdbtn1m.UseVisualStyleBackColor = True
        '
        'rdbtn2w
        '
        Me.rdbtn2w.AutoSize = True
        Me.rdbtn2w.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtn2w.Location = New System.Drawing.Point(163, 22)
        Me.rdbtn2w.Name = "rdbtn2w"
        Me.rdbtn2w.Size = New System.Drawing.Size(66, 17)
        Me.rdbtn2w.TabIndex = 60
        Me.rdbtn2w.TabStop = True
        Me.rdbtn2w.Text = "2 weeks"
        Me.rdbtn2w.UseVisualStyleBackColor = True
        '
        'rdbtn1w
        '
        Me.rdbtn1w.AutoSize = True
        Me.rdbtn1w.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtn1w.Location = New System.Drawing.Point(83, 22)
        Me.rdbtn1w.Name = "rdbtn1w"
        Me.rdbtn1w.Size = New System.Drawing.Size(63, 17)
        Me.rdbtn1w.TabIndex = 59
        Me.rdbtn1w.TabStop = True
        Me.rdbtn1w.Text = "1 Week"
        Me.rdbtn1w.UseVisualStyleBackColor = True
        '
        'rdbtn3days
        '
        Me.rdbtn3days.AutoSize = True
        Me.rdbtn3days.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtn3days.Location = New System.Drawing.Point(11, 22)
        Me.rdbtn3days.Name = "rdbtn3days"
        Me.rdbtn3days.Size = New System.Drawing.Size(57, 17)
        Me.rdbtn3days.TabIndex = 58
        Me.rdbtn3days.TabStop = True
        Me.rdbtn3days.Text = "3 days"
        Me.rdbtn3days.UseVisualStyleBackColor = True
        '
        'ShareAnalysis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(1188, 609)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.lvtrd)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ShareAnalysis"
        Me.Text = "ShareAnalysis - Market Today 7 Pro © NORRINO 2013"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvtrd As System.Windows.Forms.ListView
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optsecscriptvol As System.Windows.Forms.RadioButton
    Friend WithEvents optsecscripttrd As System.Windows.Forms.RadioButton
    Friend WithEvents optsecscriptval As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optsecvol As System.Windows.Forms.RadioButton
    Friend WithEvents optsectrd As System.Windows.Forms.RadioButton
    Friend WithEvents optsecval As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optscriptvol As System.Windows.Forms.RadioButton
    Friend WithEvents optscripttrd As System.Windows.Forms.RadioButton
    Friend WithEvents optscriptval As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Opthl As System.Windows.Forms.RadioButton
    Friend WithEvents OptDayTrd As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbtn3m As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtn1m As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtn2w As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtn1w As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtn3days As System.Windows.Forms.RadioButton
End Class
