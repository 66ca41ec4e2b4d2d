Partial Class FMTStockChartX
    Inherits System.Windows.Forms.Form

    Public WithEvents cboIndicators As System.Windows.Forms.ComboBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmdIndicator As System.Windows.Forms.Button
    Public WithEvents btndtsave As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
End Class
