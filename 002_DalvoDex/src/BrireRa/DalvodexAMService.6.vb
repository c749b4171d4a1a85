' Client calls to remote SOAP lookup operations. Each method puts its arguments, in declaration
' order, into an Object array and passes it with the operation name to the Invoke or BeginInvoke
' it inherits from SoapHttpClientProtocol. Invoke uses that name to find the method's
' SoapDocumentMethodAttribute, which sets the action, the request and response namespaces and the
' wrapped literal body. Each operation comes as a blocking method or as a Begin/End pair. The pair
' must be used in order, passing the IAsyncResult from Begin to the End method of the same
' operation. All calls on one instance share its inherited Url, credentials and timeout settings.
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
        Public Function BeginfindTmtItemlistValuesVOCriteriaByList(ByVal findCriteria As FindCriteria, ByVal pListId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the request and returns without waiting. The three arguments must stay in the
            ' order the operation's parameters are declared, because the serializer takes each
            ' array slot as the next wrapped element.
            Return Me.BeginInvoke("findTmtItemlistValuesVOCriteriaByList", New Object() {findCriteria, pListId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTmtItemlistValuesVOCriteriaByList(ByVal asyncResult As System.IAsyncResult) As TmtItemlistValuesVOSDO()
            ' EndInvoke blocks until the call started by
            ' BeginfindTmtItemlistValuesVOCriteriaByList completes. A SOAP fault or transport
            ' error is raised here, not in the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 of the result array is the deserialized return value. CType of a Nothing
            ' reference gives Nothing rather than throwing, so test the array before indexing it.
            Return CType(results(0),TmtItemlistValuesVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTobPackingOrderlinesVOCriteriaByLpnCode", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTobPackingOrderlinesVOCriteriaByLpnCode(ByVal findCriteria As FindCriteria, ByVal packingId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TobPackingOrderlinesVOSDO()
            ' Blocks until the response arrives. The string must equal this method's name, because
            ' Invoke looks up the attribute metadata by that name. The array has three slots:
            ' criteria, packingId boxed as a Long, and control.
            Dim results() As Object = Me.Invoke("findTobPackingOrderlinesVOCriteriaByLpnCode", New Object() {findCriteria, packingId, findControl})
            ' The repeated result elements of the wrapped response are gathered into this array
            ' type. If the deserialized object is some other type, CType throws
            ' InvalidCastException.
            Return CType(results(0),TobPackingOrderlinesVOSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTobPackingOrderlinesVOCriteriaByLpnCode(ByVal findCriteria As FindCriteria, ByVal packingId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation name and argument order as the blocking call above, so both
            ' forms send the same request body.
            Return Me.BeginInvoke("findTobPackingOrderlinesVOCriteriaByLpnCode", New Object() {findCriteria, packingId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTobPackingOrderlinesVOCriteriaByLpnCode(ByVal asyncResult As System.IAsyncResult) As TobPackingOrderlinesVOSDO()
            ' Pass only the IAsyncResult returned by
            ' BeginfindTobPackingOrderlinesVOCriteriaByLpnCode. A result from another operation's
            ' Begin would be read against the wrong return type.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as the blocking form. The response is read as TobPackingOrderlinesVOSDO
            ' elements whichever path made the call.
            Return CType(results(0),TobPackingOrderlinesVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinLpnsVo6ByCodeCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinLpnsVo6ByCodeCriteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinLpnsVo6SDO()
            ' Five slots in order: criteria, pOwnerId, pDepotId, pLpnCode, control. The two Long
            ' IDs are value types, so they always carry a number (0 when unset). pLpnCode is a
            ' reference and may be Nothing.
            Dim results() As Object = Me.Invoke("findVinLpnsVo6ByCodeCriteria", New Object() {findCriteria, pOwnerId, pDepotId, pLpnCode, findControl})
            ' The return is an array, so a lookup by code can yield several VinLpnsVo6SDO records,
            ' one per result element. Callers that want one record must choose it themselves.
            Return CType(results(0),VinLpnsVo6SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVinLpnsVo6ByCodeCriteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same five-slot payload as findVinLpnsVo6ByCodeCriteria. callback runs when the
            ' response is ready, and asyncState comes back through the IAsyncResult's AsyncState.
            Return Me.BeginInvoke("findVinLpnsVo6ByCodeCriteria", New Object() {findCriteria, pOwnerId, pDepotId, pLpnCode, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVinLpnsVo6ByCodeCriteria(ByVal asyncResult As System.IAsyncResult) As VinLpnsVo6SDO()
            ' Call at most once per IAsyncResult. This is where any failure from the asynchronous
            ' request shows up.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the same VinLpnsVo6SDO array type as the code-based search, since both
            ' operations share the result type.
            Return CType(results(0),VinLpnsVo6SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinLpnsVo6CriteriaByLocation", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinLpnsVo6CriteriaByLocation(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pLocationId As Long, ByVal pLocationType As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinLpnsVo6SDO()
            ' Seven slots, the widest payload here. pLpnCode sits at index 3, ahead of pLocationId
            ' and pLocationType at 4 and 5. Swapping pLpnCode and pLocationType would still
            ' compile as Object but would send the strings under the wrong element names.
            Dim results() As Object = Me.Invoke("findVinLpnsVo6CriteriaByLocation", New Object() {findCriteria, pOwnerId, pDepotId, pLpnCode, pLocationId, pLocationType, findControl})
            ' Shares the VinLpnsVo6SDO result type with the code-only search. Only the request
            ' parameters differ.
            Return CType(results(0),VinLpnsVo6SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVinLpnsVo6CriteriaByLocation(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pLocationId As Long, ByVal pLocationType As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array must mirror the seven-slot order of the blocking call exactly.
            ' callback and asyncState are not part of the SOAP body.
            Return Me.BeginInvoke("findVinLpnsVo6CriteriaByLocation", New Object() {findCriteria, pOwnerId, pDepotId, pLpnCode, pLocationId, pLocationType, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVinLpnsVo6CriteriaByLocation(ByVal asyncResult As System.IAsyncResult) As VinLpnsVo6SDO()
            ' Waits for the location search to finish and rethrows any error it raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 holds the VinLpnsVo6SDO array built from the response.
            Return CType(results(0),VinLpnsVo6SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobPickingTasklinesVo1CriteriaByTaskCode", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobPickingTasklinesVo1CriteriaByTaskCode(ByVal findCriteria As FindCriteria, ByVal pTpkId As Long, ByVal pCode As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobPickingTasklinesVo1SDO()
            ' Four slots: criteria, pTpkId, pCode, control. The Long task id comes before the
            ' string code, as in the parameter list.
            Dim results() As Object = Me.Invoke("findVobPickingTasklinesVo1CriteriaByTaskCode", New Object() {findCriteria, pTpkId, pCode, findControl})
            ' Returns VobPickingTasklinesVo1SDO rows, the same type as
            ' findVobPickingTasklinesVo1CriteriaByTask. The two differ only in whether pCode is
            ' sent.
            Return CType(results(0),VobPickingTasklinesVo1SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVobPickingTasklinesVo1CriteriaByTaskCode(ByVal findCriteria As FindCriteria, ByVal pTpkId As Long, ByVal pCode As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the code-filtered picking task line search asynchronously with the same
            ' four-slot payload.
            Return Me.BeginInvoke("findVobPickingTasklinesVo1CriteriaByTaskCode", New Object() {findCriteria, pTpkId, pCode, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVobPickingTasklinesVo1CriteriaByTaskCode(ByVal asyncResult As System.IAsyncResult) As VobPickingTasklinesVo1SDO()
            ' Its IAsyncResult must come from BeginfindVobPickingTasklinesVo1CriteriaByTaskCode.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Cast as in the blocking form. A Nothing in slot 0 passes through unchanged.
            Return CType(results(0),VobPickingTasklinesVo1SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobPickingTasklinesVo1CriteriaByTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobPickingTasklinesVo1CriteriaByTask(ByVal findCriteria As FindCriteria, ByVal pTpkId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobPickingTasklinesVo1SDO()
            ' Three slots, so no code filter is sent. Only pTpkId narrows the lines, together with
            ' whatever findCriteria carries.
            Dim results() As Object = Me.Invoke("findVobPickingTasklinesVo1CriteriaByTask", New Object() {findCriteria, pTpkId, findControl})
            ' Same row type as the code-filtered variant, so both results can be handled by the
            ' same code.
            Return CType(results(0),VobPickingTasklinesVo1SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVobPickingTasklinesVo1CriteriaByTask(ByVal findCriteria As FindCriteria, ByVal pTpkId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVobPickingTasklinesVo1CriteriaByTask", New Object() {findCriteria, pTpkId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVobPickingTasklinesVo1CriteriaByTask(ByVal asyncResult As System.IAsyncResult) As VobPickingTasklinesVo1SDO()
            ' Completes the task-only search and surfaces any fault from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Extracts the VobPickingTasklinesVo1SDO array from slot 0.
            Return CType(results(0),VobPickingTasklinesVo1SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTmtTaskTypesVO1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTmtTaskTypesVO1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtTaskTypesVOSDO()
            ' Only the two common parameters are sent. Any filtering must travel inside
            ' findCriteria, and paging or limits presumably inside findControl.
            Dim results() As Object = Me.Invoke("findTmtTaskTypesVO1", New Object() {findCriteria, findControl})
            ' Converts slot 0 to an array of TmtTaskTypesVOSDO. The method name ends in VO1, but
            ' the element type has no suffix.
            Return CType(results(0),TmtTaskTypesVOSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTmtTaskTypesVO1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form of the two-slot task type lookup.
            Return Me.BeginInvoke("findTmtTaskTypesVO1", New Object() {findCriteria, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTmtTaskTypesVO1(ByVal asyncResult As System.IAsyncResult) As TmtTaskTypesVOSDO()
            ' Waits on the IAsyncResult from BeginfindTmtTaskTypesVO1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same conversion as the blocking task type lookup.
            Return CType(results(0),TmtTaskTypesVOSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTmtCitiesVL1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTmtCitiesVL1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtCitiesVLSDO()
            ' Two slots again: criteria then control. The server decides which cities match from
            ' findCriteria alone.
            Dim results() As Object = Me.Invoke("findTmtCitiesVL1", New Object() {findCriteria, findControl})
            ' Returns TmtCitiesVLSDO elements, one per result element in the response.
            Return CType(results(0),TmtCitiesVLSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindTmtCitiesVL1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the city list request, with callback and asyncState handled by the base
            ' class.
            Return Me.BeginInvoke("findTmtCitiesVL1", New Object() {findCriteria, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindTmtCitiesVL1(ByVal asyncResult As System.IAsyncResult) As TmtCitiesVLSDO()
            ' Finishes the city request and rethrows its errors.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 cast to the city array type.
            Return CType(results(0),TmtCitiesVLSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getTscUsersVO1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTscUsersVO1(ByVal usrId As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> TscUsersVOSDO
            ' Unlike the find methods, this takes only a Long id with no criteria or control
            ' objects. The payload is a single slot.
            Dim results() As Object = Me.Invoke("getTscUsersVO1", New Object() {usrId})
            ' Returns one TscUsersVOSDO, not an array. A response without a result element leaves
            ' Nothing here.
            Return CType(results(0),TscUsersVOSDO)
        End Function
        
        '''<remarks/>
        Public Function BegingetTscUsersVO1(ByVal usrId As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous single-id user lookup. The array still wraps the one Long so
            ' BeginInvoke receives an Object array.
            Return Me.BeginInvoke("getTscUsersVO1", New Object() {usrId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetTscUsersVO1(ByVal asyncResult As System.IAsyncResult) As TscUsersVOSDO
            ' Finish with the IAsyncResult from BegingetTscUsersVO1 only.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Scalar cast of slot 0 to TscUsersVOSDO, mirroring the blocking form.
            Return CType(results(0),TscUsersVOSDO)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVibInboundOrderLinesCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVibInboundOrderLinesCriteria(ByVal findCriteria As FindCriteria, ByVal packingSlipId As Long, ByVal code As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VibInboundOrderLinesSDO()
            ' Four slots: criteria, packingSlipId, code, control. code is a String and may be
            ' Nothing, while packingSlipId always sends a number.
            Dim results() As Object = Me.Invoke("findVibInboundOrderLinesCriteria", New Object() {findCriteria, packingSlipId, code, findControl})
            ' Cast to VibInboundOrderLinesSDO array. Several lines can come back for one packing
            ' slip.
            Return CType(results(0),VibInboundOrderLinesSDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVibInboundOrderLinesCriteria(ByVal findCriteria As FindCriteria, ByVal packingSlipId As Long, ByVal code As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVibInboundOrderLinesCriteria", New Object() {findCriteria, packingSlipId, code, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVibInboundOrderLinesCriteria(ByVal asyncResult As System.IAsyncResult) As VibInboundOrderLinesSDO()
            ' Collects the inbound order line response or its error.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the VibInboundOrderLinesSDO array from slot 0.
            Return CType(results(0),VibInboundOrderLinesSDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinLpnsVo2Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinLpnsVo2Criteria(ByVal findCriteria As FindCriteria, ByVal ownerId As Long, ByVal depotId As Long, ByVal code As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinLpnsVo2SDO()
            ' Five slots in the order ownerId, depotId, code between criteria and control. The
            ' order matches findVinLpnsVo6ByCodeCriteria, but the result type differs.
            Dim results() As Object = Me.Invoke("findVinLpnsVo2Criteria", New Object() {findCriteria, ownerId, depotId, code, findControl})
            ' Returns VinLpnsVo2SDO rows, a different shape from the Vo6 searches above despite
            ' similar inputs.
            Return CType(results(0),VinLpnsVo2SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVinLpnsVo2Criteria(ByVal findCriteria As FindCriteria, ByVal ownerId As Long, ByVal depotId As Long, ByVal code As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form carrying the same five values in the same order.
            Return Me.BeginInvoke("findVinLpnsVo2Criteria", New Object() {findCriteria, ownerId, depotId, code, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVinLpnsVo2Criteria(ByVal asyncResult As System.IAsyncResult) As VinLpnsVo2SDO()
            ' Ends the Vo2 search. Each call must pair with its own Begin result.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 cast to VinLpnsVo2SDO array.
            Return CType(results(0),VinLpnsVo2SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobPickingTasklinesVo2CriteriaByLine", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobPickingTasklinesVo2CriteriaByLine(ByVal findCriteria As FindCriteria, ByVal currentId As Long, ByVal pickingTaskId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobPickingTasklinesVo2SDO()
            ' Two Longs in the order currentId then pickingTaskId. Both are Long, so swapping them
            ' compiles silently yet sends each value under the other's element.
            Dim results() As Object = Me.Invoke("findVobPickingTasklinesVo2CriteriaByLine", New Object() {findCriteria, currentId, pickingTaskId, findControl})
            ' Returns VobPickingTasklinesVo2SDO rows, the same type as the current line lookup
            ' below.
            Return CType(results(0),VobPickingTasklinesVo2SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVobPickingTasklinesVo2CriteriaByLine(ByVal findCriteria As FindCriteria, ByVal currentId As Long, ByVal pickingTaskId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keeps currentId before pickingTaskId, as the blocking call does.
            Return Me.BeginInvoke("findVobPickingTasklinesVo2CriteriaByLine", New Object() {findCriteria, currentId, pickingTaskId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVobPickingTasklinesVo2CriteriaByLine(ByVal asyncResult As System.IAsyncResult) As VobPickingTasklinesVo2SDO()
            ' Completes the by-line search and rethrows faults.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Extracts the Vo2 picking task line array.
            Return CType(results(0),VobPickingTasklinesVo2SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobPickingTasklinesVo2CurrentLineCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobPickingTasklinesVo2CurrentLineCriteria(ByVal findCriteria As FindCriteria, ByVal pickingTaskId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobPickingTasklinesVo2SDO()
            ' Three slots with no currentId. Only the task id is sent, next to the criteria and
            ' control objects.
            Dim results() As Object = Me.Invoke("findVobPickingTasklinesVo2CurrentLineCriteria", New Object() {findCriteria, pickingTaskId, findControl})
            ' Result type matches findVobPickingTasklinesVo2CriteriaByLine, so either call's
            ' output fits the same handler.
            Return CType(results(0),VobPickingTasklinesVo2SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVobPickingTasklinesVo2CurrentLineCriteria(ByVal findCriteria As FindCriteria, ByVal pickingTaskId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous current-line lookup with the three-slot payload.
            Return Me.BeginInvoke("findVobPickingTasklinesVo2CurrentLineCriteria", New Object() {findCriteria, pickingTaskId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVobPickingTasklinesVo2CurrentLineCriteria(ByVal asyncResult As System.IAsyncResult) As VobPickingTasklinesVo2SDO()
            ' Ends the current-line request started by the matching Begin method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 cast to the Vo2 line array.
            Return CType(results(0),VobPickingTasklinesVo2SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinLpnItemsVo4ByLpnIdCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinLpnItemsVo4ByLpnIdCriteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pSku As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinLpnItemsVo4SDO()
            ' Six slots: criteria, pOwnerId, pDepotId, pLpnCode, pSku, control. The two strings
            ' are adjacent, so swapping them would send each under the other's element.
            Dim results() As Object = Me.Invoke("findVinLpnItemsVo4ByLpnIdCriteria", New Object() {findCriteria, pOwnerId, pDepotId, pLpnCode, pSku, findControl})
            ' Returns VinLpnItemsVo4SDO elements. Note the capital I, which differs from
            ' VinLpnitemsVo3SDO further down.
            Return CType(results(0),VinLpnItemsVo4SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVinLpnItemsVo4ByLpnIdCriteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pSku As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinLpnItemsVo4ByLpnIdCriteria", New Object() {findCriteria, pOwnerId, pDepotId, pLpnCode, pSku, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVinLpnItemsVo4ByLpnIdCriteria(ByVal asyncResult As System.IAsyncResult) As VinLpnItemsVo4SDO()
            ' Completes the item search and surfaces any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Converts slot 0 to the Vo4 item array.
            Return CType(results(0),VinLpnItemsVo4SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobOutboundTasksVo1CriteriaByTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobOutboundTasksVo1CriteriaByTask(ByVal findCriteria As FindCriteria, ByVal pTaskId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobOutboundTasksVo1SDO()
            ' The task id comes first here, before owner and depot. The picking task LPN search
            ' below also starts with its task id, yet its parameter list is different.
            Dim results() As Object = Me.Invoke("findVobOutboundTasksVo1CriteriaByTask", New Object() {findCriteria, pTaskId, pOwnerId, pDepotId, findControl})
            ' Returns VobOutboundTasksVo1SDO, one element per matching task.
            Return CType(results(0),VobOutboundTasksVo1SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVobOutboundTasksVo1CriteriaByTask(ByVal findCriteria As FindCriteria, ByVal pTaskId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous outbound task lookup, sending pTaskId, pOwnerId, pDepotId in that
            ' order.
            Return Me.BeginInvoke("findVobOutboundTasksVo1CriteriaByTask", New Object() {findCriteria, pTaskId, pOwnerId, pDepotId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVobOutboundTasksVo1CriteriaByTask(ByVal asyncResult As System.IAsyncResult) As VobOutboundTasksVo1SDO()
            ' Ends the outbound task call with its own IAsyncResult.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 cast to the outbound task array.
            Return CType(results(0),VobOutboundTasksVo1SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobPickingtask_lpns_vo6CriteriaByTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobPickingtask_lpns_vo6CriteriaByTask(ByVal findCriteria As FindCriteria, ByVal pTpkId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobPickingtask_lpns_vo6SDO()
            ' Six slots: pTpkId, pOwnerId, pDepotId, pLpnCode between criteria and control. The
            ' underscores in the operation name must be kept, since Invoke looks up the method by
            ' this exact string.
            Dim results() As Object = Me.Invoke("findVobPickingtask_lpns_vo6CriteriaByTask", New Object() {findCriteria, pTpkId, pOwnerId, pDepotId, pLpnCode, findControl})
            ' Returns VobPickingtask_lpns_vo6SDO elements, with the lower-case and underscore
            ' spelling kept as declared.
            Return CType(results(0),VobPickingtask_lpns_vo6SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVobPickingtask_lpns_vo6CriteriaByTask(ByVal findCriteria As FindCriteria, ByVal pTpkId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form. The underscored name string must match the blocking method
            ' exactly.
            Return Me.BeginInvoke("findVobPickingtask_lpns_vo6CriteriaByTask", New Object() {findCriteria, pTpkId, pOwnerId, pDepotId, pLpnCode, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVobPickingtask_lpns_vo6CriteriaByTask(ByVal asyncResult As System.IAsyncResult) As VobPickingtask_lpns_vo6SDO()
            ' Completes the picking task LPN search and rethrows faults.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Cast of slot 0 to the underscored result array type.
            Return CType(results(0),VobPickingtask_lpns_vo6SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinLpnitemsVo3CriteriaByKey", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinLpnitemsVo3CriteriaByKey(ByVal findCriteria As FindCriteria, ByVal pLpiId As Long, ByVal pDepotId As Long, ByVal pOwnerId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinLpnitemsVo3SDO()
            ' Depot comes before owner here, the reverse of most owner/depot methods in this
            ' class. Both are Long, so passing them in the usual order would compile and send
            ' swapped values.
            Dim results() As Object = Me.Invoke("findVinLpnitemsVo3CriteriaByKey", New Object() {findCriteria, pLpiId, pDepotId, pOwnerId, findControl})
            ' Although the search is by key, the result is an array. Expect zero or more
            ' VinLpnitemsVo3SDO elements rather than exactly one.
            Return CType(results(0),VinLpnitemsVo3SDO())
        End Function
        
        '''<remarks/>
        Public Function BeginfindVinLpnitemsVo3CriteriaByKey(ByVal findCriteria As FindCriteria, ByVal pLpiId As Long, ByVal pDepotId As Long, ByVal pOwnerId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keeps the pDepotId-then-pOwnerId order of the blocking call.
            Return Me.BeginInvoke("findVinLpnitemsVo3CriteriaByKey", New Object() {findCriteria, pLpiId, pDepotId, pOwnerId, findControl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndfindVinLpnitemsVo3CriteriaByKey(ByVal asyncResult As System.IAsyncResult) As VinLpnitemsVo3SDO()
            ' Ends the key-based item lookup.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 cast to the Vo3 item array.
            Return CType(results(0),VinLpnitemsVo3SDO())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTmtDepotsVL1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTmtDepotsVL1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtDepotsVLSDO()
            ' Two-slot depot list lookup. As with cities and task types, all filtering rides in
            ' findCriteria.
            Dim results() As Object = Me.Invoke("findTmtDepotsVL1", New Object() {findCriteria, findControl})
            ' Converts slot 0 to TmtDepotsVLSDO array. It is Nothing when the response has no
            ' result value.
            Return CType(results(0),TmtDepotsVLSDO())
        End Function
        
    End Class
    
End Namespace
