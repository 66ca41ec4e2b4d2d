Imports STOCKCHARTXLib

Partial Class FMTStockChartX
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdZoomIn As System.Windows.Forms.Button
    Public WithEvents cmdZoomOut As System.Windows.Forms.Button
    Public WithEvents cmdUserZoom As System.Windows.Forms.Button
    Public WithEvents cmdUnZoom As System.Windows.Forms.Button
    Public WithEvents cboPriceStyles As System.Windows.Forms.ComboBox
    Public WithEvents lstEvents As System.Windows.Forms.ListBox
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents mnuAlign As Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray
    Public WithEvents mnuBarStyle As Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray
    Public WithEvents mnuGrid As Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray
    Public WithEvents mnuScale As Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray
    Public WithEvents mnuReload As System.Windows.Forms.MenuItem
    Public WithEvents s1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Public WithEvents s2 As System.Windows.Forms.MenuItem
    Public WithEvents mnuSaveBitmap As System.Windows.Forms.MenuItem
    Public WithEvents mnuSave As System.Windows.Forms.MenuItem
    Public WithEvents mnuLoad As System.Windows.Forms.MenuItem
    Public WithEvents s3 As System.Windows.Forms.MenuItem
    Public WithEvents mnuExit As System.Windows.Forms.MenuItem
    Public WithEvents mnuFile As System.Windows.Forms.MenuItem
    Public WithEvents _mnuScale_0 As System.Windows.Forms.MenuItem
    Public WithEvents _mnuScale_1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuScaleType As System.Windows.Forms.MenuItem
    Public WithEvents _mnuAlign_0 As System.Windows.Forms.MenuItem
    Public WithEvents _mnuAlign_1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuScaleAlignment As System.Windows.Forms.MenuItem
    Public WithEvents _mnuGrid_0 As System.Windows.Forms.MenuItem
    Public WithEvents _mnuGrid_1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuGridXY As System.Windows.Forms.MenuItem
    Public WithEvents mnuScaleDecimals As System.Windows.Forms.MenuItem
    Public WithEvents mnuRightDrawingSpace As System.Windows.Forms.MenuItem
    Public WithEvents mnuRealtime As System.Windows.Forms.MenuItem
    Public WithEvents mnuRecordLabels As System.Windows.Forms.MenuItem
    Public WithEvents mnuSeperators As System.Windows.Forms.MenuItem
    Public WithEvents mnuSeperatorBorders As System.Windows.Forms.MenuItem
    Public WithEvents mnuTitles As System.Windows.Forms.MenuItem
    Public WithEvents mnuLeftClickValuePanel As System.Windows.Forms.MenuItem
    Public WithEvents mnuSetYScale As System.Windows.Forms.MenuItem
    Public WithEvents mnuResetYScale As System.Windows.Forms.MenuItem
    Public WithEvents s4 As System.Windows.Forms.MenuItem
    Public WithEvents mnuCrosshairs As System.Windows.Forms.MenuItem
    Public WithEvents mnuView As System.Windows.Forms.MenuItem
    Public WithEvents mnuAddHorizontalLine As System.Windows.Forms.MenuItem
    Public WithEvents mnuAddSymbols As System.Windows.Forms.MenuItem
End Class
