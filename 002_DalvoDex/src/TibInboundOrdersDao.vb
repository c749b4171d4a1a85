''' <summary>
''' Wraps the shared DalvodexAMService proxy's inbound-order, outbound-order, picking, labelling and
''' lookup calls so that callers pass plain ids, strings and paging numbers. Search methods fill a
''' FindCriteria from the caller's Take and Skip and a FindControl with translations turned off,
''' call the service, then convert the returned array. The single-row lookup returns index zero.
''' Create, open, close, print, process and delete methods pass their arguments straight through.
''' Every method writes a failure to the debug output and then rethrows it, so callers still see
''' each service error.
''' </summary>
Public Class TibInboundOrdersDao

    ''' <summary>
    ''' Created with the DAO instance and used by every method here, so one instance makes all its
    ''' calls through this single proxy object.
    ''' </summary>
    Dim DalvodexAMService As New DalvoDex.BrireRa.DalvodexAMService

    Public Function findTibInboundOrdersVOCriteriaByKey(ByVal InboundOrderId As Int64) As BrireRa.TibInboundOrdersVOSDO
        Try
            Dim fc As New BrireRa.FindCriteria
            ' A fetch size of 1 starting at row 0 asks the service for just the first row that
            ' matches the key.
            fc.fetchSize = 1
            fc.fetchStart = 0
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            Dim Result() As BrireRa.TibInboundOrdersVOSDO = DalvodexAMService.findTibInboundOrdersVOCriteriaByKey(fc, InboundOrderId, fcr)
            ' A Nothing array from the service is passed on as Nothing, so callers must check the
            ' result before using it.
            If Result Is Nothing Then
                Return Nothing
            End If

            ' The row at index zero is taken as the match for the key.
            Return Result(0)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findTmtPlantsVL1'" + vbLf + ex.Message)
            ' Rethrows the caught exception after logging, so the debug line is only a trace and
            ' the caller still handles the failure.
            Throw ex
        End Try
    End Function

    Public Sub createInboundLine(ByVal OwnerId As Int64, ByVal DepotId As Int64, ByVal PackingSlipId As Int64, ByVal InboundOrderId As Int64, ByVal ItemId As Int64, ByVal LpnCode As String, _
    ByVal Qty As Decimal, ByVal Lot As String, ByVal CreatedDate As System.DateTime, _
    ByVal ExpDate As System.DateTime, ByVal Wheigh As Decimal, ByVal Serial As String, ByVal Fields As String, _
    ByVal Uname As String, ByVal QualityStateId As Int64, ByVal TskRefId As Decimal)
        Try


            ' Each date string stays Nothing unless a real date was supplied.
            Dim strCreatedDate As String = Nothing
            ' In Visual Basic, comparing a DateTime with Nothing compares it with the type's
            ' default value, so an unset date reaches the service as Nothing. Any other date
            ' becomes two-digit day, two-digit month and four-digit year, so day 5 of month 3
            ' gives "05/03/" followed by the year. The "/" in a custom format is replaced by the
            ' current culture's date separator.
            If (CreatedDate <> Nothing) Then strCreatedDate = CreatedDate.ToString("dd/MM/yyyy")
            Dim strExpDate As String = Nothing
            If (ExpDate <> Nothing) Then strExpDate = ExpDate.ToString("dd/MM/yyyy")

            ' TskRefId is sent as the task argument after Convert.ToInt64, which rounds to the
            ' nearest whole number with halves going to even, so 12.5 gives 12 and 13.5 gives 14.
            ' QualityStateId is passed ahead of Fields, unlike the order of this method's own
            ' parameters.
            DalvodexAMService.createInboundLine(OwnerId, DepotId, Convert.ToInt64(TskRefId), ItemId, LpnCode, Qty, Lot, strCreatedDate, strExpDate, Wheigh, Serial, QualityStateId, Fields, Uname)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.createInboundLine'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub

    Public Sub OpenInboundTaskContainer(ByVal TaskId As Int64, ByVal LpnId As Int64, ByVal Uname As String)
        Try
            ' Opens the container on the task by the LPN's numeric id, whereas closing identifies
            ' it by LPN code.
            DalvodexAMService.openInboundTaskContainer(TaskId, LpnId, Uname)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.OpenContainer'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub
    Public Sub CloseInboundTaskContainer(ByVal OwnerId As Int64, ByVal DepotId As Int64, ByVal TaskId As Int64, ByVal LpnCode As String, ByVal LocationType As String, ByVal LocationId As Int64, ByVal Uname As String)
        Try
            ' Sends the owner, depot, task, LPN code, a location type with its id, and the user
            ' name, in that order.
            DalvodexAMService.closeInboundTaskContainer(OwnerId, DepotId, TaskId, LpnCode, LocationType, LocationId, Uname)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.CloseContainer'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub

    Public Function findVobOutboundOrdersVo1Criteria(pOwnerId As Int64, pDepotId As Int64, pCriteria As String, Skip As Int64, Take As Int64) As System.Collections.Generic.List(Of DalvoDex.BrireRa.VobOutboundOrdersVo1SDO)
        Try
            Dim fc As New BrireRa.FindCriteria
            ' Take becomes the page size as given; this method applies no default when it is zero.
            fc.fetchSize = Take
            ' Skip of 1 maps to row 0 and any other value is used as given, so Skip 1 starts at 0
            ' and Skip 40 starts at 40.
            If (Skip = 1) Then
                fc.fetchStart = 0
            Else
                fc.fetchStart = Skip
            End If
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            Dim Result() As BrireRa.VobOutboundOrdersVo1SDO = DalvodexAMService.findVobOutboundOrdersVo1Criteria(fc, pOwnerId, pDepotId, pCriteria, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If
            ' The array becomes a List through LINQ, so an empty array gives an empty list while
            ' Nothing is returned as Nothing.
            Return Result.ToList()
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findTmtPlantsVL1'" + vbLf + ex.Message)
            Throw ex
        End Try

    End Function

    Public Function findVibInboundOrdersVo1Criteria(pOwnerId As Int64, pDepotId As Int64, pCriteria As String, Skip As Int64, Take As Int64) As System.Collections.Generic.List(Of DalvoDex.BrireRa.VibInboundOrdersVo1SDO)
        Try
            Dim fc As New BrireRa.FindCriteria
            fc.fetchSize = Take
            ' Here Skip is treated as a one-based row number: Skip 1 gives fetchStart 0 and Skip
            ' 21 gives 20. The outbound search above keeps Skip 21 as 21.
            If (Skip = 1) Then
                fc.fetchStart = 0
            Else
                fc.fetchStart = Skip - 1
            End If
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            Dim Result() As BrireRa.VibInboundOrdersVo1SDO = DalvodexAMService.findVibInboundOrdersVo1Criteria(fc, pOwnerId, pDepotId, pCriteria, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If
            Return Result.ToList()
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findTmtPlantsVL1'" + vbLf + ex.Message)
            Throw ex
        End Try

    End Function
    Public Function findVmtProvidersVo1Criteria(pOwnerId As Int64, pDepotId As Int64, pCriteria As String, Skip As Int64, Take As Int64) As System.Collections.Generic.List(Of DalvoDex.BrireRa.VmtProvidersVo1SDO)
        Try
            Dim fc As New BrireRa.FindCriteria
            fc.fetchSize = Take
            If (Skip = 1) Then
                fc.fetchStart = 0
            Else
                ' Uses the same one-based mapping as the inbound-order search, so Skip 11 starts
                ' at row 10.
                fc.fetchStart = Skip - 1
            End If
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            ' The provider query is given the owner and the criteria text together with the paging
            ' settings.
            Dim Result() As BrireRa.VmtProvidersVo1SDO = DalvodexAMService.findVmtProvidersVo1Criteria(fc, pOwnerId, pCriteria, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If
            Return Result.ToList()
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVmtProvidersVo1Criteria'" + vbLf + ex.Message)
            Throw ex
        End Try

    End Function
    Public Function findVmtInboundTypesVo1Criteria(pOwnerId As Int64, pDepotId As Int64, pCriteria As String, Skip As Int64, Take As Int64) As System.Collections.Generic.List(Of DalvoDex.BrireRa.VmtInboundTypesVo1SDO)
        Try
            Dim fc As New BrireRa.FindCriteria
            fc.fetchSize = Take
            If (Skip = 1) Then
                fc.fetchStart = 0
            Else
                ' Skip other than 1 is used as a zero-based start, as in the outbound-order
                ' search.
                fc.fetchStart = Skip
            End If
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            ' The inbound-type query is keyed by owner and depot.
            Dim Result() As BrireRa.VmtInboundTypesVo1SDO = DalvodexAMService.findVmtInboundTypesVo1Criteria(fc, pOwnerId, pDepotId, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If
            Return Result.ToList()
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVmtProvidersVo1Criteria'" + vbLf + ex.Message)
            Throw ex
        End Try

    End Function

    Public Function createInboundOrder(ByVal iboOwnerId As Int64, ByVal iboDepotId As Int64, ByVal IboId As Int64, ByVal iboOrder As String, ByVal iboOrder2 As String, ByVal iboPurchaseOrder As String, ByVal iboInvoice As String, ByVal iboDate As String, _
                                       ByVal iboServiceDate As String, ByVal iboProviderId As Int64, ByVal iboInboundTypeId As Int64, ByVal iboState As String, ByVal iboNotes As String, _
                                       ByVal iboLines As String, ByVal uName As String) As Long
        Try
            ' The order header, its two dates as strings and all its lines packed into the single
            ' iboLines string go in one service call. The Long the service returns is handed back
            ' unchanged.
            Return DalvodexAMService.createInboundOrder(iboOwnerId, iboDepotId, IboId, iboOrder, iboOrder2, iboPurchaseOrder, iboInvoice, iboDate, _
                                       iboServiceDate, iboProviderId, iboInboundTypeId, iboState, iboNotes, iboLines, uName)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.createInboundOrder'" & vbLf & ex.Message)
            Throw ex
        End Try

    End Function
    Public Function findVmtItemsVo5CriteriaByCode(Code As String, pOwnerId As Int64, Skip As Int64, Take As Int64) As System.Collections.Generic.List(Of DalvoDex.BrireRa.VmtItemsVo5SDO)
        Try
            Dim fc As New BrireRa.FindCriteria
            ' A Take of 0 falls back to 20 rows, so Skip 1 with Take 0 requests rows 0 to 19.
            If (Take = 0) Then
                Take = 20
            End If
            fc.fetchSize = Take
            If (Skip = 1) Then
                fc.fetchStart = 0
            Else
                fc.fetchStart = Skip
            End If
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            Dim Result() As BrireRa.VmtItemsVo5SDO = DalvodexAMService.findVmtItemsVo5CriteriaByCode(fc, pOwnerId, Code, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If
            ' As with the other list searches, Nothing is returned as Nothing rather than as an
            ' empty list.
            Return Result.ToList()
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVmtItemsVo1CriteriaByCode'" + vbLf + ex.Message)
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Unlike the list searches, this returns the service's array itself, and Nothing passes
    ''' through unchanged.
    ''' </summary>
    Public Function findVobOutboundOrderlinesVo4Criteria(pOboId As Int64, pOwnerId As Int64, pDepotId As Int64, Skip As Int64, Take As Int64) As BrireRa.VobOutboundOrderlinesVo4SDO()
        Try
            Dim fc As New BrireRa.FindCriteria
            fc.fetchSize = Take
            If (Skip = 1) Then
                fc.fetchStart = 0
            Else
                ' Skip of 1 maps to 0 and any other value is used as a zero-based start.
                fc.fetchStart = Skip
            End If
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            Dim Result() As BrireRa.VobOutboundOrderlinesVo4SDO = DalvodexAMService.findVobOutboundOrderlinesVo4Criteria(fc, pOboId, pOwnerId, pDepotId, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If
            Return Result
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVibInboundOrdersVo1Criteria'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function

    Public Sub processPickingLineUfn(pOwnerId As Int64, pDepotId As Int64, pOboId As Int64, pOolId As Int64, pItemId As Int64, pLpiId As Int64, pDstLpnCode As String, pQty As Decimal, uName As String)
        Try
            ' Forwards one picking step: the order, the order line, the item, the source LPN item,
            ' the destination LPN code and the quantity.
            DalvodexAMService.processPickingLineUfn(pOwnerId, pDepotId, pOboId, pOolId, pItemId, pLpiId, pDstLpnCode, pQty, uName)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.processPickingLineUfn'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub
    Public Function findVibInboundOrderlinesVo1Criteria(pIboId As Int64, Skip As Int64, Take As Int64) As BrireRa.VibInboundOrderlinesVo1SDO()
        Try
            Dim fc As New BrireRa.FindCriteria
            fc.fetchSize = Take
            If (Skip = 1) Then
                fc.fetchStart = 0
            Else
                ' Same paging as the outbound-line search: Skip 1 gives 0 and Skip 25 gives 25.
                fc.fetchStart = Skip
            End If
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            Dim Result() As BrireRa.VibInboundOrderlinesVo1SDO = DalvodexAMService.findVibInboundOrderlinesVo1Criteria(fc, pIboId, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If
            ' The raw array is returned, so a caller gets Nothing, an empty array or the rows
            ' exactly as the service sent them.
            Return Result
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVmtProvidersVo1Criteria'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Function findVobPickingTplOolVo1Criteria(pOolId As Int64, pOwnerId As Int64, pDepotId As Int64, Skip As Int64, Take As Int64) As BrireRa.VobPickingTplOolVo1SDO()
        Try
            Dim fc As New BrireRa.FindCriteria
            fc.fetchSize = Take
            If (Skip = 1) Then
                fc.fetchStart = 0
            Else
                fc.fetchStart = Skip
            End If
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            ' Picking rows are found by outbound-order line together with owner and depot.
            Dim Result() As BrireRa.VobPickingTplOolVo1SDO = DalvodexAMService.findVobPickingTplOolVo1Criteria(fc, pOolId, pOwnerId, pDepotId, fcr)
            If Result Is Nothing Then
                Return Nothing
            End If
            Return Result
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findVobPickingTplOolVo1Criteria'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Sub deletePickingLineUfn(pOwnerId As Int64, pDepotId As Int64, pKoId As Int64, uName As String)
        Try
            ' Removes a picking record identified by pKoId within the given owner and depot.
            DalvodexAMService.deletePickingLineUfn(pOwnerId, pDepotId, pKoId, uName)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.processPickingLineUfn'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub


    Public Function findOutboundOrdersVo1ResultSet(pOwnerId As Int64, pDepotId As Int64, pCriteria As String, pSortExpression As String, Skip As Int64, Take As Int64) As String()
        Try
            Dim fc As New BrireRa.FindCriteria
            fc.fetchSize = Take
            If (Skip = 1) Then
                fc.fetchStart = 0
            Else
                fc.fetchStart = Skip
            End If
            Dim fcr As New BrireRa.FindControl
            fcr.retrieveAllTranslations = False
            ' Skip and Take reach the service exactly as given, together with the criteria and
            ' sort expression. So here a Skip of 1 is not turned into 0, and the rows come back as
            ' an array of strings.
            Return DalvodexAMService.findOutboundOrdersVo1ResultSet(pOwnerId, pDepotId, pCriteria, pSortExpression, Skip, Take)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.findTmtPlantsVL1'" + vbLf + ex.Message)
            Throw ex
        End Try
    End Function
    Public Sub PrinterInboundLine(ByVal OwnerId As Int64, ByVal DepotId As Int64, ByVal TaskId As Int64, ByVal Sku As String, ByVal pQty As Int64, ByVal Uname As String)
        Try
            ' Forwards to the service's label printing with the SKU text and a whole-number
            ' quantity of labels, not a decimal one.
            DalvodexAMService.printInboundLabels(OwnerId, DepotId, TaskId, Sku, pQty, Uname)

        Catch ex As Exception
            Debug.WriteLine("Exception on 'TibInboundOrdersDao.PrinterInboundLine'" & vbLf & ex.Message)
            Throw ex
        End Try
    End Sub


End Class
