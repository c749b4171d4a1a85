' Fetches one outbound packing slip by its key through DalvodexAMService, asking for a single row
' with translation retrieval off. A Nothing reply is returned as Nothing, otherwise the first
' element is returned. Exceptions are logged to the debug output and rethrown.
Imports DalvoDex.BrireRa
Public Class TinPackingSlipDao
    Private DalvodexAMService As DalvodexAMService

    Sub New()
        DalvodexAMService = New DalvodexAMService
    End Sub
    Public Function findVinOutboundPackingslipVo1CriteriaByKey(ByVal PslId As Long) As BrireRa.VinOutboundPackingslipVo1SDO
        Try
            Dim criteria As New FindCriteria
            criteria.fetchSize = 1
            criteria.fetchStart = 0

            Dim control As New FindControl
            control.retrieveAllTranslations = False

            Dim Vin As BrireRa.VinOutboundPackingslipVo1SDO() = DalvodexAMService.findVinOutboundPackingslipVo1CriteriaByKey(criteria, PslId, control)
            If Vin Is Nothing Then Return Nothing
            Return Vin(0)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TinLpnsDao.findVinOutboundPackingslipVo1CriteriaByKey'" & ControlChars.Lf & ex.Message)
            Throw ex
        End Try
    End Function
End Class
