' Deletes every rack position row belonging to one depot from the local SQL Server Compact table
' TLY_RACK_POSITIONS, optionally inside the caller's transaction. Errors are written to the debug
' output and rethrown.
Imports System.Data.SqlServerCe

Public Class TlyRackPositionsSQLDao

    Public Sub DeleteAll(ByVal DepotId As Integer, _
                                    ByRef connection As SqlCeConnection, _
                                    Optional ByRef transaction As SqlCeTransaction = Nothing)

        Try
            Dim mstrSQL As String
            Dim mSqlCommand As SqlCeCommand

            mstrSQL = String.Format("DELETE FROM TLY_RACK_POSITIONS WHERE RCP_DEPOT_ID = {0}", DepotId)
            mSqlCommand = New SqlCeCommand(mstrSQL, connection)
            ' Using disposes the command once the delete has run, whether or not it throws.
            Using mSqlCommand

                If transaction IsNot Nothing Then
                    mSqlCommand.Transaction = transaction
                End If

                mSqlCommand.ExecuteNonQuery()
            End Using
        Catch e As Exception
            System.Diagnostics.Debug.WriteLine("Excepcion en 'TlyRackPositionsSQLDao.DeleteAll'" & vbLf & e.Message)
            Throw e
        End Try
    End Sub
End Class
