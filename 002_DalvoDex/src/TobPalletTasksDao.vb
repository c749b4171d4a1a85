' Reads one pallet task by task id and confirms a pallet task at a location, both through the
' class's own DalvodexAMService instance. Both methods log exceptions to debug output and rethrow
' them.
Imports DalvoDex.BrireRa

Public Class TobPalletTasksDao

    Private DalvodexAMService As New DalvodexAMService

    Public Function findTobPalletTasksVOCriteriaByTask(ByVal TaskId As Long) As TobPalletTasksVOSDO
        Try

            Dim findCriteria As New FindCriteria()
            ' Asks for at most one row, because only the first element is read below.
            findCriteria.fetchSize = 1
            findCriteria.fetchStart = 0


            Dim findControl As New FindControl()
            findControl.retrieveAllTranslations = False

            Dim resp As TobPalletTasksVOSDO() = DalvodexAMService.findTobPalletTasksVOCriteriaByTask(findCriteria, TaskId, findControl)

            ' TempData stays Nothing when the service returns Nothing, so the caller gets Nothing;
            ' otherwise the first element is returned.
            Dim TempData As TobPalletTasksVOSDO = Nothing
            If (resp IsNot Nothing) Then
                TempData = resp(0)
            End If

            Return TempData

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobPalletTasksDao.findTobPalletTasksVOCriteriaByTask'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' LocationType and LocationId are forwarded with owner, depot and user in this order, and no
    ''' validation is done here.
    ''' </summary>
    Public Sub ConfirmPalletTask(ByVal PalletTaskId As Long, ByVal LocationType As String, ByVal LocationId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Uname As String)
        Try

            DalvodexAMService.confirmPalletTask(PalletTaskId, LocationType, LocationId, OwnerId, DepotId, Uname)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TobPalletTasksDao.ConfirmPalletTask'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Sub

End Class
