<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmtpedia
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
        Me.lvmarket = New System.Windows.Forms.ListView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DBPix1 = New System.Windows.Forms.PictureBox()
        Me.Panel3.SuspendLayout()
        CType(Me.DBPix1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvmarket
        '
        Me.lvmarket.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvmarket.ForeColor = System.Drawing.Color.Black
        Me.lvmarket.FullRowSelect = True
        Me.lvmarket.GridLines = True
        Me.lvmarket.Location = New System.Drawing.Point(12, 12)
        Me.lvmarket.Name = "lvmarket"
        Me.lvmarket.Size = New System.Drawing.Size(1104, 124)
        Me.lvmarket.TabIndex = 88
        Me.lvmarket.UseCompatibleStateImageBehavior = False
        Me.lvmarket.View = System.Windows.Forms.View.Details
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.DBPix1)
        Me.Panel3.Location = New System.Drawing.Point(0, 153)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(821, 277)
        Me.Panel3.TabIndex = 89
        '
        'DBPix1
        '
        Me.DBPix1.Location = New System.Drawing.Point(3, 3)
        Me.DBPix1.Name = "DBPix1"
        Me.DBPix1.Size = New System.Drawing.Size(246, 192)
        Me.DBPix1.TabIndex = 84
        Me.DBPix1.TabStop = False
        '
        'fmtpedia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1140, 495)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lvmarket)
        Me.DoubleBuffered = True
        Me.Name = "fmtpedia"
        Me.Text = "To Know - Market Today 7 Pro © NORRINO 2013"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3.ResumeLayout(False)
        CType(Me.DBPix1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvmarket As System.Windows.Forms.ListView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DBPix1 As System.Windows.Forms.PictureBox
End Class
