' Reads and writes rows of the local TMT_ITEMS table as VmtItemsVo5SDO objects. Every method works
' on a connection the caller has already opened and never opens or closes it itself. Create and
' DeleteAll can also join a caller's transaction. The read methods all map rows through
' CTypeSDOValue, and Create writes the same columns, so a column added to one must be added to the
' other. Exceptions are logged to debug output and rethrown.
Imports System.Data.SqlServerCe
Imports DalvoDex.BrireRa

Public Class TmtItemsSQLDao

    ''' <summary>Transforms SqlCeDataReader into VmtItemsVo5SDO</summary>
    Private Function CTypeSDOValue(ByRef reader As SqlCeDataReader) As VmtItemsVo5SDO
        Dim ret As New VmtItemsVo5SDO
        ret.MaiId = CType(reader("MAI_ID"), Int64)
        ret.MaiOwnerId = CType(reader("MAI_OWNER_ID"), Int64)
        ret.MaiSku = CType(reader("MAI_SKU"), String)
        If reader("MAI_SKU2") IsNot DBNull.Value Then ret.MaiSku2 = CType(reader("MAI_SKU2"), String)
        ret.MaiDescription = CType(reader("MAI_DESCRIPTION"), String)
        ret.MaiItemtypeId = CType(reader("MAI_ITEMTYPE_ID"), Int64)
        ret.IttDescription = CType(reader("MAI_ITEMTYPE_NAME"), String)
        ret.MaiUomHandlingId = CType(reader("MAI_UOM_HANDLING_ID"), Int64)
        ret.UomHandlingCode = CType(reader("MAI_UOM_HANDLING_CODE"), String)
        If reader("MAI_UOM_PACKING_ID") IsNot DBNull.Value Then
            ret.MaiUomPackingId = CType(reader("MAI_UOM_PACKING_ID"), Int64)
            ' The packing code is read only when the packing ID is present, matching Create, which
            ' writes both as NULL together.
            ret.UomPackingCode = CType(reader("MAI_UOM_PACKING_CODE"), String)
        End If
        ret.MaiPackaging = CType(reader("MAI_PACKAGING"), Int64)
        If reader("MAI_TOLERANCE") IsNot DBNull.Value Then ret.MaiTolerance = CType(reader("MAI_TOLERANCE"), Int64)
        ret.MaiLot = CType(reader("MAI_LOT"), String)
        ret.MaiCreatedDate = CType(reader("MAI_CREATED_DATE"), String)
        ret.MaiExpiryDate = CType(reader("MAI_EXPIRY_DATE"), String)
        ret.MaiSerialNumber = CType(reader("MAI_SERIAL_NUMBER"), String)
        Return ret
    End Function

    ''' <summary>Gets the list of Items for given owner ID</summary>
    Public Function GetList(ByVal OwnerId As Integer, ByRef connection As SqlCeConnection) As List(Of VmtItemsVo5SDO)
        Try
            Dim lsSQL As String = String.Format("SELECT * FROM TMT_ITEMS WHERE MAI_OWNER_ID = {0}", OwnerId)
            Dim cmd As New SqlCeCommand(lsSQL, connection)
            ' An owner with no rows yields an empty list, not Nothing.
            Dim ret As New List(Of VmtItemsVo5SDO)
            Dim reader As SqlCeDataReader = cmd.ExecuteReader()
            Try
                While reader.Read()
                    ret.Add(CTypeSDOValue(reader))
                End While
            Finally
                ' Closing in Finally releases the reader even when CTypeSDOValue throws on a row,
                ' before the exception reaches the outer Catch.
                reader.Close()
            End Try
            Return ret
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TmtItemsSQLDao.GetList'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>Gets the list of Items for given owner ID and SKU</summary>
    Public Function GetListByCode(ByVal OwnerId As Integer, ByVal Code As String, ByRef connection As SqlCeConnection) As VmtItemsVo5SDO()
        Try
            ' One code is matched against both SKU columns, so a row is returned when either its
            ' main or its secondary SKU equals it. Several rows can match, and the result is an
            ' empty array when none do.
            Dim lsSQL As String = String.Format("SELECT * FROM TMT_ITEMS WHERE MAI_OWNER_ID = {0} AND (MAI_SKU = @MAI_SKU OR MAI_SKU2 = @MAI_SKU2)", OwnerId)
            Dim cmd As New SqlCeCommand(lsSQL, connection)
            cmd.Parameters.Add(New SqlCeParameter("@MAI_SKU", SqlDbType.NVarChar))
            ' A Nothing code is sent as an empty string. That can only match a row whose MAI_SKU
            ' is empty, since a NULL MAI_SKU2 never compares equal.
            cmd.Parameters("@MAI_SKU").Value = If(Code, String.Empty)
            cmd.Parameters.Add(New SqlCeParameter("@MAI_SKU2", SqlDbType.NVarChar))
            cmd.Parameters("@MAI_SKU2").Value = If(Code, String.Empty)
            Dim ret As New List(Of VmtItemsVo5SDO)
            Dim reader As SqlCeDataReader = cmd.ExecuteReader()
            Try
                While reader.Read()
                    ret.Add(CTypeSDOValue(reader))
                End While
            Finally
                reader.Close()
            End Try
            Return ret.ToArray()
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TmtItemsSQLDao.GetList'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>Gets an item by ID</summary>
    Public Function GetById(ByVal Id As Integer, ByRef connection As SqlCeConnection) As VmtItemsVo5SDO
        Try
            ' The row is found by MAI_ID alone, with no owner filter, unlike the list queries.
            Dim lsSQL As String = String.Format("SELECT * FROM TMT_ITEMS WHERE MAI_ID = {0}", Id)
            Dim cmd As New SqlCeCommand(lsSQL, connection)
            Dim reader As SqlCeDataReader = cmd.ExecuteReader()
            Try
                ' Only the first row is used, and a missing ID returns Nothing. The Finally closes
                ' the reader on both return paths.
                If reader.Read() Then
                    Return CTypeSDOValue(reader)
                End If
                Return Nothing
            Finally
                reader.Close()
            End Try
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TmtItemsSQLDao.GetById'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>Creates Item into database</summary>
    Public Sub Create(ByVal o As VmtItemsVo5SDO, ByRef connection As SqlCeConnection, Optional ByRef transaction As SqlCeTransaction = Nothing)
        Try
            ' Builds a plain INSERT with one named parameter per column. String.Format gets no
            ' arguments here, and the text has no braces, so it comes back unchanged.
            Dim lsSQL As String = _
                String.Format( _
                "INSERT INTO TMT_ITEMS (" & _
                "MAI_ID, " & _
                "MAI_OWNER_ID, " & _
                "MAI_SKU, " & _
                "MAI_SKU2, " & _
                "MAI_DESCRIPTION, " & _
                "MAI_ITEMTYPE_ID, " & _
                "MAI_ITEMTYPE_NAME, " & _
                "MAI_UOM_HANDLING_ID, " & _
                "MAI_UOM_HANDLING_CODE, " & _
                "MAI_UOM_PACKING_ID, " & _
                "MAI_UOM_PACKING_CODE, " & _
                "MAI_PACKAGING, " & _
                "MAI_TOLERANCE, " & _
                "MAI_LOT, " & _
                "MAI_CREATED_DATE, " & _
                "MAI_EXPIRY_DATE, " & _
                "MAI_SERIAL_NUMBER) " & _
                " VALUES (@MAI_ID, @MAI_OWNER_ID, @MAI_SKU, @MAI_SKU2, @MAI_DESCRIPTION, @MAI_ITEMTYPE_ID, @MAI_ITEMTYPE_NAME, @MAI_UOM_HANDLING_ID, @MAI_UOM_HANDLING_CODE, @MAI_UOM_PACKING_ID, @MAI_UOM_PACKING_CODE, @MAI_PACKAGING, @MAI_TOLERANCE, @MAI_LOT, @MAI_CREATED_DATE, @MAI_EXPIRY_DATE, @MAI_SERIAL_NUMBER)")
            Dim cmd As New SqlCeCommand(lsSQL, connection)
            ' With no transaction passed, as in ServiceLocal.TmtItemsEOSync, each insert commits
            ' on its own.
            If transaction IsNot Nothing Then cmd.Transaction = transaction
            cmd.Parameters.Add(New SqlCeParameter("@MAI_ID", SqlDbType.Int))
            cmd.Parameters("@MAI_ID").Value = o.MaiId
            cmd.Parameters.Add(New SqlCeParameter("@MAI_OWNER_ID", SqlDbType.Int))
            cmd.Parameters("@MAI_OWNER_ID").Value = o.MaiOwnerId
            cmd.Parameters.Add(New SqlCeParameter("@MAI_SKU", SqlDbType.NVarChar))
            cmd.Parameters("@MAI_SKU").Value = o.MaiSku
            cmd.Parameters.Add(New SqlCeParameter("@MAI_SKU2", SqlDbType.NVarChar))
            ' VB compares a string with Nothing as it would with an empty string, so both Nothing
            ' and an empty MaiSku2 are stored as NULL. CTypeSDOValue then leaves MaiSku2 unset
            ' when the row is read back.
            If o.MaiSku2 <> Nothing Then
                cmd.Parameters("@MAI_SKU2").Value = o.MaiSku2
            Else
                cmd.Parameters("@MAI_SKU2").Value = DBNull.Value
            End If
            cmd.Parameters.Add(New SqlCeParameter("@MAI_DESCRIPTION", SqlDbType.NVarChar))
            cmd.Parameters("@MAI_DESCRIPTION").Value = o.MaiDescription
            cmd.Parameters.Add(New SqlCeParameter("@MAI_ITEMTYPE_ID", SqlDbType.Int))
            cmd.Parameters("@MAI_ITEMTYPE_ID").Value = o.MaiItemtypeId
            cmd.Parameters.Add(New SqlCeParameter("@MAI_ITEMTYPE_NAME", SqlDbType.NVarChar))
            cmd.Parameters("@MAI_ITEMTYPE_NAME").Value = o.IttDescription
            cmd.Parameters.Add(New SqlCeParameter("@MAI_UOM_HANDLING_ID", SqlDbType.Int))
            cmd.Parameters("@MAI_UOM_HANDLING_ID").Value = o.MaiUomHandlingId
            cmd.Parameters.Add(New SqlCeParameter("@MAI_UOM_HANDLING_CODE", SqlDbType.NVarChar))
            cmd.Parameters("@MAI_UOM_HANDLING_CODE").Value = o.UomHandlingCode
            cmd.Parameters.Add(New SqlCeParameter("@MAI_UOM_PACKING_ID", SqlDbType.Int))
            cmd.Parameters.Add(New SqlCeParameter("@MAI_UOM_PACKING_CODE", SqlDbType.NVarChar))
            ' Packing ID and code are written, or set to NULL, as a pair, keyed only on the ID, so
            ' a code without an ID is dropped.
            If o.MaiUomPackingId.HasValue Then

                cmd.Parameters("@MAI_UOM_PACKING_ID").Value = o.MaiUomPackingId
                cmd.Parameters("@MAI_UOM_PACKING_CODE").Value = o.UomPackingCode
            Else
                cmd.Parameters("@MAI_UOM_PACKING_ID").Value = DBNull.Value
                cmd.Parameters("@MAI_UOM_PACKING_CODE").Value = DBNull.Value
            End If
            cmd.Parameters.Add(New SqlCeParameter("@MAI_PACKAGING", SqlDbType.Decimal))
            cmd.Parameters("@MAI_PACKAGING").Value = o.MaiPackaging
            cmd.Parameters.Add(New SqlCeParameter("@MAI_TOLERANCE", SqlDbType.Decimal))
            ' A tolerance without a value becomes NULL, which CTypeSDOValue checks for when
            ' reading.
            If o.MaiTolerance.HasValue Then
                cmd.Parameters("@MAI_TOLERANCE").Value = o.MaiTolerance
            Else
                cmd.Parameters("@MAI_TOLERANCE").Value = DBNull.Value
            End If
            cmd.Parameters.Add(New SqlCeParameter("@MAI_LOT", SqlDbType.NVarChar))
            cmd.Parameters("@MAI_LOT").Value = o.MaiLot
            cmd.Parameters.Add(New SqlCeParameter("@MAI_CREATED_DATE", SqlDbType.NVarChar))
            cmd.Parameters("@MAI_CREATED_DATE").Value = o.MaiCreatedDate
            cmd.Parameters.Add(New SqlCeParameter("@MAI_EXPIRY_DATE", SqlDbType.NVarChar))
            cmd.Parameters("@MAI_EXPIRY_DATE").Value = o.MaiExpiryDate
            cmd.Parameters.Add(New SqlCeParameter("@MAI_SERIAL_NUMBER", SqlDbType.NVarChar))
            cmd.Parameters("@MAI_SERIAL_NUMBER").Value = o.MaiSerialNumber

            ' The affected-row count is discarded, so errors reach the caller only as exceptions.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TmtItemsSQLDao.Create'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>Deletes all items for given owner ID</summary>
    Public Sub DeleteAll(ByVal OwnerId As Integer, ByRef connection As SqlCeConnection, Optional ByRef transaction As SqlCeTransaction = Nothing)
        Try
            ' Only rows of the given owner are removed, so a sync leaves other owners' items in
            ' place.
            Dim lsSQL As String = String.Format("DELETE FROM TMT_ITEMS WHERE MAI_OWNER_ID = {0}", OwnerId)
            Using cmd As New SqlCeCommand(lsSQL, connection)
                If transaction IsNot Nothing Then cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'TmtItemsSQLDao.DeleteAll'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub

End Class
