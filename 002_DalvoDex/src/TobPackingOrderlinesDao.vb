' Asks the class's own DalvodexAMService instance whether LpnCode is on the packing process
' identified by PackingId and returns its Boolean answer, logging then rethrowing any exception.
Imports DalvoDex.BrireRa

Public Class TobPackingOrderlinesDao

    Private DalvodexAMService As New DalvodexAMService


    Public Function IsLpnOnProcessPacking(PackingId As Long, ByVal LpnCode As String) As Boolean
        Try
            Return DalvodexAMService.isLpnOnProcessPacking(PackingId, LpnCode)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobPackingTasksDao.findTobPackingOrderlinesVOCriteriaByLpnCode'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

End Class
