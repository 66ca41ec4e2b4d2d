' Stand-in for the Access (ACE/Jet) database engine behind System.Data.OleDb, which this machine
' cannot have (Mono's OleDb classes throw NotImplementedException). The connection hands the work
' on to SQLite through Mono.Data.Sqlite: it opens the file named by the connection string's Data
' Source (backslashes become '/', the password is ignored) and, when that file is absent, creates
' it from its schema file beside the exe (eod.sql for eod.mdb). Dates are kept as
' 'yyyy-MM-dd HH:mm:ss' text, so =, <, BETWEEN, MAX and ORDER BY compare them in date order.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
        VarWChar = 202
    End Enum

    Public Class OleDbException
        Inherits Common.DbException
        Public Sub New(message As String, inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Implements IDisposable
        Friend Inner As SqliteConnection
        Private ReadOnly attached As New Dictionary(Of String, String)
        Private columns As Dictionary(Of String, List(Of String))  ' each table's column names, in order
        Private dateColumns As HashSet(Of String)                   ' the names of the DATETIME columns
        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Dim path = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            Inner = OpenFile(path.Trim())
        End Sub

        ' Opens (creating from its schema file when absent) one database file.
        Friend Shared Function OpenFile(path As String) As SqliteConnection
            path = path.Replace("\", "/")
            Dim fresh = Not File.Exists(path)
            ' WAL: Access lets one connection write while another still holds an open reader.
            Dim c As New SqliteConnection("Data Source=" & path & ";Journal Mode=WAL")
            Try
                c.Open()
                Dim schema = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, IO.Path.GetFileNameWithoutExtension(path) & ".sql")
                If fresh AndAlso File.Exists(schema) Then Run(c, File.ReadAllText(schema))
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
            Return c
        End Function

        Private Shared Sub Run(c As SqliteConnection, sql As String)
            Using cmd As New SqliteCommand(sql, c)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ' Attaches an external Access file ([MS Access;DATABASE=path].[table]) once; returns its alias.
        Friend Function Attach(path As String) As String
            path = path.Replace("\", "/")
            If Not attached.ContainsKey(path) Then
                OpenFile(path).Close()
                Dim name = "ext" & attached.Count
                Run(Inner, "ATTACH DATABASE '" & path.Replace("'", "''") & "' AS " & name)
                attached(path) = name
                columns = Nothing
            End If
            Return attached(path)
        End Function

        ' Whether a column is declared DATETIME in a table of this database or of one attached to it.
        Friend Function IsDateColumn(name As String) As Boolean
            If columns Is Nothing Then ReadColumns()
            Return dateColumns.Contains(name)
        End Function

        ' The name of a table's column at a position (for INSERT INTO t VALUES).
        Friend Function ColumnName(table As String, index As Integer) As String
            If columns Is Nothing Then ReadColumns()
            If Not columns.ContainsKey(table) OrElse index >= columns(table).Count Then Return ""
            Return columns(table)(index)
        End Function

        Private Sub ReadColumns()
            columns = New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
            dateColumns = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each db In {"main"}.Concat(attached.Values)
                Dim tables As New List(Of String)
                Using cmd As New SqliteCommand("SELECT name FROM " & db & ".sqlite_master WHERE type = 'table'", Inner), r = cmd.ExecuteReader()
                    While r.Read()
                        tables.Add(r.GetString(0))
                    End While
                End Using
                For Each t In tables
                    Dim names As New List(Of String)
                    Using cmd As New SqliteCommand("PRAGMA " & db & ".table_info([" & t & "])", Inner), r = cmd.ExecuteReader()
                        While r.Read()
                            names.Add(r.GetString(1))
                            If String.Equals(r.GetString(2), "DATETIME", StringComparison.OrdinalIgnoreCase) Then dateColumns.Add(r.GetString(1))
                        End While
                    End Using
                    If Not columns.ContainsKey(t) Then columns(t) = names
                Next
            Next
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
            attached.Clear()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
