' Stand-in for the exchange's web site (print_Company.php) and the quotes server (update.htm, scp.htm)
' that RealTimeScan downloads from: an HTTP server on 127.0.0.1 that renders those pages from a quotes
' file, each value the number of characters past its label at which RealTimeScan's parsers read it.
' scp.htm carries the labels of the licence check's serial keys but no key: the check always refuses.
' The quotes file (read again on every request) has one line per company,
'   code,yyyy-MM-dd HH:mm,open,high,low,last trade,yesterday close,change,total trade,volume
' and one line "eod,yyyy-MM-dd": the date the quotes server's end-of-day data runs till.
' Run: QuotesServer.exe <quotes file> [port, 8931 when none]
Imports System.IO
Imports System.Net

Public Module QuotesServer

    Sub Main(ByVal args As String())
        Start(args(0), If(args.Length > 1, CInt(args(1)), 8931))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ' Listens on http://127.0.0.1:port/ until the listener returned is closed.
    Public Function Start(ByVal quotesFile As String, ByVal port As Integer) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              Do
                                                  Serve(listener.GetContext(), quotesFile)
                                              Loop
                                          Catch ex As HttpListenerException
                                          Catch ex As ObjectDisposedException
                                          End Try
                                      End Sub)
        t.IsBackground = True
        t.Start()
        Return listener
    End Function

    Private Sub Serve(ByVal c As HttpListenerContext, ByVal quotesFile As String)
        Dim lines As String() = File.ReadAllLines(quotesFile)
        Dim page As String = Nothing
        Select Case c.Request.Url.AbsolutePath
            Case "/print_Company.php"
                Dim q As String = Array.Find(lines, Function(s) s.Split(","c)(0) = c.Request.QueryString("name"))
                If q IsNot Nothing Then page = CompanyPage(q.Split(","c))
            Case "/update.htm"
                Dim eod As String = Array.Find(lines, Function(s) s.StartsWith("eod,"))
                If eod IsNot Nothing Then page = Row("Data Update till", 108, 13, eod.Split(","c)(1))
            Case "/scp.htm"
                page = Row("SerialKey1", 90, 28, "") & Row("SerialKey2", 90, 28, "")
        End Select
        c.Response.StatusCode = If(page Is Nothing, 404, 200)
        Dim body As Byte() = Text.Encoding.UTF8.GetBytes("<html><body><table>" & vbLf & page & "</table></body></html>")
        c.Response.OutputStream.Write(body, 0, body.Length)
        c.Response.Close()
    End Sub

    ' The parsers look for ">label<", which ends one character after the label: hence 1 + their offset.
    Private Function CompanyPage(ByVal q As String()) As String
        Dim updated As String = Date.Parse(q(1), Globalization.CultureInfo.InvariantCulture).ToString("yyyy-MM-dd 'at' HH:mm")
        Return Row("Last Trade", 1 + 142, 8, q(5)) & Row("Open Price", 1 + 142, 8, q(2)) &
            Row("Yesterday Close", 1 + 142, 8, q(6)) & Row("Total Trade", 1 + 142, 8, q(8)) &
            Row("Volume", 1 + 142, 8, q(9)) & Row("Day's Range", 1 + 142, 20, q(4) & " - " & q(3)) &
            Row("Last Update", 1 + 126, 24, updated) & Row("Change", 1 + 570, 13, q(7))
    End Function

    ' A table row whose value starts offset characters after the end of the label and fills width characters.
    Private Function Row(ByVal label As String, ByVal offset As Integer, ByVal width As Integer, ByVal value As String) As String
        Return "<tr><td>" & label & "</td><td>".PadRight(offset) & value.PadRight(width) & "</td></tr>" & vbLf
    End Function
End Module
