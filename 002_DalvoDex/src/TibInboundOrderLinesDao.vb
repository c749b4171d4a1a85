''' <summary>
''' Fetches inbound order lines from a DalvodexAMService object owned by each
''' TibInboundOrderLinesDao, either by inbound order id or by packing slip id plus a code. Both
''' methods set up the same FindCriteria, with a 4096-row window from the start, and a FindControl
''' without translations. Both return an empty array instead of Nothing, and both log and then
''' rethrow any exception.
''' </summary>
Public Class TibInboundOrderLinesDao

    Private DalvodexAMService As New BrireRa.DalvodexAMService


    Public Function findTibInboundOrderlinesVOCriteriaByOrder(ByVal InboundOrderId As Long) As BrireRa.TibInboundOrderlinesVOSDO()
        Try
            Dim findCtrl As BrireRa.FindCriteria
            findCtrl = New BrireRa.FindCriteria
            ' 4096 rows is the largest window used in these classes; lines past it are not fetched
            ' by this method.
            findCtrl.fetchSize = 4096
            findCtrl.fetchStart = 0
            Dim findControl As BrireRa.FindControl
            findControl = New BrireRa.FindControl
            findControl.retrieveAllTranslations = False


            Dim rptObject As BrireRa.TibInboundOrderlinesVOSDO()
            rptObject = DalvodexAMService.findTibInboundOrderlinesVOCriteriaByOrder(findCtrl, InboundOrderId, findControl)
            If (rptObject Is Nothing) Then
                Return (New List(Of BrireRa.TibInboundOrderlinesVOSDO)()).ToArray()
            End If
            Return rptObject


        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrderLinesDao.findTmtPlantsVL1'" + vbLf + ex.Message)

            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Code is forwarded unchanged alongside PackingSlipId; how it narrows the lines is up to the
    ''' service.
    ''' </summary>
    Public Function findVibInboundOrderLinesCriteria(ByVal PackingSlipId As Long, ByVal Code As String) As BrireRa.VibInboundOrderLinesSDO()
        Try
            Dim findCtrl As BrireRa.FindCriteria
            findCtrl = New BrireRa.FindCriteria
            findCtrl.fetchSize = 4096
            findCtrl.fetchStart = 0
            Dim findControl As BrireRa.FindControl
            findControl = New BrireRa.FindControl
            findControl.retrieveAllTranslations = False


            Dim rptObject As BrireRa.VibInboundOrderLinesSDO()
            rptObject = DalvodexAMService.findVibInboundOrderLinesCriteria(findCtrl, PackingSlipId, Code, findControl)
            If (rptObject Is Nothing) Then
                Return (New List(Of BrireRa.VibInboundOrderLinesSDO)()).ToArray()
            End If
            Return rptObject


        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrderLinesDao.findVibInboundOrderLinesCriteria'" + vbLf + ex.Message)

            Throw ex
        End Try

    End Function


End Class
