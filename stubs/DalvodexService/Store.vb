' Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
' Its store: an in-memory SQLite database made fresh at each start from schema.sql, seed.sql and each
' area's schema.<area>.sql and seed.<area>.sql (all schemas first, then seed.sql, then the area seeds).
Imports System.Data
Imports System.IO
Imports Mono.Data.Sqlite

Public Class Store
    Private ReadOnly _cn As SqliteConnection

    Public Sub New(dir As String)
        _cn = New SqliteConnection("Data Source=:memory:")
        _cn.Open()
        Execute("PRAGMA foreign_keys = ON")
        Dim scripts = {Path.Combine(dir, "schema.sql")}.Concat(AreaFiles(dir, "schema")).
            Concat({Path.Combine(dir, "seed.sql")}).Concat(AreaFiles(dir, "seed"))
        For Each script As String In scripts
            Execute(File.ReadAllText(script))
        Next
    End Sub

    Private Shared Function AreaFiles(dir As String, kind As String) As IEnumerable(Of String)
        Return Directory.GetFiles(dir, kind & ".*.sql").OrderBy(Function(f) f, StringComparer.Ordinal)
    End Function

    Private Function Command(sql As String, args As Object()) As SqliteCommand
        Dim cmd As New SqliteCommand(sql, _cn)
        For i As Integer = 0 To args.Length - 1
            cmd.Parameters.Add(New SqliteParameter("@p" & i, If(args(i), DBNull.Value)))
        Next
        Return cmd
    End Function

    ''' <summary>Runs a statement (or a script) with parameters @p0, @p1 ...; returns the rows changed.</summary>
    Public Function Execute(sql As String, ParamArray args As Object()) As Integer
        Using cmd As SqliteCommand = Command(sql, args)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Query(Of T)(sql As String, map As Func(Of IDataRecord, T), ParamArray args As Object()) As List(Of T)
        Dim rows As New List(Of T)
        Using cmd As SqliteCommand = Command(sql, args), r As IDataReader = cmd.ExecuteReader()
            While r.Read()
                rows.Add(map(r))
            End While
        End Using
        Return rows
    End Function

    Public Shared Function Str(r As IDataRecord, name As String) As String
        Dim v As Object = r(name)
        Return If(v Is DBNull.Value, Nothing, Convert.ToString(v))
    End Function

    Public Shared Function Lng(r As IDataRecord, name As String) As Long?
        Dim v As Object = r(name)
        Return If(v Is DBNull.Value, CType(Nothing, Long?), Convert.ToInt64(v))
    End Function

    Public Shared Function Dec(r As IDataRecord, name As String) As Decimal?
        Dim v As Object = r(name)
        Return If(v Is DBNull.Value, CType(Nothing, Decimal?), Convert.ToDecimal(v, Globalization.CultureInfo.InvariantCulture))
    End Function
End Class
