' Gives the rest of the program access to the local SQL Server Compact database of items and
' inventory counts. Each public method opens its own connection from SqlCEDataSource and passes it
' to one of the DAO objects in the fields. The Using block disposes the connection when the call
' ends, so none outlives a call. Errors are written to debug output and rethrown. TmtItemsEOSync
' replaces one owner's whole item set with the list it is given.
Imports System.IO
Imports System.Data.SqlServerCe
Imports DalvoDex.BrireRa

Public Class ServiceLocal

    Private TmtItemsSQLDao As New TmtItemsSQLDao
    Private TlyRackPositionsSQLDao As New TlyRackPositionsSQLDao
    Private TinInventoryCountsSQLDao As New TinInventoryCountsSQLDao

    ''' <summary>Gets SQL Server Compact datasource connection string</summary>
    Public ReadOnly Property SqlCEDataSource() As String
        Get
            ' The file path is a plain concatenation, so CurrentDirectory must already end with a
            ' path separator; the constructor checks this same path.
            Return "Data Source = " & _Definitions.CurrentDirectory & My.Resources.SdfFile & "; Password = 'YOUR_DB_PASSWORD'"
        End Get
    End Property

    ''' <summary>Initializes class instance and checks if data file exists</summary>
    Public Sub New()
        ' Construction fails when the file is absent, so an instance guarantees only that the file
        ' existed when it was made, not that it still exists later.
        If Not File.Exists(_Definitions.CurrentDirectory & My.Resources.SdfFile) Then
            Throw New Exception("No se detecto base de datos local")
        End If
    End Sub

#Region "Item"

    ''' <summary>Gets the list of Items for given owner ID</summary>
    Public Function TmtItemsEOGetList(ByVal OwnerId As Integer) As List(Of VmtItemsVo5SDO)
        Try
            Using connection As New SqlCeConnection(SqlCEDataSource)
                connection.Open()
                ' The list is complete when returned: GetList reads every row and closes its
                ' reader before the Using disposes the connection.
                Return TmtItemsSQLDao.GetList(OwnerId, connection)
            End Using
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'ServiceLocal.TmtItemsEOGetList'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>Gets the list of Items for given owner ID and SKU</summary>
    Public Function TmtItemsEOGetByCode(ByVal OwnerId As Integer, ByVal Code As String) As VmtItemsVo5SDO()
        Try
            Using connection As New SqlCeConnection(SqlCEDataSource)
                connection.Open()
                Return TmtItemsSQLDao.GetListByCode(OwnerId, Code, connection)
            End Using
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'ServiceLocal.TmtItemsEOGetByCode'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>Synchronizes Items with remote service</summary>
    Public Sub TmtItemsEOSync(ByVal OwnerId As Integer, ByVal l() As VmtItemsVo5SDO, ByRef progress As ProgressBar)
        Try
            Using connection As New SqlCeConnection(SqlCEDataSource)
                connection.Open()
                Dim i As Integer = 1
                ' The delete and the inserts run without a transaction, so each statement commits
                ' alone; if an insert fails partway, the owner's old items are already gone and
                ' only the rows inserted so far remain.
                TmtItemsSQLDao.DeleteAll(OwnerId, connection)
                For Each o As VmtItemsVo5SDO In l
                    TmtItemsSQLDao.Create(o, connection)
                    ' The bar advances one step per inserted row from whatever value the caller
                    ' left it at, so its Maximum must allow for the list length or setting Value
                    ' throws.
                    progress.Value += 1
                    ' Trace: after the 129th row i is 129, so the connection is closed and
                    ' reopened and i drops to 1, then to 2; the next reopen comes after row 257,
                    ' then every 128 rows.
                    If i > 128 Then
                        connection.Close()
                        connection.Open()
                        i -= 128
                    End If
                    i += 1
                Next
            End Using
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'ServiceLocal.TmtItemsEOSync'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub

#End Region

#Region "Inventory Count"

    Public Sub CreateInventoryCount(ByVal o As TinInventoryCountsEO)
        Try
            Using connection As New SqlCeConnection(SqlCEDataSource)
                connection.Open()
                TinInventoryCountsSQLDao.Create(o, connection)
            End Using
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'ServiceLocal.CreateInventoryCount'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub

    Public Function TinInventoryCountsGetPendingList() As List(Of TinInventoryCountsEO)
        Try
            Using connection As New SqlCeConnection(SqlCEDataSource)
                connection.Open()
                Return TinInventoryCountsSQLDao.GetPendingList(connection)
            End Using
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'ServiceLocal.TinInventoryCountsGetPendingList'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The meaning of the State values and of which counts are pending is decided inside
    ''' TinInventoryCountsSQLDao.
    ''' </summary>
    Public Sub InventoryCountChangeState(ByVal InvcId As Integer, ByVal State As String)
        Try
            Using connection As New SqlCeConnection(SqlCEDataSource)
                connection.Open()
                TinInventoryCountsSQLDao.ChangeState(InvcId, State, connection)
            End Using
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'ServiceLocal.InventoryCountChangeState'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub

#End Region

End Class
