' Fetches up to 128 quality-state rows for one owner through the class's own DalvodexAMService
' instance and returns them as a List rather than an array, logging then rethrowing any exception.
Imports DalvoDex.BrireRa

Public Class TmtQualityStatesDao

    Private DalvodexAMService As New DalvodexAMService


    ''' <summary>
    ''' A Nothing reply becomes an empty List; otherwise ToList copies the array's elements into a
    ''' new List, so callers can add to or remove from it without resizing the service's array.
    ''' </summary>
    Public Function findVmtQualityStatesVo1Criteria(ByVal OwnerId As Long) As List(Of VmtQualityStatesVo1SDO)
        Try

            Dim findCriteria As New FindCriteria()
            findCriteria.fetchSize = 128
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resList As VmtQualityStatesVo1SDO() = DalvodexAMService.findVmtQualityStatesVo1Criteria(findCriteria, OwnerId, findControl)
            If (resList Is Nothing) Then
                Return New List(Of VmtQualityStatesVo1SDO)()
            End If

            Return resList.ToList

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtQualityStatesDao.findVmtQualityStatesVo1Criteria'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

End Class
