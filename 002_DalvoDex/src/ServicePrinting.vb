''' <summary>
''' Forwards a request to print the labels of one LPN for an owner, depot and user to
''' BrireRa.DalvodexAMService, logging any exception to debug output and rethrowing it.
''' </summary>
Public Class ServicePrinting

    Private DalvodexAMService As New BrireRa.DalvodexAMService

    ''' <summary>Submits print LPN labels request</summary>
    Public Sub PrintLpnLabels(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnId As Long, ByVal UserName As String)
        Try
            DalvodexAMService.printLpnLabels(OwnerId, DepotId, LpnId, UserName)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceRemote.PrintLpnLabels'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub

End Class
