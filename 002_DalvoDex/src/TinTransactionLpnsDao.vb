' Records an LPN transaction from a typed source to a typed destination through DalvodexAMService
' and returns the string the service produces.
Imports DalvoDex.BrireRa

Public Class TinTransactionLpnsDao
    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub
    Public Function Transaction(ByVal SrcId As Long, ByVal SrcType As String, ByVal DstId As Long, ByVal DstType As String, ByVal Quantity As Long, ByVal User As String, ByVal OwnerId As Long, ByVal DepotId As Long) As String
        Try

            ' The service takes owner and depot before the user, a different order from this
            ' method's parameters.
            Dim num As String = DalvodexAMService.createLpnTransaction(SrcId, SrcType, DstId, DstType, Quantity, OwnerId, DepotId, User)
            Return num
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TmtTasksDao.TmtTasksResume'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function

End Class
