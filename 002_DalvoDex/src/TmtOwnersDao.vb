' Fetches the owner-depot list in one call of up to 4096 rows from row 0, with translations off,
' through the class's own DalvodexAMService instance. A Nothing reply becomes an empty array, and
' any exception is logged to debug output and rethrown.
Imports DalvoDex.BrireRa

Public Class TmtOwnersDao

    Private DalvodexAMService As New DalvodexAMService

    ''' <summary>
    ''' Takes no filters, so every row the service returns, up to 4096, comes back unchanged.
    ''' </summary>
    Public Function findTmtOwnerDepotsVL1() As TmtOwnerDepotsVLSDO()
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 4096
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As TmtOwnerDepotsVLSDO() = DalvodexAMService.findTmtOwnerDepotsVL1(findCriteria, findControl)
            If (resList Is Nothing) Then
                Return (New List(Of TmtOwnerDepotsVLSDO)()).ToArray()
            End If

            Return resList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtOwnersDao.findTmtOwnerDepotsVL1'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function


End Class
