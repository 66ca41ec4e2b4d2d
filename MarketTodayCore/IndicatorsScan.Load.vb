' Sets up a maximized scan form: on load it hides the panels, date picker, company list and
' progress controls, fills the list with company names from the eod database, prepares both
' charts, runs the layout, then shows the controls again. Each connection helper builds an ACE OLE
' DB connection to a database file in the startup folder and returns it already open, so the
' caller must close it.
Partial Public Class IndicatorsScan
    Inherits System.Windows.Forms.Form

    Private Function GetArcdataConnection() As OleDb.OleDbConnection

        Dim strConString As String
        Dim dbFilePathOnHost As String = Application.StartupPath
        dbFilePathOnHost &= "\arcdata.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        strConString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & dbFilePathOnHost
        GetArcdataConnection = New OleDb.OleDbConnection(strConString)
        ' Assigning to the function name sets the return value, so Open acts on the object handed
        ' back.
        GetArcdataConnection.Open()

    End Function

    Private Function GetEodConnection() As OleDb.OleDbConnection

        Dim strConString As String
        Dim dbFilePathOnHost As String = Application.StartupPath
        dbFilePathOnHost &= "\eod.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        strConString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & dbFilePathOnHost
        GetEodConnection = New OleDb.OleDbConnection(strConString)
        GetEodConnection.Open()

    End Function

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Application.EnableVisualStyles()
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim lconnection As OleDb.OleDbConnection
        Dim lcommand As OleDb.OleDbCommand
        Dim lreader As OleDb.OleDbDataReader

        WindowState = FormWindowState.Maximized
        Panel2.Visible = False
        Panel3.Visible = False
        DateTimePicker2.Visible = False
        ListBox1.Visible = False
        ProgressBar1.Visible = False
        Label2.Visible = False
        label42.Visible = False

        lconnection = GetEodConnection()
        lcommand = New OleDb.OleDbCommand("SELECT * FROM Company ORDER BY Cname", lconnection)

        lreader = lcommand.ExecuteReader()

        ' Names are added as read, so the list follows the query's Cname order.
        While lreader.Read()
            ListBox1.Items.Add(lreader.Item("cname"))
        End While

        ' This is the only close for the connection GetEodConnection opened.
        lconnection.Close()

        StockChartX1.RightDrawingSpacePixels = 0
        StockChartX1.EnumIndicators()
        StockChartX1.EnumPriceStyles()

        StockChartX2.RightDrawingSpacePixels = 0
        StockChartX2.EnumIndicators()
        StockChartX2.EnumPriceStyles()

        ' Layout runs while the controls are still hidden, so they appear already sized.
        Form_Resize()

        Panel2.Visible = True
        Panel3.Visible = True
        DateTimePicker2.Visible = True
        ListBox1.Visible = True

        ProgressBar1.Visible = True
        Label2.Visible = True

    End Sub

End Class
