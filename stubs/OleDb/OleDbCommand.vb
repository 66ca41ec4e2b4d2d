' Stand-in for System.Data.OleDb's command, parameters and reader (the Access engine cannot be had
' here): the command turns the Access SQL the forms issue into SQLite SQL and runs it through
' Mono.Data.Sqlite on the stand-in connection; '?' parameters bind by position as in Access.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Overloads Function Add(name As String, type As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = name, .OleDbType = type}
            Add(p)
            Return p
        End Function

        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = name, .Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, Optional connection As OleDbConnection = Nothing)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return Run(Function(c) New OleDbDataReader(c.ExecuteReader()))
        End Function

        Public Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Return Run(Function(c) New OleDbDataReader(c.ExecuteReader(behavior)))
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(c) c.ExecuteNonQuery())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Function Run(Of T)(work As Func(Of SqliteCommand, T)) As T
            Try
                Dim dates As New List(Of Boolean)
                Dim c As New SqliteCommand(Translate(CommandText, Connection, dates), Connection.Inner)
                For i = 0 To Parameters.Count - 1
                    c.Parameters.Add(New SqliteParameter("@p" & i, ToStore(Parameters(i).Value, Parameters(i).OleDbType = OleDbType.Date OrElse (i < dates.Count AndAlso dates(i)))))
                Next
                Return work(c)
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        ' A date (a DateTime, or text bound for a DATETIME column) goes to the store in the one date
        ' format; the text may end in spaces (Access takes RealTimeScan's "2024-03-15 " as that date).
        Friend Shared Function ToStore(v As Object, isDate As Boolean) As Object
            Dim d As Date
            If TypeOf v Is Date Then Return CDate(v).ToString(DateFormat, CultureInfo.InvariantCulture)
            If isDate AndAlso TypeOf v Is String AndAlso
               Date.TryParse(CStr(v), CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d.ToString(DateFormat, CultureInfo.InvariantCulture)
            Return v
        End Function

        ' The column that a value at the end of this SQL is set to or compared with ("col = ",
        ' "col BETWEEN x AND "), or takes in INSERT INTO t VALUES (...).
        Private Shared Function TargetColumn(before As String, conn As OleDbConnection) As String
            Dim ins = Regex.Match(before, "^\s*insert\s+into\s+(\w+)\s+values\s*\(([^)]*)$", RegexOptions.IgnoreCase)
            If ins.Success Then Return conn.ColumnName(ins.Groups(1).Value, ins.Groups(2).Value.Split(","c).Length - 1)
            Return Regex.Match(before, "(\w+)\s*(?:[=<>]+|\sbetween\s+(?:('[^']*'|[^\s']+)\s+and\s+)?)\s*$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ' Turns the Access SQL the forms issue into SQLite's; dates tells which '?' is bound for a DATETIME column.
        Friend Shared Function Translate(sql As String, conn As OleDbConnection, dates As List(Of Boolean)) As String
            ' [MS Access;DATABASE=path;PWD=...].[table] -> an attached database's table
            sql = Regex.Replace(sql, "\[MS Access;DATABASE=([^;\]]+)[^\]]*\]\.", Function(m) conn.Attach(m.Groups(1).Value) & ".", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bdelete\s+\*\s+from\b", "DELETE FROM", RegexOptions.IgnoreCase)
            ' Dropping DISTINCTROW makes a join return every matching row. In Access it leaves out
            ' rows that repeat the same underlying records.
            sql = Regex.Replace(sql, "\bdistinctrow\b", "", RegexOptions.IgnoreCase)
            ' #date# literals (the code writes them US-style, month first), then quoted text bound for a DATETIME column
            sql = Regex.Replace(sql, "#([^#]+)#", Function(m) "'" & CStr(ToStore(m.Groups(1).Value, True)) & "'")
            ' '?' placeholders bind by position; naming them lets BETWEEN below use one twice
            Dim n = 0
            sql = Regex.Replace(sql, "'([^']*)'|\?", Function(m)
                                                          Dim isDate = conn.IsDateColumn(TargetColumn(sql.Substring(0, m.Index), conn))
                                                          If m.Value <> "?" Then Return "'" & CStr(ToStore(m.Groups(1).Value, isDate)) & "'"
                                                          dates.Add(isDate)
                                                          n += 1
                                                          Return "@p" & (n - 1)
                                                      End Function)
            ' CAST reads only a leading number, so text such as "1 2" gives 1 here. Access's Val
            ' skips blanks and gives 12, and it also reads &H hex text, which CAST does not.
            sql = Regex.Replace(sql, "\bval\(([^()]*)\)", "CAST($1 AS REAL)", RegexOptions.IgnoreCase)
            ' Jet takes BETWEEN's bounds in either order
            sql = Regex.Replace(sql, "\bbetween\s+('[^']*'|@?[-\w.]+(?:\([^()]*\))?)\s+and\s+('[^']*'|@?[-\w.]+(?:\([^()]*\))?)",
                                "BETWEEN min($1, $2) AND max($1, $2)", RegexOptions.IgnoreCase)
            ' TOP n -> LIMIT n at the end of that SELECT (its closing parenthesis or the end)
            Dim tops = Regex.Matches(sql, "\bselect\s+(top\s+(\d+)\s+)", RegexOptions.IgnoreCase)
            ' LIMIT n stops at exactly n rows. Access's TOP n with ORDER BY also returns any rows
            ' tied with the last one, so a query can come back shorter here.
            For i = tops.Count - 1 To 0 Step -1
                Dim m = tops(i), depth = 0, k = m.Index
                While k < sql.Length AndAlso depth >= 0
                    If sql(k) = "("c Then depth += 1 Else If sql(k) = ")"c Then depth -= 1
                    If depth >= 0 Then k += 1
                End While
                sql = sql.Substring(0, m.Groups(1).Index) & sql.Substring(m.Groups(1).Index + m.Groups(1).Length, k - m.Groups(1).Index - m.Groups(1).Length) &
                      " LIMIT " & m.Groups(2).Value & sql.Substring(k)
            Next
            Return ReuseAliases(sql)
        End Function

        ' Jet lets a SELECT item use an alias made earlier in the same list; SQLite needs the expression.
        Private Shared Function ReuseAliases(sql As String) As String
            Dim start = Regex.Match(sql, "^\s*select\s+", RegexOptions.IgnoreCase)
            If Not start.Success Then Return sql
            Dim items As New List(Of String), depth = 0, st = start.Length, k = start.Length
            While k < sql.Length
                Dim ch = sql(k)
                If ch = "("c Then depth += 1
                If ch = ")"c Then depth -= 1
                If depth = 0 AndAlso ch = ","c Then items.Add(sql.Substring(st, k - st)) : st = k + 1
                If depth = 0 AndAlso Regex.IsMatch(sql.Substring(k), "^\sfrom\s", RegexOptions.IgnoreCase) Then Exit While
                k += 1
            End While
            items.Add(sql.Substring(st, k - st))
            Dim aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For i = 0 To items.Count - 1
                Dim m = Regex.Match(items(i), "^(.*)\s+as\s+(\w+)\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If Not m.Success Then Continue For
                Dim expr = m.Groups(1).Value
                For Each a In aliases
                    expr = Regex.Replace(expr, "(?<![.\w])" & a.Key & "(?!\w)", "(" & a.Value & ")", RegexOptions.IgnoreCase)
                Next
                items(i) = expr & " AS " & m.Groups(2).Value
                aliases(m.Groups(2).Value) = expr
            Next
            Return sql.Substring(0, start.Length) & String.Join(",", items) & sql.Substring(k)
        End Function
    End Class

    Public Class OleDbDataReader
        Inherits Common.DbDataReader
        Private ReadOnly r As SqliteDataReader
        Private Shared ReadOnly StoredDate As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$")

        Friend Sub New(inner As SqliteDataReader)
            r = inner
        End Sub

        ' A DATETIME column comes back as a Date by itself; an expression (max(dt)) has no declared
        ' type, so its value in the store's date format is made a Date here; text columns keep their text.
        Public Overrides Function GetValue(i As Integer) As Object
            Try
                Dim v = r.GetValue(i)
                If TypeOf v Is String AndAlso r.GetDataTypeName(i) = "" AndAlso StoredDate.IsMatch(CStr(v)) Then Return Date.ParseExact(CStr(v), OleDbCommand.DateFormat, CultureInfo.InvariantCulture)
                Return v
            Catch ex As FormatException
                Return r.GetString(i)  ' text in a date column that is no date
            End Try
        End Function

        Default Public Overrides ReadOnly Property Item(i As Integer) As Object
            Get
                Return GetValue(i)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(r.GetOrdinal(name))
            End Get
        End Property
        Public Overrides Function Read() As Boolean
            Return r.Read()
        End Function
        Public Overrides Sub Close()
            r.Close()
        End Sub
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return r.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return r.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return r.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return r.RecordsAffected
            End Get
        End Property
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property
        Public Overrides Function NextResult() As Boolean
            Return r.NextResult()
        End Function
        Public Overrides Function GetName(i As Integer) As String
            Return r.GetName(i)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Return r.GetOrdinal(name)
        End Function
        Public Overrides Function GetDataTypeName(i As Integer) As String
            Return r.GetDataTypeName(i)
        End Function
        Public Overrides Function GetFieldType(i As Integer) As Type
            Return r.GetFieldType(i)
        End Function
        Public Overrides Function IsDBNull(i As Integer) As Boolean
            Return r.IsDBNull(i)
        End Function
        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n = Math.Min(values.Length, FieldCount)
            For i = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function
        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return New Common.DbEnumerator(Me)
        End Function
        ''' <summary>
        ''' These typed getters convert with VB's CBool, CInt and the like, so a Double or the text
        ''' "12" passes as an Int32 here. OleDb's typed getters do no conversion and throw
        ''' InvalidCastException when the column holds another type.
        ''' </summary>
        Public Overrides Function GetBoolean(i As Integer) As Boolean
            Return CBool(GetValue(i))
        End Function
        Public Overrides Function GetByte(i As Integer) As Byte
            Return CByte(GetValue(i))
        End Function
        Public Overrides Function GetBytes(i As Integer, offset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return r.GetBytes(i, offset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(i As Integer) As Char
            Return CChar(GetValue(i))
        End Function
        Public Overrides Function GetChars(i As Integer, offset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return r.GetChars(i, offset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDateTime(i As Integer) As Date
            Return CDate(GetValue(i))
        End Function
        Public Overrides Function GetDecimal(i As Integer) As Decimal
            Return CDec(GetValue(i))
        End Function
        Public Overrides Function GetDouble(i As Integer) As Double
            Return CDbl(GetValue(i))
        End Function
        Public Overrides Function GetFloat(i As Integer) As Single
            Return CSng(GetValue(i))
        End Function
        Public Overrides Function GetGuid(i As Integer) As Guid
            Return r.GetGuid(i)
        End Function
        Public Overrides Function GetInt16(i As Integer) As Short
            Return CShort(GetValue(i))
        End Function
        Public Overrides Function GetInt32(i As Integer) As Integer
            Return CInt(GetValue(i))
        End Function
        Public Overrides Function GetInt64(i As Integer) As Long
            Return CLng(GetValue(i))
        End Function
        Public Overrides Function GetString(i As Integer) As String
            Return CStr(GetValue(i))
        End Function
    End Class

End Namespace
