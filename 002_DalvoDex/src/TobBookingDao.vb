' Forwards two kinds of booking deletion and a by-reference booking lookup to the class's own
' DalvodexAMService instance. Unlike the neighbouring DAOs, it writes nothing to debug output;
' exceptions are simply rethrown.
Imports DalvoDex.BrireRa

Public Class TobBookingDao

    Private DalvodexAMService As New DalvodexAMService

    ''' <summary>
    ''' All four arguments are forwarded in the same order.
    ''' </summary>
    Public Sub DeleteOutboundBooking(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal POolId As Long, ByVal pUserName As String)
        Try

            DalvodexAMService.deleteOutboundBooking(pOwnerId, pDepotId, POolId, pUserName)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns up to 1024 bookings for pReference starting at row 0.
    ''' </summary>
    Public Function findVinLpnBookingsVo6CriteriaByRef(ByVal pReference As Long) As VinLpnBookingsVo6SDO()
        Dim resp As VinLpnBookingsVo6SDO()

        Try
            Dim findCriteria As New FindCriteria
            findCriteria.fetchSize = 1024
            findCriteria.fetchStart = 0

            Dim findControl As New FindControl
            findControl.retrieveAllTranslations = False
            ' The reply is returned as is, with no conversion of Nothing to an empty array, so
            ' callers must handle Nothing themselves.
            resp = DalvodexAMService.findVinLpnBookingsVo6CriteriaByRef(findCriteria, pReference, findControl)

        Catch ex As Exception
            Throw ex
        End Try

        Return resp
    End Function

    ''' <summary>
    ''' Deletes a single booking by p_lbk_id, passing pUserName along to the service.
    ''' </summary>
    Public Sub DeleteBooking(ByVal p_lbk_id As Long, ByVal pUserName As String)
        Try

            DalvodexAMService.deleteBooking(p_lbk_id, pUserName)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


End Class
