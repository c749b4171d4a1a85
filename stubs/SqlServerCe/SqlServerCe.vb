' Stand-in for SQL Server Compact's System.Data.SqlServerCe, which is not served for this
' platform (Linux/Mono). It implements only the members DalvoDex calls and hands all the work
' to SQLite through Mono.Data.Sqlite (in the Mono GAC; needs the system libsqlite3).
' The Password part of the connection string is dropped: the system libsqlite3 has no
' sqlite3_key, and passing a password makes Open throw. The database file is not encrypted.

Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    ''' <summary>Connection to an SQLite file. Accepts "Data Source = path; Password = '...'".</summary>
    Public Class SqlCeConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(connectionString As String)
            Inner = New SqliteConnection("Data Source=" & GetDataSource(connectionString) & ";Version=3")
        End Sub

        ''' <summary>Returns the Data Source value; every other part (Password included) is ignored.</summary>
        Private Shared Function GetDataSource(connectionString As String) As String
            For Each part As String In If(connectionString, "").Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq < 0 Then Continue For
                Dim key As String = part.Substring(0, eq).Trim()
                If String.Equals(key, "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(eq + 1).Trim().Trim("'"c, """"c)
                End If
            Next
            Throw New ArgumentException("Connection string has no Data Source: " & connectionString)
        End Function

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    ''' <summary>Wraps an SqliteTransaction. Callers only use the type; they never create one.</summary>
    Public Class SqlCeTransaction
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(inner As SqliteTransaction)
            Me.Inner = inner
        End Sub
    End Class

    ''' <summary>A named parameter. The SqlDbType is kept but not used: SQLite takes the type from the value.</summary>
    Public Class SqlCeParameter
        Public ReadOnly Property ParameterName As String
        Public ReadOnly Property SqlDbType As SqlDbType
        Public Property Value As Object

        Public Sub New(name As String, type As SqlDbType)
            ParameterName = name
            SqlDbType = type
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly _list As New List(Of SqlCeParameter)

        Public Function Add(parameter As SqlCeParameter) As SqlCeParameter
            _list.Add(parameter)
            Return parameter
        End Function

        Default Public ReadOnly Property Item(name As String) As SqlCeParameter
            Get
                For Each p As SqlCeParameter In _list
                    If String.Equals(p.ParameterName, name, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Throw New IndexOutOfRangeException("No parameter named " & name)
            End Get
        End Property

        Friend ReadOnly Property All As List(Of SqlCeParameter)
            Get
                Return _list
            End Get
        End Property
    End Class

    Public Class SqlCeCommand
        Implements IDisposable

        Private ReadOnly _sql As String
        Private ReadOnly _connection As SqlCeConnection

        Public ReadOnly Property Parameters As New SqlCeParameterCollection
        Public Property Transaction As SqlCeTransaction

        Public Sub New(sql As String, conn As SqlCeConnection)
            _sql = sql
            _connection = conn
        End Sub

        ''' <summary>Builds the SQLite command, copying every parameter value (Nothing becomes DBNull).</summary>
        Private Function CreateInner() As SqliteCommand
            Dim cmd As New SqliteCommand(_sql, _connection.Inner)
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Inner
            For Each p As SqlCeParameter In Parameters.All
                cmd.Parameters.Add(New SqliteParameter(p.ParameterName, If(p.Value, DBNull.Value)))
            Next
            Return cmd
        End Function

        ' The SQLite command is not disposed here: its reader is still in use. Closing the reader
        ' finishes the statement.
        Public Function ExecuteReader() As SqlCeDataReader
            Return New SqlCeDataReader(CreateInner().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = CreateInner()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ' Each call builds and releases its own SQLite command, so nothing is held here.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Wraps an SqliteDataReader. Item returns DBNull.Value for NULL.</summary>
    Public Class SqlCeDataReader
        Implements IDisposable

        Private ReadOnly _inner As SqliteDataReader

        Friend Sub New(inner As SqliteDataReader)
            _inner = inner
        End Sub

        Public Function Read() As Boolean
            Return _inner.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return _inner(name)
            End Get
        End Property

        Public Sub Close()
            _inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _inner.Dispose()
        End Sub
    End Class

End Namespace
