' Shared test helper: fresh databases beside the program, filled and read through the program's own
' OleDb stand-in (compiled into MarketTodayCore, so it is reached by name here).
Public Module TestDb
    Private ReadOnly Program As Reflection.Assembly = GetType(StockCalculator).Assembly

    ' Deletes the named databases (eod, arcdata, pfsdb, ...) so that the next open creates them from their schema.
    Public Sub Reset(ParamArray names As String())
        ' Connections a form left open close first (SQLite in WAL mode would remove the new file's -wal on a later close).
        GC.Collect() : GC.WaitForPendingFinalizers()
        For Each name In names
            For Each f In IO.Directory.GetFiles(Application.StartupPath, name & ".mdb*")
                IO.File.Delete(f)
            Next
        Next
    End Sub

    ' Runs one statement with '?' parameters on a database; returns the first column of the first row, if any.
    Public Function Exec(db As String, sql As String, ParamArray values As Object()) As Object
        Dim cn As Object = Activator.CreateInstance(Program.GetType("System.Data.OleDb.OleDbConnection"),
            "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\" & db & ".mdb")
        cn.Open()
        Try
            Dim cmd As Object = Activator.CreateInstance(Program.GetType("System.Data.OleDb.OleDbCommand"), sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            Dim reader As Object = cmd.ExecuteReader()
            Try
                Return If(reader.Read(), reader.GetValue(0), Nothing)
            Finally
                reader.Close()
            End Try
        Finally
            cn.Close()
        End Try
    End Function
End Module
