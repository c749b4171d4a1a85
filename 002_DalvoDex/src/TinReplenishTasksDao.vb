' Reads and completes replenishment tasks through DalvodexAMService. The lookup asks for one row
' keyed by task, owner and depot and returns it or Nothing. Completion sends the confirmed
' quantity and user. Failures are logged to the debug output and rethrown.
Imports DalvoDex.BrireRa
Public Class TinReplenishTasksDao
    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub

    Public Function findVinReplenishTasksVo1Criteria(ByVal TrpId As Long, ByVal TrpOwnerId As Long, ByVal TrpDepotId As Long) As BrireRa.VinReplenishTasksVo1SDO
        Try
            Dim criteria As New FindCriteria
            criteria.fetchSize = 1
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim replenish As BrireRa.VinReplenishTasksVo1SDO() = DalvodexAMService.findVinReplenishTasksVo1Criteria(criteria, TrpId, TrpOwnerId, TrpDepotId, control)
            If replenish Is Nothing Then Return Nothing
            Return replenish(0)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinReplenishTasksDao.findVinReplenishTasksVo1Criteria'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The quantity is a Decimal, so fractional amounts pass through. Owner and depot are not part
    ''' of this call.
    ''' </summary>
    Public Sub ConfirmTask(ByVal TrpId As Long, ByVal TrpQtyConfirm As Decimal, ByVal Uname As String)
        Try
            DalvodexAMService.completeReplenishTask(TrpId, TrpQtyConfirm, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinReplenishTasksDao.ConfirmTask'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Sub
End Class
