' Client-side SOAP calls to a remote service, as part of a proxy class derived from
' SoapHttpClientProtocol. Each remote operation appears as a blocking method that sends the
' request through Invoke and waits, and as a BeginX/EndX pair that starts the same request through
' BeginInvoke and collects it later through EndInvoke. Every call packs its arguments into an
' object array in parameter order. The base class serializes that array as literal, wrapped XML,
' and the first element of the returned object array is cast to an array of the operation's result
' type. The only state the calls share is the proxy instance, so its base-class settings such as
' the URL, credentials and timeout apply to every call made through it.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa
    
    Partial Public Class DalvodexAMService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts findTmtDepotsVL1 without blocking and returns at once. When the request finishes,
        ''' callback is run, and asyncState comes back through the returned IAsyncResult's
        ''' AsyncState, so one callback can tell several pending calls apart.
        ''' </summary>
        Public Function BeginfindTmtDepotsVL1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The base class uses the name string to find the operation's SOAP metadata, so it
            ' must exactly match a method of this proxy that carries a
            ' SoapDocumentMethodAttribute. The array holds the arguments in that method's
            ' parameter order, because they are serialized by position.
            Return Me.BeginInvoke("findTmtDepotsVL1", New Object() {findCriteria, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Collects the result of a call started by BeginfindTmtDepotsVL1. Pass it the IAsyncResult
        ''' that call returned, on the same proxy instance. If the request is still running, this
        ''' call blocks until the response arrives.
        ''' </summary>
        Public Function EndfindTmtDepotsVL1(ByVal asyncResult As System.IAsyncResult) As TmtDepotsVLSDO()
            ' EndInvoke is where any failure of the request surfaces, such as a SOAP fault from
            ' the server or a transport error, not at Begin time.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 0 holds the deserialized return value. The cast expects this operation's
            ' result type, so every End call has to be paired with the Begin call of the same
            ' operation.
            Return CType(results(0),TmtDepotsVLSDO())
        End Function
        
        ''' <summary>
        ''' The first argument is the SOAPAction sent with the request. Literal use with Wrapped
        ''' style makes the body one element named after the method, in RequestNamespace, with one
        ''' child per parameter named after that parameter, so renaming a parameter changes what the
        ''' server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinLpnsVo7ByCodeCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinLpnsVo7ByCodeCriteria(ByVal findCriteria As FindCriteria, ByVal pLpnCode As String, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinLpnsVo7SDO()
            ' Invoke blocks the calling thread until the response is parsed or an exception is
            ' thrown. The array order (criteria, LPN code, owner, depot, control) must follow the
            ' parameter list above.
            Dim results() As Object = Me.Invoke("findVinLpnsVo7ByCodeCriteria", New Object() {findCriteria, pLpnCode, pOwnerId, pDepotId, findControl})
            ' The return attribute maps the response's repeated elements named result into a
            ' single VinLpnsVo7SDO array, which arrives as results(0).
            Return CType(results(0),VinLpnsVo7SDO())
        End Function
        
        ''' <summary>
        ''' Sends the same request as findVinLpnsVo7ByCodeCriteria without blocking. Only the first
        ''' five arguments are sent to the server; callback and asyncState stay on the client.
        ''' </summary>
        Public Function BeginfindVinLpnsVo7ByCodeCriteria(ByVal findCriteria As FindCriteria, ByVal pLpnCode As String, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array must list the same five values in the same order as the blocking call,
            ' because both are serialized against that method's parameters.
            Return Me.BeginInvoke("findVinLpnsVo7ByCodeCriteria", New Object() {findCriteria, pLpnCode, pOwnerId, pDepotId, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Expects the IAsyncResult from BeginfindVinLpnsVo7ByCodeCriteria and returns an array of
        ''' the same shape the blocking call gives.
        ''' </summary>
        Public Function EndfindVinLpnsVo7ByCodeCriteria(ByVal asyncResult As System.IAsyncResult) As VinLpnsVo7SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinLpnsVo7SDO())
        End Function
        
        ''' <summary>
        ''' The action path and method name are the only parts that differ from the other operations
        ''' here, and both must match the server's definition of this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtItemsVo4ByCodeCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtItemsVo4ByCodeCriteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pCode As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtItemsVo4SDO()
            ' Here the owner id comes before the code, while in the location lookup further down
            ' the depot id comes before the code. Each array follows its own method's order.
            Dim results() As Object = Me.Invoke("findVmtItemsVo4ByCodeCriteria", New Object() {findCriteria, pOwnerId, pCode, findControl})
            Return CType(results(0),VmtItemsVo4SDO())
        End Function
        
        ''' <summary>
        ''' Non-blocking form of the item lookup by owner and code. The four request values sit in
        ''' front of the callback and state.
        ''' </summary>
        Public Function BeginfindVmtItemsVo4ByCodeCriteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pCode As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtItemsVo4ByCodeCriteria", New Object() {findCriteria, pOwnerId, pCode, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the VmtItemsVo4SDO array for a call started by
        ''' BeginfindVmtItemsVo4ByCodeCriteria.
        ''' </summary>
        Public Function EndfindVmtItemsVo4ByCodeCriteria(ByVal asyncResult As System.IAsyncResult) As VmtItemsVo4SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtItemsVo4SDO())
        End Function
        
        ''' <summary>
        ''' Takes one task id between the criteria and control objects. The cycle-counting and
        ''' picking-task lookups below use the same three-argument shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinInventoryTaskRcVo1ByTaskCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinInventoryTaskRcVo1ByTaskCriteria(ByVal findCriteria As FindCriteria, ByVal pTaskId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinInventoryTaskRcVo1SDO()
            ' Blocks until the server answers. A fault returned by the server is raised from this
            ' call as an exception.
            Dim results() As Object = Me.Invoke("findVinInventoryTaskRcVo1ByTaskCriteria", New Object() {findCriteria, pTaskId, findControl})
            Return CType(results(0),VinInventoryTaskRcVo1SDO())
        End Function
        
        ''' <summary>
        ''' Starts the task-id lookup in the background, and callback receives the IAsyncResult to
        ''' hand to the matching End method.
        ''' </summary>
        Public Function BeginfindVinInventoryTaskRcVo1ByTaskCriteria(ByVal findCriteria As FindCriteria, ByVal pTaskId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinInventoryTaskRcVo1ByTaskCriteria", New Object() {findCriteria, pTaskId, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes BeginfindVinInventoryTaskRcVo1ByTaskCriteria and returns a
        ''' VinInventoryTaskRcVo1SDO array.
        ''' </summary>
        Public Function EndfindVinInventoryTaskRcVo1ByTaskCriteria(ByVal asyncResult As System.IAsyncResult) As VinInventoryTaskRcVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinInventoryTaskRcVo1SDO())
        End Function
        
        ''' <summary>
        ''' Filters by owner, depot and a document string. The action path and the method name must
        ''' match the operation name exactly, including the missing By segment, because they are
        ''' sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtInboundTaskVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtInboundTaskVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pDocument As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtInboundTaskVo1SDO()
            ' The two Long ids are boxed into the array ahead of the document string, in the same
            ' order as the parameters.
            Dim results() As Object = Me.Invoke("findVmtInboundTaskVo1Criteria", New Object() {findCriteria, pOwnerId, pDepotId, pDocument, findControl})
            Return CType(results(0),VmtInboundTaskVo1SDO())
        End Function
        
        ''' <summary>
        ''' Non-blocking form. The document string is the last value sent, and callback and
        ''' asyncState only control completion on the client.
        ''' </summary>
        Public Function BeginfindVmtInboundTaskVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pDocument As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtInboundTaskVo1Criteria", New Object() {findCriteria, pOwnerId, pDepotId, pDocument, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the VmtInboundTaskVo1SDO array once the inbound-task request started above
        ''' completes.
        ''' </summary>
        Public Function EndfindVmtInboundTaskVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VmtInboundTaskVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtInboundTaskVo1SDO())
        End Function
        
        ''' <summary>
        ''' Takes three Long ids in a row (pTrpId, pOwnerId, pDepotId). Values given in the wrong
        ''' order would still compile and still be sent, just under the wrong element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinReplenishTasksVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinReplenishTasksVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pTrpId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinReplenishTasksVo1SDO()
            ' The array order mirrors the parameters: pTrpId first, then owner, then depot.
            Dim results() As Object = Me.Invoke("findVinReplenishTasksVo1Criteria", New Object() {findCriteria, pTrpId, pOwnerId, pDepotId, findControl})
            Return CType(results(0),VinReplenishTasksVo1SDO())
        End Function
        
        ''' <summary>
        ''' Starts the replenish-task lookup and returns immediately with the handle for
        ''' EndfindVinReplenishTasksVo1Criteria.
        ''' </summary>
        Public Function BeginfindVinReplenishTasksVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pTrpId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinReplenishTasksVo1Criteria", New Object() {findCriteria, pTrpId, pOwnerId, pDepotId, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the VinReplenishTasksVo1SDO array; any exception from the background request is
        ''' raised here.
        ''' </summary>
        Public Function EndfindVinReplenishTasksVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VinReplenishTasksVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinReplenishTasksVo1SDO())
        End Function
        
        ''' <summary>
        ''' Filters by owner, depot, user name and task type. It returns the same VmtTasksVo1SDO
        ''' element type as findVmtTasksVo1CriteriaByKey, so callers can handle both results the
        ''' same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtTasksVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtTasksVo1Criteria(ByVal findCriteria As FindCriteria, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal taskType As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtTasksVo1SDO()
            ' Example: findVmtTasksVo1Criteria(c, 7, 3, "u1", "T", k) builds {c, 7L, 3L, "u1",
            ' "T", k}. Swapping 7 and 3 in this array would still compile and serialize, since
            ' both are Long, but would send 3 as ownerId and 7 as depotId.
            Dim results() As Object = Me.Invoke("findVmtTasksVo1Criteria", New Object() {findCriteria, ownerId, depotId, uName, taskType, findControl})
            Return CType(results(0),VmtTasksVo1SDO())
        End Function
        
        ''' <summary>
        ''' Non-blocking form of the task query. The six request values come before callback and
        ''' asyncState.
        ''' </summary>
        Public Function BeginfindVmtTasksVo1Criteria(ByVal findCriteria As FindCriteria, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal taskType As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtTasksVo1Criteria", New Object() {findCriteria, ownerId, depotId, uName, taskType, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Finishes BeginfindVmtTasksVo1Criteria; the cast is to the same VmtTasksVo1SDO array type
        ''' as the blocking call.
        ''' </summary>
        Public Function EndfindVmtTasksVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VmtTasksVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtTasksVo1SDO())
        End Function
        
        ''' <summary>
        ''' A keyed form of the task query: it adds taskId at the front and drops taskType, but
        ''' keeps owner, depot and user name. It has its own action path, separate from
        ''' findVmtTasksVo1Criteria.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtTasksVo1CriteriaByKey", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtTasksVo1CriteriaByKey(ByVal findCriteria As FindCriteria, ByVal taskId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtTasksVo1SDO()
            ' The order is taskId, ownerId, depotId, uName. This differs from
            ' findVmtTasksVo1Criteria, so the two arrays cannot be built the same way.
            Dim results() As Object = Me.Invoke("findVmtTasksVo1CriteriaByKey", New Object() {findCriteria, taskId, ownerId, depotId, uName, findControl})
            Return CType(results(0),VmtTasksVo1SDO())
        End Function
        
        ''' <summary>
        ''' Starts the keyed task lookup in the background with the same five request values as the
        ''' blocking call.
        ''' </summary>
        Public Function BeginfindVmtTasksVo1CriteriaByKey(ByVal findCriteria As FindCriteria, ByVal taskId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtTasksVo1CriteriaByKey", New Object() {findCriteria, taskId, ownerId, depotId, uName, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns VmtTasksVo1SDO, the same element type as the unkeyed task query, for the keyed
        ''' call started above.
        ''' </summary>
        Public Function EndfindVmtTasksVo1CriteriaByKey(ByVal asyncResult As System.IAsyncResult) As VmtTasksVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtTasksVo1SDO())
        End Function
        
        ''' <summary>
        ''' Cycle-counting tasks for a single task id, using the same three-argument shape as the
        ''' inventory-task lookup above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinCycleCountingTasksVo2ByTaskCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinCycleCountingTasksVo2ByTaskCriteria(ByVal findCriteria As FindCriteria, ByVal pTaskId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinCycleCountingTasksVo2SDO()
            ' Sends criteria, task id and control in that order and waits for the response.
            Dim results() As Object = Me.Invoke("findVinCycleCountingTasksVo2ByTaskCriteria", New Object() {findCriteria, pTaskId, findControl})
            Return CType(results(0),VinCycleCountingTasksVo2SDO())
        End Function
        
        ''' <summary>
        ''' Non-blocking form of the cycle-counting lookup.
        ''' </summary>
        Public Function BeginfindVinCycleCountingTasksVo2ByTaskCriteria(ByVal findCriteria As FindCriteria, ByVal pTaskId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinCycleCountingTasksVo2ByTaskCriteria", New Object() {findCriteria, pTaskId, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the VinCycleCountingTasksVo2SDO array for a call started by
        ''' BeginfindVinCycleCountingTasksVo2ByTaskCriteria.
        ''' </summary>
        Public Function EndfindVinCycleCountingTasksVo2ByTaskCriteria(ByVal asyncResult As System.IAsyncResult) As VinCycleCountingTasksVo2SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinCycleCountingTasksVo2SDO())
        End Function
        
        ''' <summary>
        ''' Location lookup by depot and code. The depot id comes before the code here, the reverse
        ''' of the item lookups' owner-then-code order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVlyLocationsVo1ByCodeCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVlyLocationsVo1ByCodeCriteria(ByVal findCriteria As FindCriteria, ByVal pDepotId As Long, ByVal pCode As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VlyLocationsVo1SDO()
            ' Blocks until the location rows arrive. The array order pDepotId, pCode must follow
            ' the parameters.
            Dim results() As Object = Me.Invoke("findVlyLocationsVo1ByCodeCriteria", New Object() {findCriteria, pDepotId, pCode, findControl})
            Return CType(results(0),VlyLocationsVo1SDO())
        End Function
        
        ''' <summary>
        ''' Starts the location lookup and returns at once; callback runs when the request
        ''' completes.
        ''' </summary>
        Public Function BeginfindVlyLocationsVo1ByCodeCriteria(ByVal findCriteria As FindCriteria, ByVal pDepotId As Long, ByVal pCode As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVlyLocationsVo1ByCodeCriteria", New Object() {findCriteria, pDepotId, pCode, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the VlyLocationsVo1SDO array for the matching Begin call.
        ''' </summary>
        Public Function EndfindVlyLocationsVo1ByCodeCriteria(ByVal asyncResult As System.IAsyncResult) As VlyLocationsVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VlyLocationsVo1SDO())
        End Function
        
        ''' <summary>
        ''' One of two operations that return VmtItemsVo5SDO arrays. This one filters by owner and
        ''' code, and the other by owner alone, each under its own action path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtItemsVo5CriteriaByCode", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtItemsVo5CriteriaByCode(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pCode As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtItemsVo5SDO()
            ' Sends owner id, then code, between the criteria and control objects.
            Dim results() As Object = Me.Invoke("findVmtItemsVo5CriteriaByCode", New Object() {findCriteria, pOwnerId, pCode, findControl})
            Return CType(results(0),VmtItemsVo5SDO())
        End Function
        
        ''' <summary>
        ''' Non-blocking form of the item lookup by code.
        ''' </summary>
        Public Function BeginfindVmtItemsVo5CriteriaByCode(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pCode As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtItemsVo5CriteriaByCode", New Object() {findCriteria, pOwnerId, pCode, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Collects the VmtItemsVo5SDO array. It must be given the handle from
        ''' BeginfindVmtItemsVo5CriteriaByCode, not the one from the by-owner variant, even though
        ''' both return the same type.
        ''' </summary>
        Public Function EndfindVmtItemsVo5CriteriaByCode(ByVal asyncResult As System.IAsyncResult) As VmtItemsVo5SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtItemsVo5SDO())
        End Function
        
        ''' <summary>
        ''' Filters by owner id alone and returns the same element type as the by-code variant
        ''' above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtItemsVo5CriteriaByOwner", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtItemsVo5CriteriaByOwner(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtItemsVo5SDO()
            ' The three-value array is criteria, owner id, control, and it has no code slot.
            Dim results() As Object = Me.Invoke("findVmtItemsVo5CriteriaByOwner", New Object() {findCriteria, pOwnerId, findControl})
            Return CType(results(0),VmtItemsVo5SDO())
        End Function
        
        ''' <summary>
        ''' Starts the by-owner item lookup in the background.
        ''' </summary>
        Public Function BeginfindVmtItemsVo5CriteriaByOwner(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtItemsVo5CriteriaByOwner", New Object() {findCriteria, pOwnerId, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the VmtItemsVo5SDO array for BeginfindVmtItemsVo5CriteriaByOwner.
        ''' </summary>
        Public Function EndfindVmtItemsVo5CriteriaByOwner(ByVal asyncResult As System.IAsyncResult) As VmtItemsVo5SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtItemsVo5SDO())
        End Function
        
        ''' <summary>
        ''' Picking tasks for a single Long key, placed between criteria and control as in the other
        ''' single-id lookups.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobPickingTaskVo3ByKeyCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobPickingTaskVo3ByKeyCriteria(ByVal findCriteria As FindCriteria, ByVal key As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobPickingTaskVo3SDO()
            ' Blocks until the response arrives; the key is boxed as a Long and sent as the second
            ' value.
            Dim results() As Object = Me.Invoke("findVobPickingTaskVo3ByKeyCriteria", New Object() {findCriteria, key, findControl})
            Return CType(results(0),VobPickingTaskVo3SDO())
        End Function
        
        ''' <summary>
        ''' Non-blocking form of the picking-task lookup by key.
        ''' </summary>
        Public Function BeginfindVobPickingTaskVo3ByKeyCriteria(ByVal findCriteria As FindCriteria, ByVal key As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVobPickingTaskVo3ByKeyCriteria", New Object() {findCriteria, key, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the VobPickingTaskVo3SDO array once the request started above completes.
        ''' </summary>
        Public Function EndfindVobPickingTaskVo3ByKeyCriteria(ByVal asyncResult As System.IAsyncResult) As VobPickingTaskVo3SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VobPickingTaskVo3SDO())
        End Function
        
        ''' <summary>
        ''' Filters units of measure by item id, unit id and a code string, sent in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTmtItemUomsCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTmtItemUomsCriteria(ByVal findCriteria As FindCriteria, ByVal pItemId As Long, ByVal pUomId As Long, ByVal pCode As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtItemUomsSDO()
            ' If the two Long ids are swapped in this array, it still compiles, but the values are
            ' sent under each other's element names.
            Dim results() As Object = Me.Invoke("findTmtItemUomsCriteria", New Object() {findCriteria, pItemId, pUomId, pCode, findControl})
            Return CType(results(0),TmtItemUomsSDO())
        End Function
        
        ''' <summary>
        ''' Starts the unit-of-measure lookup and returns at once with the IAsyncResult for the End
        ''' call.
        ''' </summary>
        Public Function BeginfindTmtItemUomsCriteria(ByVal findCriteria As FindCriteria, ByVal pItemId As Long, ByVal pUomId As Long, ByVal pCode As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findTmtItemUomsCriteria", New Object() {findCriteria, pItemId, pUomId, pCode, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the TmtItemUomsSDO array for BeginfindTmtItemUomsCriteria.
        ''' </summary>
        Public Function EndfindTmtItemUomsCriteria(ByVal asyncResult As System.IAsyncResult) As TmtItemUomsSDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TmtItemUomsSDO())
        End Function
        
        ''' <summary>
        ''' The first of three operations that return VinInventoryCountsVo2SDO arrays. This one
        ''' takes an inventory-task id and a text criterion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinInventoryCountsVo2ByTextCriteria1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinInventoryCountsVo2ByTextCriteria1(ByVal findCriteria As FindCriteria, ByVal pInvTaskId As Long, ByVal pCriteria As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinInventoryCountsVo2SDO()
            ' Order is criteria, task id, text, control. The second text variant below adds a
            ' location value after the text.
            Dim results() As Object = Me.Invoke("findVinInventoryCountsVo2ByTextCriteria1", New Object() {findCriteria, pInvTaskId, pCriteria, findControl})
            Return CType(results(0),VinInventoryCountsVo2SDO())
        End Function
        
        ''' <summary>
        ''' Non-blocking form of the first text-criterion count lookup.
        ''' </summary>
        Public Function BeginfindVinInventoryCountsVo2ByTextCriteria1(ByVal findCriteria As FindCriteria, ByVal pInvTaskId As Long, ByVal pCriteria As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinInventoryCountsVo2ByTextCriteria1", New Object() {findCriteria, pInvTaskId, pCriteria, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns VinInventoryCountsVo2SDO. Only the handle from
        ''' BeginfindVinInventoryCountsVo2ByTextCriteria1 belongs here, even though the other two
        ''' count operations return the same type.
        ''' </summary>
        Public Function EndfindVinInventoryCountsVo2ByTextCriteria1(ByVal asyncResult As System.IAsyncResult) As VinInventoryCountsVo2SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinInventoryCountsVo2SDO())
        End Function
        
        ''' <summary>
        ''' Like the first text variant, but with pInvLocationId added after the text criterion. It
        ''' is a String, so it is sent as text rather than as a Long like the other ids in this
        ''' file.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinInventoryCountsVo2ByTextCriteria2", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinInventoryCountsVo2ByTextCriteria2(ByVal findCriteria As FindCriteria, ByVal pInvTaskId As Long, ByVal pCriteria As String, ByVal pInvLocationId As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinInventoryCountsVo2SDO()
            ' The five-value array keeps pInvLocationId fourth, matching its place in the
            ' parameter list.
            Dim results() As Object = Me.Invoke("findVinInventoryCountsVo2ByTextCriteria2", New Object() {findCriteria, pInvTaskId, pCriteria, pInvLocationId, findControl})
            Return CType(results(0),VinInventoryCountsVo2SDO())
        End Function
        
        ''' <summary>
        ''' Starts the location-aware count lookup in the background with the same five request
        ''' values.
        ''' </summary>
        Public Function BeginfindVinInventoryCountsVo2ByTextCriteria2(ByVal findCriteria As FindCriteria, ByVal pInvTaskId As Long, ByVal pCriteria As String, ByVal pInvLocationId As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinInventoryCountsVo2ByTextCriteria2", New Object() {findCriteria, pInvTaskId, pCriteria, pInvLocationId, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the VinInventoryCountsVo2SDO array for
        ''' BeginfindVinInventoryCountsVo2ByTextCriteria2.
        ''' </summary>
        Public Function EndfindVinInventoryCountsVo2ByTextCriteria2(ByVal asyncResult As System.IAsyncResult) As VinInventoryCountsVo2SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinInventoryCountsVo2SDO())
        End Function
        
        ''' <summary>
        ''' Looks up counts by a single task-line id, with no text criterion, and returns the same
        ''' element type as the two text variants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinInventoryCountsVo2Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinInventoryCountsVo2Criteria(ByVal findCriteria As FindCriteria, ByVal pInvTaskLineId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinInventoryCountsVo2SDO()
            ' Sends criteria, line id and control in that order, and blocks until the server
            ' answers or faults.
            Dim results() As Object = Me.Invoke("findVinInventoryCountsVo2Criteria", New Object() {findCriteria, pInvTaskLineId, findControl})
            Return CType(results(0),VinInventoryCountsVo2SDO())
        End Function
        
        ''' <summary>
        ''' Non-blocking form of the count lookup by task-line id.
        ''' </summary>
        Public Function BeginfindVinInventoryCountsVo2Criteria(ByVal findCriteria As FindCriteria, ByVal pInvTaskLineId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinInventoryCountsVo2Criteria", New Object() {findCriteria, pInvTaskLineId, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the VinInventoryCountsVo2SDO array for BeginfindVinInventoryCountsVo2Criteria;
        ''' any error from the request is raised here.
        ''' </summary>
        Public Function EndfindVinInventoryCountsVo2Criteria(ByVal asyncResult As System.IAsyncResult) As VinInventoryCountsVo2SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinInventoryCountsVo2SDO())
        End Function
        
    End Class
    
End Namespace
