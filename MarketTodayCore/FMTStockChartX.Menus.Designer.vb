Partial Friend Class FMTStockChartX
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuAddFileBmp As System.Windows.Forms.MenuItem
    Public WithEvents mnuAddText As System.Windows.Forms.MenuItem
    Public WithEvents mnuDrawing As System.Windows.Forms.MenuItem
    Public WithEvents mnuForeColor As System.Windows.Forms.MenuItem
    Public WithEvents mnuBackColor As System.Windows.Forms.MenuItem
    Public WithEvents mnuGridColor As System.Windows.Forms.MenuItem
    Public WithEvents mnuUpColor As System.Windows.Forms.MenuItem
    Public WithEvents mnuDownColor As System.Windows.Forms.MenuItem
    Public WithEvents mnuSeriesColor As System.Windows.Forms.MenuItem
    Public WithEvents mnuBarColor As System.Windows.Forms.MenuItem
    Public WithEvents mnuColors As System.Windows.Forms.MenuItem
    Public WithEvents mnuWickWidth As System.Windows.Forms.MenuItem
    Public WithEvents mnuThreeD As System.Windows.Forms.MenuItem
    Public WithEvents _mnuBarStyle_0 As System.Windows.Forms.MenuItem
    Public WithEvents _mnuBarStyle_1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuBarStyles As System.Windows.Forms.MenuItem
    Public WithEvents mnuWideCandles As System.Windows.Forms.MenuItem
    Public WithEvents mnuDarvasBoxes As System.Windows.Forms.MenuItem
    Public WithEvents mnuStyles As System.Windows.Forms.MenuItem
    Public WithEvents mnuGetMax As System.Windows.Forms.MenuItem
    Public WithEvents mnuGetMin As System.Windows.Forms.MenuItem
    Public WithEvents s5 As System.Windows.Forms.MenuItem
    Public WithEvents mnuGetSeriesValue As System.Windows.Forms.MenuItem
    Public WithEvents mnuSetValue As System.Windows.Forms.MenuItem
    Public WithEvents s6 As System.Windows.Forms.MenuItem
    Public WithEvents mnuIndicatorValue As System.Windows.Forms.MenuItem
    Public WithEvents mnuData As System.Windows.Forms.MenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Public WithEvents s7 As System.Windows.Forms.MenuItem
    Public WithEvents mnuContents As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Public WithEvents picControls As System.Windows.Forms.Panel
    Public WithEvents cmdAddNew As System.Windows.Forms.Button
End Class
