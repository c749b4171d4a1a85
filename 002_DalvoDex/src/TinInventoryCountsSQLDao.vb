' Reads and writes rows of the local TIN_INVENTORY_COUNTS table in a SQL Server Compact database
' through a connection the caller supplies and keeps open. GetPendingList selects the rows whose
' INVC_STATE is 'P' and turns each one into a TinInventoryCountsEO through CTypeSDOValue. Create
' inserts one entity as a new row, and ChangeState rewrites the state of one row by its INVC_ID.
' Create and ChangeState accept an optional transaction, so several writes can be committed or
' rolled back together by the caller. Every public method writes the exception message to the
' debug output and rethrows it.
Imports System.Data.SqlServerCe

Public Class TinInventoryCountsSQLDao

    ''' <summary>
    ''' Maps the row the reader is currently on onto a new entity, column by column, so Read must
    ''' already have returned True. Only INVC_LPN_ID and INVC_LPN_CODE are checked for DBNull and
    ''' are left unset when null. Every other column is converted directly with CLng, CStr, CDec or
    ''' CDate, so a NULL in any of them makes the conversion throw.
    ''' </summary>
    Private Function CTypeSDOValue(ByRef reader As SqlCeDataReader) As TinInventoryCountsEO
        Dim mSEO As New TinInventoryCountsEO

        mSEO.INVC_ID = CLng(reader("INVC_ID"))
        mSEO.INVC_TASK_ID = CLng(reader("INVC_TASK_ID"))
        mSEO.INVC_LOCATION_TYPE = CStr(reader("INVC_LOCATION_TYPE"))
        mSEO.INVC_LOCATION_ID = CLng(reader("INVC_LOCATION_ID"))
        mSEO.INVC_LOCATION_CODE = CStr(reader("INVC_LOCATION_CODE"))
        Dim mNullable As Nullable(Of Long)
        If reader("INVC_LPN_ID") IsNot DBNull.Value Then
            mSEO.INVC_LPN_ID = CType(reader("INVC_LPN_ID"), Nullable(Of Long))
        End If
        If reader("INVC_LPN_CODE") IsNot DBNull.Value Then
            mSEO.INVC_LPN_CODE = CStr(reader("INVC_LPN_CODE"))
        End If
        mSEO.INVC_ITEM_ID = CLng(reader("INVC_ITEM_ID"))
        mSEO.INVC_ITEM_SKU = CStr(reader("INVC_ITEM_SKU"))
        mSEO.INVC_ITEM_DESCRIPTION = CStr(reader("INVC_ITEM_DESCRIPTION"))
        mSEO.INVC_QTY = CDec(reader("INVC_QTY"))
        mSEO.INVC_UOM_ID = CLng(reader("INVC_UOM_ID"))
        mSEO.INVC_CREATED_BY = CStr(reader("INVC_CREATED_BY"))
        mSEO.INVC_CREATED_ON = CDate(reader("INVC_CREATED_ON"))
        mSEO.INVC_STATE = CStr(reader("INVC_STATE"))

        Return mSEO
    End Function

    ''' <summary>
    ''' Returns every pending count as a new list, which is empty when no row matches. The
    ''' connection must already be open. Only the command and reader are created here; the
    ''' connection is not closed.
    ''' </summary>
    Public Function GetPendingList(ByRef connection As SqlCeConnection) As List(Of TinInventoryCountsEO)
        Try
            Dim mstrSQL As String
            Dim mSqlCommand As SqlCeCommand
            Dim mList As List(Of TinInventoryCountsEO)

            ' Only rows in state 'P' are returned, so a row that ChangeState has set to any other
            ' value drops out of this list.
            mstrSQL = String.Format("SELECT * FROM TIN_INVENTORY_COUNTS WHERE INVC_STATE = 'P'")
            mSqlCommand = New SqlCeCommand(mstrSQL, connection)
            mList = New List(Of TinInventoryCountsEO)

            Dim reader As SqlCeDataReader = mSqlCommand.ExecuteReader()
            ' Get data
            Try
                ' The inner Finally closes the reader even when mapping a row throws, so the
                ' reader is never left open when the exception reaches the outer handler.
                While reader.Read()
                    mList.Add(CTypeSDOValue(reader))
                End While
            Finally
                ' Cerrando el Reader
                reader.Close()
            End Try

            Return mList
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Excepcion en 'TinInventoryCountsSQLDao.GetList'" & vbLf & e.Message)
            Throw e
        End Try
    End Function

    ''' <summary>
    ''' Inserts one entity as a new row. When a transaction is passed, the command is enlisted in
    ''' it, so the row only becomes permanent when the caller commits.
    ''' </summary>
    Public Sub Create(ByVal o As TinInventoryCountsEO, ByRef connection As SqlCeConnection, Optional ByRef transaction As SqlCeTransaction = Nothing)
        Try
            Dim mstrSQL As String
            Dim mSqlCommand As SqlCeCommand

            ' INVC_ID is not in the column list, so the insert supplies no value for it. Every
            ' other column is bound through a named parameter rather than being written into the
            ' SQL text.
            mstrSQL = String.Format("INSERT INTO TIN_INVENTORY_COUNTS (" & _
                                    "INVC_TASK_ID, INVC_LOCATION_TYPE, INVC_LOCATION_ID, INVC_LOCATION_CODE, INVC_LPN_ID, INVC_LPN_CODE, INVC_ITEM_ID, INVC_ITEM_SKU, " & _
                                    "INVC_ITEM_DESCRIPTION, INVC_QTY, INVC_UOM_ID, INVC_CREATED_BY, INVC_CREATED_ON, INVC_STATE" & _
                                    ") " & _
                                    " VALUES (" & _
                                    "@INVC_TASK_ID, @INVC_LOCATION_TYPE, @INVC_LOCATION_ID, @INVC_LOCATION_CODE, @INVC_LPN_ID, @INVC_LPN_CODE, @INVC_ITEM_ID, @INVC_ITEM_SKU, " & _
                                    "@INVC_ITEM_DESCRIPTION, @INVC_QTY, @INVC_UOM_ID, @INVC_CREATED_BY, @INVC_CREATED_ON, @INVC_STATE" & _
                                    ")")

            mSqlCommand = New SqlCeCommand(mstrSQL, connection)

            If transaction IsNot Nothing Then
                mSqlCommand.Transaction = transaction
            End If

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_TASK_ID", SqlDbType.Int))
            mSqlCommand.Parameters("@INVC_TASK_ID").Value = o.INVC_TASK_ID

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_LOCATION_TYPE", SqlDbType.NVarChar))
            mSqlCommand.Parameters("@INVC_LOCATION_TYPE").Value = o.INVC_LOCATION_TYPE

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_LOCATION_ID", SqlDbType.Int))
            mSqlCommand.Parameters("@INVC_LOCATION_ID").Value = o.INVC_LOCATION_ID

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_LOCATION_CODE", SqlDbType.NVarChar))
            mSqlCommand.Parameters("@INVC_LOCATION_CODE").Value = o.INVC_LOCATION_CODE

            ' Both LPN columns are optional. An entity without an LPN id or code stores NULL,
            ' which matches how CTypeSDOValue leaves those properties unset when reading the row
            ' back.
            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_LPN_ID", SqlDbType.Int))
            If o.INVC_LPN_ID.HasValue Then
                mSqlCommand.Parameters("@INVC_LPN_ID").Value = o.INVC_LPN_ID
            Else
                mSqlCommand.Parameters("@INVC_LPN_ID").Value = DBNull.Value
            End If

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_LPN_CODE", SqlDbType.NVarChar))
            If o.INVC_LPN_CODE IsNot Nothing Then
                mSqlCommand.Parameters("@INVC_LPN_CODE").Value = o.INVC_LPN_CODE
            Else
                mSqlCommand.Parameters("@INVC_LPN_CODE").Value = DBNull.Value
            End If

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_ITEM_ID", SqlDbType.Int))
            mSqlCommand.Parameters("@INVC_ITEM_ID").Value = o.INVC_ITEM_ID

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_ITEM_SKU", SqlDbType.NVarChar))
            mSqlCommand.Parameters("@INVC_ITEM_SKU").Value = o.INVC_ITEM_SKU

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_ITEM_DESCRIPTION", SqlDbType.NVarChar))
            mSqlCommand.Parameters("@INVC_ITEM_DESCRIPTION").Value = o.INVC_ITEM_DESCRIPTION

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_QTY", SqlDbType.Decimal))
            mSqlCommand.Parameters("@INVC_QTY").Value = o.INVC_QTY

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_UOM_ID", SqlDbType.Int))
            mSqlCommand.Parameters("@INVC_UOM_ID").Value = o.INVC_UOM_ID

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_CREATED_BY", SqlDbType.NVarChar))
            mSqlCommand.Parameters("@INVC_CREATED_BY").Value = o.INVC_CREATED_BY

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_CREATED_ON", SqlDbType.DateTime))
            mSqlCommand.Parameters("@INVC_CREATED_ON").Value = o.INVC_CREATED_ON

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_STATE", SqlDbType.NVarChar))
            mSqlCommand.Parameters("@INVC_STATE").Value = o.INVC_STATE

            ' The affected-row count returned by ExecuteNonQuery is discarded, so the caller only
            ' learns of a failure through an exception.
            mSqlCommand.ExecuteNonQuery()
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Excepcion en 'TinInventoryCountsSQLDao.Create'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub


    ''' <summary>
    ''' Sets INVC_STATE on the row whose INVC_ID equals InvcId. When no row has that id, the update
    ''' changes nothing and no error is raised.
    ''' </summary>
    Public Sub ChangeState(ByVal InvcId As Integer, ByVal State As String, ByRef connection As SqlCeConnection, Optional ByRef transaction As SqlCeTransaction = Nothing)

        Try
            Dim mstrSQL As String
            Dim mSqlCommand As SqlCeCommand

            ' InvcId is an Integer, so formatting it yields only digits; for example, 42 gives
            ' WHERE INVC_ID = 42. The state text goes in through the @INVC_STATE parameter.
            mstrSQL = String.Format("UPDATE TIN_INVENTORY_COUNTS SET INVC_STATE = @INVC_STATE WHERE INVC_ID = {0}", _
                InvcId)
            mSqlCommand = New SqlCeCommand(mstrSQL, connection)

            If transaction IsNot Nothing Then
                mSqlCommand.Transaction = transaction
            End If

            mSqlCommand.Parameters.Add(New SqlCeParameter("@INVC_STATE", SqlDbType.NVarChar))
            ' A Nothing state is stored as an empty string, never as NULL, so the column holds
            ' text after this call.
            If State IsNot Nothing Then
                mSqlCommand.Parameters("@INVC_STATE").Value = State
            Else
                mSqlCommand.Parameters("@INVC_STATE").Value = ""
            End If

            mSqlCommand.ExecuteNonQuery()
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Excepcion en 'TinInventoryCountsSQLDao.ChangeState'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub
End Class
