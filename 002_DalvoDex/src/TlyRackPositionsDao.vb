' Finds one rack position by owner, depot, lane, column, height and depth through
' DalvodexAMService. It returns the first row or Nothing and logs and rethrows any exception.
Imports DalvoDex.BrireRa
Public Class TlyRackPositionsDao
    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub

    Public Function findTlyRackPositionsVOCriteria(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Lane As String, ByVal Column As Long, ByVal Height As Long, ByVal Depth As Long) As TlyRackPositionsVOSDO
        Try
            Dim criteria As New FindCriteria
            criteria.fetchSize = 1
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            ' The service expects column, height and depth first, then lane, depot and owner, so
            ' the arguments are reordered from this method's parameter list.
            Dim items As BrireRa.TlyRackPositionsVOSDO() = DalvodexAMService.findTlyRackPositionsVOCriteria(criteria, Column, Height, Depth, Lane, DepotId, OwnerId, control)
            If items Is Nothing Then Return Nothing
            Return items(0)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TlyRackPositionsDao.findTlyRackPositionsVOCriteria'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function

End Class
