' Shows daily price rows for one code at a time, read from Access databases through the ACE OLE DB
' provider. Loading the form, or toggling any year option, fills ListBox1 with the distinct codes
' of that year's table. Picking a code builds a SELECT for every checked year and passes it to the
' matching FillPriceData method, which rebuilds lvpricedata's columns and adds one row per record,
' newest date first. Years 1998 to 2008 come from tables dse1998 to dse2008 in strdb.mdb, while
' the 2009 option reads table dse in arcdata.mdb between the dates of the two pickers. Each event
' opens a fresh connection through one of the helpers rather than sharing one.
Imports System.Data.OleDb

''' <summary>
''' pricedata is a form, and its Load and control events drive all the reading. The Fill methods are
''' Public and take the whole SELECT text, so the caller decides the table and the filter, while
''' each method fixes which field names the result must contain.
''' </summary>
Public Class pricedata
    ''' <summary>
    ''' Builds the connection string by appending the file name and an extra Jet OLEDB option to the
    ''' startup folder, then returns the connection already open, so the caller owns it and must
    ''' close it. For a startup folder C:\App the Data Source becomes C:\App\eod.mdb followed by the
    ''' option, because StartupPath has no trailing backslash and the appended text supplies one.
    ''' </summary>
    Private Function GetEodConnection() As OleDbConnection

        Dim strPath As String = Application.StartupPath
        strPath += "\eod.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim sqlstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + strPath
        Dim conn As New OleDbConnection(sqlstring)

        ' Opening the connection here means that a missing file, a rejected option or an absent
        ' ACE provider throws from this call, before any command is built.
        conn.Open()

        Return conn

    End Function

    ''' <summary>
    ''' Uses the same construction as GetEodConnection but points at arcdata.mdb. Only the 2009
    ''' paths call it: the option's list reload and FillPriceData2009.
    ''' </summary>
    Private Function GetArcdataConnection() As OleDbConnection

        Dim strPath As String = Application.StartupPath
        strPath += "\arcdata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim sqlstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + strPath
        Dim conn As New OleDbConnection(sqlstring)

        conn.Open()

        Return conn

    End Function

    ''' <summary>
    ''' Uses the same construction again for strdb.mdb, which holds the year tables dse1998 to
    ''' dse2008. The Load handler, the 1998 to 2008 Fill methods and the 1998 to 2008 CheckedChanged
    ''' handlers all use it.
    ''' </summary>
    Private Function GetStrDBConnection() As OleDbConnection

        Dim strPath As String = Application.StartupPath
        strPath += "\strdb.mdb;Jet OLEDB:Database Password=YOUR_STRDB_PASSWORD;"
        Dim sqlstring As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + strPath
        Dim conn As New OleDbConnection(sqlstring)

        conn.Open()

        Return conn

    End Function

    ''' <summary>
    ''' Lays out the two controls side by side and fills ListBox1 with the codes of dse1998 before
    ''' the user picks anything.
    ''' </summary>
    Private Sub pricedata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        Me.ListBox1.Items.Clear()
        Me.ListBox1.Left = 0

        ' ListBox1 sits at the left edge, and lvpricedata takes the remaining width less 15
        ' pixels. With a form 1024 wide and a list 150 wide, the grid gets 1024 - 150 - 15 = 859.
        ' These sizes use Me.Width and Me.Height as they read when these lines run.
        Me.lvpricedata.Width = Me.Width - Me.ListBox1.Width - 15
        Me.ListBox1.Height = Me.Height
        ' Me.Height * 8 / 10 is a Double, and assigning it to the Integer Height rounds it. A form
        ' 768 high gives 614.4 - 35 = 579.4, which is stored as 579, so the grid covers about the
        ' top four fifths of the form.
        Me.lvpricedata.Height = Me.Height * 8 / 10 - 35
        Me.lvpricedata.Left = Me.ListBox1.Width

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection

        ' GROUP BY on the single column yields one row per distinct code, so each code appears
        ' once in the list however many dated rows it has.
        Dim cmd As New OleDb.OleDbCommand("Select code from dse1998 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            ' Items receive the raw field value. ListBox1.Text later returns the displayed text of
            ' the selected item, and that text becomes the code in every query.
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()

    End Sub




    ''' <summary>
    ''' Clears both the rows and the columns, so each call replaces the grid entirely with an
    ''' eight-column layout. The result must carry dt, code, op, hp, lp, cp, vol and sval. If a row
    ''' lacks one of them, Item throws, the Catch below swallows the exception, and the rows already
    ''' added stay on screen.
    ''' </summary>
    Public Sub FillPriceData1998(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("High", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Low", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Close", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Right)

        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        ' The command gets its connection and its text separately, and the connection must already
        ' be open when ExecuteReader runs; GetStrDBConnection returns it open.
        cmd.Connection = conn
        cmd.CommandText = sqlstring
        ' ExecuteReader runs outside the Try, so a syntax error or a missing table raises to the
        ' caller, here the ListBox1 handler, instead of being swallowed.
        dr = cmd.ExecuteReader

        Try


            While dr.Read = True
                ' The date becomes the item's first column through VB Format with a custom
                ' pattern. For example, 5 March 2008 shows as 05-Mar-08, with the month
                ' abbreviation following the current culture.
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                ' An empty format string leaves the code text as it is.
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                ' DBNull.ToString returns an empty string, so a null price shows as a blank cell
                ' instead of failing.
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                ' Subitems are added in the same order as the columns above, so adding or removing
                ' a column means changing both lists together.
                Me.lvpricedata.Items.Add(lvitem)

            End While

            ' The reader is closed first, then the connection is closed and disposed. These lines
            ' run only when the loop finishes without an exception.
            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Matches FillPriceData1998 in columns, fields and database. The caller's SELECT is what makes
    ''' the rows come from dse1999.
    ''' </summary>
    Public Sub FillPriceData1999(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("High", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Low", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Close", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Right)

        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try

            While dr.Read = True
                ' Rows arrive newest first because the caller's query orders by dt desc, and
                ' Items.Add appends them, so the grid keeps the reader's order.
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Uses the same eight columns and strdb.mdb connection as FillPriceData1998, here for the
    ''' dse2000 query.
    ''' </summary>
    Public Sub FillPriceData2000(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("High", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Low", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Close", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Right)

        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        ' The Try covers only the read loop and the cleanup. An exception while reading stops the
        ' loop and leaves the grid holding the rows read so far.
        Try


            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Uses the same layout and fields as FillPriceData1998, here for the dse2001 query.
    ''' </summary>
    Public Sub FillPriceData2001(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("High", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Low", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Close", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Right)

        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try


            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Builds six columns, all left aligned and 100 wide: Date, Script, High, Low, Volume and
    ''' Value. The loop reads only dt, code, hp, lp, vol and sval, so any op or cp fields in the
    ''' dse2002 rows are not shown.
    ''' </summary>
    Public Sub FillPriceData2002(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("High", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Low", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Volume", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 100, HorizontalAlignment.Left)

        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try


            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                ' hp goes into the third column, which is High here rather than Open, because this
                ' layout has no Open column.
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Uses the same eight columns and fields as FillPriceData1998, here for the dse2003 query.
    ''' </summary>
    Public Sub FillPriceData2003(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("High", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Low", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Close", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Right)


        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try


            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Builds seven columns with no Value column, and the loop never reads sval, so the query for
    ''' dse2004 need not return it.
    ''' </summary>
    Public Sub FillPriceData2004(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("High", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Low", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Close", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Right)

        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try

            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                ' vol is the last subitem, which matches Volume as the last column in this layout.
                lvitem.SubItems.Add(dr.Item("vol").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Uses the same eight columns and fields as FillPriceData1998, here for the dse2005 query.
    ''' </summary>
    Public Sub FillPriceData2005(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("High", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Low", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Close", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Right)

        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try

            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Uses the same eight columns and fields as FillPriceData1998, here for the dse2006 query.
    ''' </summary>
    Public Sub FillPriceData2006(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("High", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Low", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Close", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Right)


        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try


            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Uses the same eight columns and fields as FillPriceData1998, here for the dse2007 query.
    ''' </summary>
    Public Sub FillPriceData2007(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("High", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Low", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Close", 70, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Right)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Right)

        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try


            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Builds ten left-aligned columns, 80 wide after Script, and adds Change% and Trade between
    ''' Close and Volume. The query must also return chp and trd; if one is missing, the loop ends
    ''' through the Catch.
    ''' </summary>
    Public Sub FillPriceData2008(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("High", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Low", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Close", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Change%", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Trade", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Left)

        Dim conn As OleDbConnection = Me.GetStrDBConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try


            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                ' chp and trd are shown exactly as stored, and no percentage or count is worked
                ' out here.
                lvitem.SubItems.Add(dr.Item("chp").ToString)
                lvitem.SubItems.Add(dr.Item("trd").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Uses the same ten columns and fields as FillPriceData2008, but the connection comes from
    ''' arcdata.mdb, where the caller's query reads table dse.
    ''' </summary>
    Public Sub FillPriceData2009(ByVal sqlstring As String)
        Me.lvpricedata.Items.Clear()
        Me.lvpricedata.Columns.Clear()
        Me.lvpricedata.Columns.Add("Date", 90, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Script", 100, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Open", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("High", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Low", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Close", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Change%", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Trade", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Volume", 80, HorizontalAlignment.Left)
        Me.lvpricedata.Columns.Add("Value(Lakh)", 80, HorizontalAlignment.Left)

        Dim conn As OleDbConnection = Me.GetArcdataConnection
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand()

        cmd.Connection = conn
        cmd.CommandText = sqlstring
        dr = cmd.ExecuteReader

        Try

            While dr.Read = True
                Dim lvitem As New ListViewItem(Format(dr.Item("dt"), "dd-MMM-yy"))
                lvitem.SubItems.Add(Format(dr.Item("code").ToString, ""))
                lvitem.SubItems.Add(dr.Item("op").ToString)
                lvitem.SubItems.Add(dr.Item("hp").ToString)
                lvitem.SubItems.Add(dr.Item("lp").ToString)
                lvitem.SubItems.Add(dr.Item("cp").ToString)
                lvitem.SubItems.Add(dr.Item("chp").ToString)
                lvitem.SubItems.Add(dr.Item("trd").ToString)
                lvitem.SubItems.Add(dr.Item("vol").ToString)
                lvitem.SubItems.Add(dr.Item("sval").ToString)

                Me.lvpricedata.Items.Add(lvitem)

            End While

            dr.Close()
            conn.Close()
            conn.Dispose()

        Catch ex As OleDb.OleDbException

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Runs when the selected code changes and reloads the grid for every checked year option. Each
    ''' Fill method clears the grid first, so if more than one option were checked at once, only the
    ''' last one's rows would remain.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        Dim sqlfrom As String
        Dim sqlstring As String
        ' Doubling single quotes keeps the code inside the SQL string literal. A code O'NEIL
        ' becomes O''NEIL, which Access reads back as O'NEIL.
        Dim scriptcode As String = Me.ListBox1.Text.Replace("'", "''")

        ' The 2009 query is built here but run only at the end. sqlfrom gets a value only when
        ' this option is checked, and the same condition guards its use below.
        If Me.pricedata2009.Checked = True Then
            ' Rebuilding each DateTime from its year, month and day drops the time of day the
            ' picker carries, so the range starts and ends on whole dates.
            Dim fdate As New DateTime(Me.DateTimePicker1.Value.Year, Me.DateTimePicker1.Value.Month, Me.DateTimePicker1.Value.Day)
            Dim tdate As New DateTime(Me.DateTimePicker2.Value.Year, Me.DateTimePicker2.Value.Month, Me.DateTimePicker2.Value.Day)
            ' Access date literals sit between # signs and are read month first. Formatting with
            ' the invariant culture keeps MM/dd/yyyy with slashes whatever the machine's culture,
            ' so 3 July 2009 becomes #07/03/2009#. BETWEEN includes both end dates, and order by
            ' dt desc lists the newest first.
            sqlfrom = "Select * from dse where code = '" & scriptcode & "' and dt between #" & fdate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & tdate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# order by dt desc"
        End If

        ' Years before 2009 use one table per year in strdb.mdb and return every date for the
        ' code, because the date pickers apply only to the 2009 query.
        If Me.pricedata1998.Checked = True Then
            sqlstring = "Select * from dse1998 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData1998(sqlstring)
        End If

        If Me.pricedata1999.Checked = True Then
            sqlstring = "Select * from dse1999 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData1999(sqlstring)
        End If

        If Me.pricedata2000.Checked = True Then
            sqlstring = "Select * from dse2000 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData2000(sqlstring)
        End If

        If Me.pricedata2001.Checked = True Then
            sqlstring = "Select * from dse2001 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData2001(sqlstring)
        End If

        If Me.pricedata2002.Checked = True Then
            sqlstring = "Select * from dse2002 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData2002(sqlstring)
        End If

        If Me.pricedata2003.Checked = True Then
            sqlstring = "Select * from dse2003 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData2003(sqlstring)
        End If

        If Me.pricedata2004.Checked = True Then
            sqlstring = "Select * from dse2004 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData2004(sqlstring)
        End If

        If Me.pricedata2005.Checked = True Then
            sqlstring = "Select * from dse2005 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData2005(sqlstring)
        End If

        If Me.pricedata2006.Checked = True Then
            sqlstring = "Select * from dse2006 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData2006(sqlstring)
        End If

        If Me.pricedata2007.Checked = True Then
            sqlstring = "Select * from dse2007 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData2007(sqlstring)
        End If

        If Me.pricedata2008.Checked = True Then
            sqlstring = "Select * from dse2008 where code = '" + scriptcode + "' order by dt desc"
            Me.FillPriceData2008(sqlstring)
        End If


        If Me.pricedata2009.Checked = True Then
            ' The 2009-current button reads the table dse, which has no year suffix.
            ' FillPriceData2009 opens it in arcdata.mdb rather than strdb.mdb, and reads the rows
            ' between the two dates.
            Me.FillPriceData2009(sqlfrom)
        End If

    End Sub


    ''' <summary>
    ''' Clears ListBox1 and refills it with the distinct codes of dse1998. The handler does not read
    ''' Checked, so it does the same work when the option is unchecked as when it is checked.
    ''' </summary>
    Private Sub pricedata1998_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata1998.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        ' The list is rebuilt from the table on every toggle rather than kept, so codes added to
        ' the table since the last reload appear the next time.
        Dim cmd As New OleDb.OleDbCommand("Select code from dse1998 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same reload as the 1998 handler, against dse1999 in strdb.mdb.
    ''' </summary>
    Private Sub pricedata1999_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata1999.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse1999 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same reload against dse2000 in strdb.mdb.
    ''' </summary>
    Private Sub pricedata2000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2000.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse2000 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same reload against dse2001 in strdb.mdb.
    ''' </summary>
    Private Sub pricedata2001_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2001.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse2001 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same reload against dse2002, whose prices FillPriceData2002 shows in its shorter
    ''' six-column layout.
    ''' </summary>
    Private Sub pricedata2002_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2002.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse2002 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same reload against dse2003 in strdb.mdb.
    ''' </summary>
    Private Sub pricedata2003_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2003.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse2003 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()

    End Sub

    ''' <summary>
    ''' Runs the same reload against dse2004, whose rows are later shown without a Value column.
    ''' </summary>
    Private Sub pricedata2004_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2004.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse2004 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same reload against dse2005 in strdb.mdb.
    ''' </summary>
    Private Sub pricedata2005_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2005.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse2005 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same reload against dse2006 in strdb.mdb.
    ''' </summary>
    Private Sub pricedata2006_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2006.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse2006 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same reload against dse2007 in strdb.mdb.
    ''' </summary>
    Private Sub pricedata2007_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2007.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse2007 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same reload against dse2008, the last year read from strdb.mdb.
    ''' </summary>
    Private Sub pricedata2008_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2008.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetStrDBConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse2008 group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()

    End Sub


    ''' <summary>
    ''' Lists every code present in dse in arcdata.mdb across all dates. The date pickers filter
    ''' only the price query, not this list, so a listed code can return no rows for the chosen
    ''' range.
    ''' </summary>
    Private Sub pricedata2009_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricedata2009.CheckedChanged
        Me.ListBox1.Items.Clear()

        Dim conn As OleDb.OleDbConnection = Me.GetArcdataConnection
        Dim cmd As New OleDb.OleDbCommand("Select code from dse group by code", conn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        While dr.Read = True
            Me.ListBox1.Items.Add(dr.Item("code"))
        End While

        conn.Close()

    End Sub
End Class
