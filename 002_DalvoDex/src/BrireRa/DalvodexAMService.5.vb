' Forwards warehouse lookups and one item-swap operation to a remote SOAP web service, using the
' machinery inherited from SoapHttpClientProtocol. Each operation follows one pattern. A
' synchronous method marked with SoapDocumentMethodAttribute packs its arguments into an object
' array and calls Invoke, while a Begin/End pair does the same through BeginInvoke and EndInvoke.
' The Begin methods carry no SOAP attribute of their own, because the base class finds the
' operation from the method-name string, so that string must match a synchronous method of this
' class exactly. Every call on an instance uses the same inherited Url, Credentials and Timeout
' settings.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa
    
    Partial Public Class DalvodexAMService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Function BeginpickSwapLpnItems(ByVal ownerId As Long, ByVal depotId As Long, ByVal tplId As Long, ByVal targetData As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The string names the synchronous operation whose SOAP attribute and parameter list
            ' BeginInvoke reads. The array order ownerId, depotId, tplId, targetData, uName must
            ' match that method's parameter order, because values are bound by position, not by
            ' name. The call returns at once, and callback runs on completion with asyncState
            ' available from the IAsyncResult.
            Return Me.BeginInvoke("pickSwapLpnItems", New Object() {ownerId, depotId, tplId, targetData, uName}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndpickSwapLpnItems(ByVal asyncResult As System.IAsyncResult)
            ' Pass the IAsyncResult returned by BeginpickSwapLpnItems. EndInvoke waits if the call
            ' is still running and rethrows any SOAP fault or transport error raised during it.
            ' The returned array is discarded because this operation yields no value to the
            ' caller.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTinMaterialByCriteriaVO2", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTinMaterialByCriteriaVO2(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pSku As String, ByVal pCriteria As String, ByVal pBusinessRules As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            ' Invoke blocks until the response arrives or Timeout elapses. It serializes the eight
            ' values as child elements of a wrapper named after the operation, in the literal
            ' document style set by the attribute. pSkip and pTake go out unchanged with no range
            ' check here, so pSkip = 20 and pTake = 10 reach the service exactly as given, and any
            ' paging rule is the service's own.
            Dim results() As Object = Me.Invoke("findTinMaterialByCriteriaVO2", New Object() {pOwnerId, pDepotId, pSku, pCriteria, pBusinessRules, pSortExpression, pSkip, pTake})
            ' Element 0 holds the deserialized return, read from repeated "result" elements into a
            ' String array. If it is Nothing, CType passes Nothing through, so callers should test
            ' for it before reading Length.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTinMaterialByCriteriaVO2(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pSku As String, ByVal pCriteria As String, ByVal pBusinessRules As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The eight values follow the same order as in the synchronous call. callback and
            ' asyncState are not sent to the service and only drive completion notification.
            Return Me.BeginInvoke("findTinMaterialByCriteriaVO2", New Object() {pOwnerId, pDepotId, pSku, pCriteria, pBusinessRules, pSortExpression, pSkip, pTake}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTinMaterialByCriteriaVO2(ByVal asyncResult As System.IAsyncResult) As String()
            ' EndInvoke yields the same array shape Invoke would, so index 0 is again the return
            ' value. Use only the IAsyncResult from BeginfindTinMaterialByCriteriaVO2 here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getTmtDepotsVO1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function getTmtDepotsVO1(ByVal dptId As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtDepotsVOSDO
            ' The single Long is sent under an element named dptId. Wrapped-style element names
            ' come from the parameter names, so renaming this parameter changes the wire message
            ' the service must accept.
            Dim results() As Object = Me.Invoke("getTmtDepotsVO1", New Object() {dptId})
            ' Returns one object rather than an array. The cast adds no existence check, so
            ' whatever the service returns for an unknown key arrives here unchanged, including
            ' Nothing.
            Return CType(results(0),TmtDepotsVOSDO)
        End Function
        
        '''<remarks/>
        Public Function BegingetTmtDepotsVO1(ByVal dptId As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation-name string as the synchronous method; a mismatch would make
            ' BeginInvoke fail to find the operation metadata.
            Return Me.BeginInvoke("getTmtDepotsVO1", New Object() {dptId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetTmtDepotsVO1(ByVal asyncResult As System.IAsyncResult) As TmtDepotsVOSDO
            ' Completes the call started by BegingetTmtDepotsVO1 and rethrows any fault raised
            ' while it ran.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TmtDepotsVOSDO)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTmtOwnerDepotsVL1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTmtOwnerDepotsVL1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtOwnerDepotsVLSDO()
            ' findCriteria and findControl are complex types that XmlSerializer writes from their
            ' public members. Because the call is synchronous, they are serialized before Invoke
            ' returns, so later changes to them do not affect this request.
            Dim results() As Object = Me.Invoke("findTmtOwnerDepotsVL1", New Object() {findCriteria, findControl})
            ' The repeated "result" elements become an array of TmtOwnerDepotsVLSDO. A Nothing
            ' element passes through the cast unchanged.
            Return CType(results(0),TmtOwnerDepotsVLSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTmtOwnerDepotsVL1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same two-argument payload as findTmtOwnerDepotsVL1. Completion is reported through
            ' callback, or by a later call to EndfindTmtOwnerDepotsVL1, which must still be made
            ' to obtain the result.
            Return Me.BeginInvoke("findTmtOwnerDepotsVL1", New Object() {findCriteria, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTmtOwnerDepotsVL1(ByVal asyncResult As System.IAsyncResult) As TmtOwnerDepotsVLSDO()
            ' Index 0 of the completed response is the return value, matching the synchronous
            ' form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TmtOwnerDepotsVLSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getTmtOwnersVO1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function getTmtOwnersVO1(ByVal ownId As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtOwnersVOSDO
            ' Sends the key under the element name ownId. Any fault from the service surfaces here
            ' as an exception rather than a Nothing result.
            Dim results() As Object = Me.Invoke("getTmtOwnersVO1", New Object() {ownId})
            Return CType(results(0),TmtOwnersVOSDO)
        End Function
        
        '''<remarks/>
        Public Function BegingetTmtOwnersVO1(ByVal ownId As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Packs the one key plus notification arguments, mirroring getTmtOwnersVO1.
            Return Me.BeginInvoke("getTmtOwnersVO1", New Object() {ownId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetTmtOwnersVO1(ByVal asyncResult As System.IAsyncResult) As TmtOwnersVOSDO
            ' Pass only the IAsyncResult from BegingetTmtOwnersVO1, since the result array shape
            ' depends on the operation that was started.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TmtOwnersVOSDO)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTmtPlantsVL1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTmtPlantsVL1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtPlantsVLSDO()
            ' Same criteria-plus-control shape as findTmtOwnerDepotsVL1; only the operation name
            ' and the element type of the result differ. The SOAPAction value in the attribute and
            ' the method name must both match the service.
            Dim results() As Object = Me.Invoke("findTmtPlantsVL1", New Object() {findCriteria, findControl})
            Return CType(results(0),TmtPlantsVLSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTmtPlantsVL1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation string must stay in step with findTmtPlantsVL1, because the base class
            ' looks up serialization metadata by that name.
            Return Me.BeginInvoke("findTmtPlantsVL1", New Object() {findCriteria, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTmtPlantsVL1(ByVal asyncResult As System.IAsyncResult) As TmtPlantsVLSDO()
            ' Returns the completed response's first element as an array of TmtPlantsVLSDO.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TmtPlantsVLSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTibInboundOrderlinesVOCriteriaByOrder", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTibInboundOrderlinesVOCriteriaByOrder(ByVal findCriteria As FindCriteria, ByVal inboundOrderId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TibInboundOrderlinesVOSDO()
            ' inboundOrderId sits between the two control objects. Moving it to the end of the
            ' array would put a Long where findControl is expected, and the request would fail to
            ' serialize.
            Dim results() As Object = Me.Invoke("findTibInboundOrderlinesVOCriteriaByOrder", New Object() {findCriteria, inboundOrderId, findControl})
            Return CType(results(0),TibInboundOrderlinesVOSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTibInboundOrderlinesVOCriteriaByOrder(ByVal findCriteria As FindCriteria, ByVal inboundOrderId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keeps the same three-value order as the synchronous call: criteria, order id,
            ' control.
            Return Me.BeginInvoke("findTibInboundOrderlinesVOCriteriaByOrder", New Object() {findCriteria, inboundOrderId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTibInboundOrderlinesVOCriteriaByOrder(ByVal asyncResult As System.IAsyncResult) As TibInboundOrderlinesVOSDO()
            ' Waits for and unpacks the response of
            ' BeginfindTibInboundOrderlinesVOCriteriaByOrder.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TibInboundOrderlinesVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTibInboundOrdersVOCriteriaByKey", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTibInboundOrdersVOCriteriaByKey(ByVal findCriteria As FindCriteria, ByVal inboundOrderId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TibInboundOrdersVOSDO()
            ' Same parameter layout as findTibInboundOrderlinesVOCriteriaByOrder, but it calls a
            ' different operation and expects TibInboundOrdersVOSDO elements back. Keep the two
            ' operation names distinct when editing.
            Dim results() As Object = Me.Invoke("findTibInboundOrdersVOCriteriaByKey", New Object() {findCriteria, inboundOrderId, findControl})
            Return CType(results(0),TibInboundOrdersVOSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTibInboundOrdersVOCriteriaByKey(ByVal findCriteria As FindCriteria, ByVal inboundOrderId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Packs criteria, order id and control in the declared order for the asynchronous
            ' form.
            Return Me.BeginInvoke("findTibInboundOrdersVOCriteriaByKey", New Object() {findCriteria, inboundOrderId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTibInboundOrdersVOCriteriaByKey(ByVal asyncResult As System.IAsyncResult) As TibInboundOrdersVOSDO()
            ' Index 0 is cast to the order array; a fault raised while the call ran is rethrown
            ' here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TibInboundOrdersVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getTinLpnitemsVO1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function getTinLpnitemsVO1(ByVal lpiId As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> TinLpnitemsVOSDO
            ' A single key sent as lpiId. The response is one object, not a list, so no paging
            ' arguments apply.
            Dim results() As Object = Me.Invoke("getTinLpnitemsVO1", New Object() {lpiId})
            Return CType(results(0),TinLpnitemsVOSDO)
        End Function
        
        '''<remarks/>
        Public Function BegingetTinLpnitemsVO1(ByVal lpiId As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts getTinLpnitemsVO1 without blocking the caller's thread.
            Return Me.BeginInvoke("getTinLpnitemsVO1", New Object() {lpiId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetTinLpnitemsVO1(ByVal asyncResult As System.IAsyncResult) As TinLpnitemsVOSDO
            ' Pair with BegingetTinLpnitemsVO1; calling it before completion blocks until the
            ' response arrives.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TinLpnitemsVOSDO)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTinPutawayTasksVOCriteriaByKey", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTinPutawayTasksVOCriteriaByKey(ByVal findCriteria As FindCriteria, ByVal key As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TinPutawayTasksVOSDO()
            ' The Long goes out under the generic element name "key". The service decides which
            ' field it matches, and nothing in this method constrains that.
            Dim results() As Object = Me.Invoke("findTinPutawayTasksVOCriteriaByKey", New Object() {findCriteria, key, findControl})
            Return CType(results(0),TinPutawayTasksVOSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTinPutawayTasksVOCriteriaByKey(ByVal findCriteria As FindCriteria, ByVal key As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same criteria, key, control ordering as the synchronous form.
            Return Me.BeginInvoke("findTinPutawayTasksVOCriteriaByKey", New Object() {findCriteria, key, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTinPutawayTasksVOCriteriaByKey(ByVal asyncResult As System.IAsyncResult) As TinPutawayTasksVOSDO()
            ' Returns the putaway task array from the completed call's first result element.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TinPutawayTasksVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTlyRackPositionsVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTlyRackPositionsVOCriteria(ByVal findCriteria As FindCriteria, ByVal column As Long, ByVal height As Long, ByVal depth As Long, ByVal lane As String, ByVal depotId As Long, ByVal ownerId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TlyRackPositionsVOSDO()
            ' Values bind by position, so column, height and depth, all of type Long, must stay in
            ' this order. For column 3, height 2 and depth 1, the array is {findCriteria, 3, 2, 1,
            ' lane, depotId, ownerId, findControl}. Swapping two Longs would still compile but
            ' query a different rack position.
            Dim results() As Object = Me.Invoke("findTlyRackPositionsVOCriteria", New Object() {findCriteria, column, height, depth, lane, depotId, ownerId, findControl})
            Return CType(results(0),TlyRackPositionsVOSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTlyRackPositionsVOCriteria(ByVal findCriteria As FindCriteria, ByVal column As Long, ByVal height As Long, ByVal depth As Long, ByVal lane As String, ByVal depotId As Long, ByVal ownerId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Any reordering here must mirror the synchronous method exactly, including depotId
            ' before ownerId.
            Return Me.BeginInvoke("findTlyRackPositionsVOCriteria", New Object() {findCriteria, column, height, depth, lane, depotId, ownerId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTlyRackPositionsVOCriteria(ByVal asyncResult As System.IAsyncResult) As TlyRackPositionsVOSDO()
            ' Completes the rack-position lookup and unpacks index 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TlyRackPositionsVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinLpnsVo3CriteriaByCode", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findVinLpnsVo3CriteriaByCode(ByVal findCriteria As FindCriteria, ByVal code As String, ByVal ownerId As Long, ByVal depotId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinLpnsVo3SDO()
            ' Here ownerId precedes depotId, the reverse of findTlyRackPositionsVOCriteria. Since
            ' both are Long, passing them in the wrong order compiles silently and sends
            ' mismatched ids.
            Dim results() As Object = Me.Invoke("findVinLpnsVo3CriteriaByCode", New Object() {findCriteria, code, ownerId, depotId, findControl})
            Return CType(results(0),VinLpnsVo3SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVinLpnsVo3CriteriaByCode(ByVal findCriteria As FindCriteria, ByVal code As String, ByVal ownerId As Long, ByVal depotId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Preserves the ownerId, depotId order of findVinLpnsVo3CriteriaByCode.
            Return Me.BeginInvoke("findVinLpnsVo3CriteriaByCode", New Object() {findCriteria, code, ownerId, depotId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVinLpnsVo3CriteriaByCode(ByVal asyncResult As System.IAsyncResult) As VinLpnsVo3SDO()
            ' Returns the LPN array produced by the completed call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinLpnsVo3SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtItemsVo1CriteriaByCode", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findVmtItemsVo1CriteriaByCode(ByVal findCriteria As FindCriteria, ByVal code As String, ByVal ownerId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtItemsVo1SDO()
            ' Takes an owner but no depot, unlike the neighbouring code lookups, so the array has
            ' four values.
            Dim results() As Object = Me.Invoke("findVmtItemsVo1CriteriaByCode", New Object() {findCriteria, code, ownerId, findControl})
            Return CType(results(0),VmtItemsVo1SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVmtItemsVo1CriteriaByCode(ByVal findCriteria As FindCriteria, ByVal code As String, ByVal ownerId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Four payload values followed by the two notification arguments.
            Return Me.BeginInvoke("findVmtItemsVo1CriteriaByCode", New Object() {findCriteria, code, ownerId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVmtItemsVo1CriteriaByCode(ByVal asyncResult As System.IAsyncResult) As VmtItemsVo1SDO()
            ' Pass the IAsyncResult from BeginfindVmtItemsVo1CriteriaByCode.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtItemsVo1SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTobPalletTasksVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTobPalletTasksVOCriteria(ByVal findCriteria As FindCriteria, ByVal key As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TobPalletTasksVOSDO()
            ' Returns the same TobPalletTasksVOSDO array type as
            ' findTobPalletTasksVOCriteriaByTask. The operations differ in name and in the element
            ' name of the middle argument, key here versus taskId there.
            Dim results() As Object = Me.Invoke("findTobPalletTasksVOCriteria", New Object() {findCriteria, key, findControl})
            Return CType(results(0),TobPalletTasksVOSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTobPalletTasksVOCriteria(ByVal findCriteria As FindCriteria, ByVal key As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the key-based pallet task lookup; the name string decides which of the two
            ' pallet task operations runs.
            Return Me.BeginInvoke("findTobPalletTasksVOCriteria", New Object() {findCriteria, key, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTobPalletTasksVOCriteria(ByVal asyncResult As System.IAsyncResult) As TobPalletTasksVOSDO()
            ' Unpacks the completed key-based pallet task response.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TobPalletTasksVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTobPalletTasksVOCriteriaByTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTobPalletTasksVOCriteriaByTask(ByVal findCriteria As FindCriteria, ByVal taskId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TobPalletTasksVOSDO()
            ' The middle Long is sent as taskId. Calling this operation instead of
            ' findTobPalletTasksVOCriteria with the same number sends a different element name and
            ' query.
            Dim results() As Object = Me.Invoke("findTobPalletTasksVOCriteriaByTask", New Object() {findCriteria, taskId, findControl})
            Return CType(results(0),TobPalletTasksVOSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTobPalletTasksVOCriteriaByTask(ByVal findCriteria As FindCriteria, ByVal taskId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the task-based variant with the same three-value order.
            Return Me.BeginInvoke("findTobPalletTasksVOCriteriaByTask", New Object() {findCriteria, taskId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTobPalletTasksVOCriteriaByTask(ByVal asyncResult As System.IAsyncResult) As TobPalletTasksVOSDO()
            ' Index 0 holds the pallet task array for the task-based call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TobPalletTasksVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinLpnOutboundOrdersVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findVinLpnOutboundOrdersVo1Criteria(ByVal findCriteria As FindCriteria, ByVal outboundOrderId As Long, ByVal lpnCode As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinLpnOutboundOrdersVo1SDO()
            ' Mixes a Long order id and a String lpnCode between the control objects. Both are
            ' sent as given, with no check here that either is set.
            Dim results() As Object = Me.Invoke("findVinLpnOutboundOrdersVo1Criteria", New Object() {findCriteria, outboundOrderId, lpnCode, findControl})
            Return CType(results(0),VinLpnOutboundOrdersVo1SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVinLpnOutboundOrdersVo1Criteria(ByVal findCriteria As FindCriteria, ByVal outboundOrderId As Long, ByVal lpnCode As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same four payload values, in the declared order.
            Return Me.BeginInvoke("findVinLpnOutboundOrdersVo1Criteria", New Object() {findCriteria, outboundOrderId, lpnCode, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVinLpnOutboundOrdersVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VinLpnOutboundOrdersVo1SDO()
            ' Completes the call and casts the first element to the LPN outbound order array.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinLpnOutboundOrdersVo1SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinOutboundPackingslipVo1CriteriaByKey", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findVinOutboundPackingslipVo1CriteriaByKey(ByVal findCriteria As FindCriteria, ByVal key As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinOutboundPackingslipVo1SDO()
            ' Sends the key under the element name "key" and expects packing-slip rows back.
            Dim results() As Object = Me.Invoke("findVinOutboundPackingslipVo1CriteriaByKey", New Object() {findCriteria, key, findControl})
            Return CType(results(0),VinOutboundPackingslipVo1SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVinOutboundPackingslipVo1CriteriaByKey(ByVal findCriteria As FindCriteria, ByVal key As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the packing-slip lookup asynchronously with criteria, key and control.
            Return Me.BeginInvoke("findVinOutboundPackingslipVo1CriteriaByKey", New Object() {findCriteria, key, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVinOutboundPackingslipVo1CriteriaByKey(ByVal asyncResult As System.IAsyncResult) As VinOutboundPackingslipVo1SDO()
            ' Rethrows any fault from the packing-slip call and otherwise returns index 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinOutboundPackingslipVo1SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTmtCasesVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTmtCasesVOCriteria(ByVal findCriteria As FindCriteria, ByVal ownerId As Long, ByVal depotId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtCasesVOSDO()
            ' ownerId comes before depotId here as well. Keep the array in step with the signature
            ' so the two Longs are not exchanged.
            Dim results() As Object = Me.Invoke("findTmtCasesVOCriteria", New Object() {findCriteria, ownerId, depotId, findControl})
            Return CType(results(0),TmtCasesVOSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTmtCasesVOCriteria(ByVal findCriteria As FindCriteria, ByVal ownerId As Long, ByVal depotId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Mirrors the synchronous argument order for the case lookup.
            Return Me.BeginInvoke("findTmtCasesVOCriteria", New Object() {findCriteria, ownerId, depotId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTmtCasesVOCriteria(ByVal asyncResult As System.IAsyncResult) As TmtCasesVOSDO()
            ' Returns the case array from the completed response.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TmtCasesVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTmtItemlistValuesVOCriteriaByList", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTmtItemlistValuesVOCriteriaByList(ByVal findCriteria As FindCriteria, ByVal pListId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtItemlistValuesVOSDO()
            ' pListId is the only filter besides the shared criteria and control objects, and is
            ' sent under the element name pListId.
            Dim results() As Object = Me.Invoke("findTmtItemlistValuesVOCriteriaByList", New Object() {findCriteria, pListId, findControl})
            ' Casts element 0 to the item-list values array; a Nothing result passes through
            ' unchanged.
            Return CType(results(0),TmtItemlistValuesVOSDO())
        End Function
        
    End Class
    
End Namespace
