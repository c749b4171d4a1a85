' Exposes a SOAP web service to the client as ordinary method calls, with one synchronous method
' and one Begin/End pair per remote operation. Each synchronous method hands its operation name
' and arguments to the inherited Invoke, which builds a wrapped, literal document request, posts
' it and deserializes the reply into an object array whose first element is cast to the declared
' return type. The Begin method sends the same request without blocking and returns an
' IAsyncResult, which must be passed to the matching End method to get the value or the failure.
' The class keeps no state of its own, only the settings inherited from SoapHttpClientProtocol.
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
        
        ''' <summary>
        ''' The first attribute argument becomes the SOAPAction header, and both namespaces qualify
        ''' the wrapper elements, so each must match the service contract exactly. Wrapped style
        ''' puts every parameter in a child element named after the parameter, so renaming pOwnerId
        ''' or any other parameter changes what goes over the wire. The XmlElement("result") on the
        ''' return type reads each array item from a repeated result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTinMaterialBySkuVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTinMaterialBySkuVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pSku As String, ByVal pLpnCode As String, ByVal pBusinessRules As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            ' Invoke finds this method's SOAP metadata by the name passed in, so the string must
            ' stay equal to the method name. The array order must follow the parameter list,
            ' because the values are matched to the declared parameters by position. pSkip and
            ' pTake are passed through unchecked, so a zero or negative value reaches the service
            ' as is.
            Dim results() As Object = Me.Invoke("findTinMaterialBySkuVOCriteria", New Object() {pOwnerId, pDepotId, pSku, pLpnCode, pBusinessRules, pSortExpression, pSkip, pTake})
            ' For a returning operation the reply array holds the deserialized return value at
            ' index zero, and the cast turns it back into the declared String array.
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Sends the same request as the synchronous call without blocking. The callback runs when
        ''' the reply arrives, and asyncState comes back through the AsyncState property of the
        ''' returned IAsyncResult.
        ''' </summary>
        Public Function BeginfindTinMaterialBySkuVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pSku As String, ByVal pLpnCode As String, ByVal pBusinessRules As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name given to BeginInvoke reuses the metadata of the synchronous
            ' method, so the two must never drift apart.
            Return Me.BeginInvoke("findTinMaterialBySkuVOCriteria", New Object() {pOwnerId, pDepotId, pSku, pLpnCode, pBusinessRules, pSortExpression, pSkip, pTake}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be called with the IAsyncResult from the matching Begin method, and it blocks if
        ''' the reply has not arrived yet.
        ''' </summary>
        Public Function EndfindTinMaterialBySkuVOCriteria(ByVal asyncResult As System.IAsyncResult) As String()
            ' A SOAP fault or transport error from the asynchronous request is raised here, not in
            ' the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Same wrapped literal binding and shared namespaces as the other operations; only the
        ''' action path and the parameter set differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTinOutboundLpnByCodeVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTinOutboundLpnByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pOutboundTaskId As Long, ByVal pLpnCode As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            ' Seven values go in signature order, with pOutboundTaskId third, between the depot
            ' and the LPN code; swapping two Long values would still serialize but would send them
            ' under the wrong element names.
            Dim results() As Object = Me.Invoke("findTinOutboundLpnByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pOutboundTaskId, pLpnCode, pSortExpression, pSkip, pTake})
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Takes the same seven values as the synchronous form and adds the callback and state that
        ''' every Begin method carries.
        ''' </summary>
        Public Function BeginfindTinOutboundLpnByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pOutboundTaskId As Long, ByVal pLpnCode As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findTinOutboundLpnByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pOutboundTaskId, pLpnCode, pSortExpression, pSkip, pTake}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the same String array the synchronous form gives, cast from the first element of
        ''' the reply.
        ''' </summary>
        Public Function EndfindTinOutboundLpnByCodeVOCriteria(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' An operation without parameters still sends a wrapper element named after it, with no
        ''' children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getCurrentDate", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCurrentDate() As <System.Xml.Serialization.XmlElementAttribute("result")> Date
            ' New Object(-1) {} is a zero-length array, since an upper bound of -1 in Visual Basic
            ' means no elements, which matches the empty parameter list.
            Dim results() As Object = Me.Invoke("getCurrentDate", New Object(-1) {})
            ' The result element is read as an XML dateTime and cast to Date.
            Return CType(results(0),Date)
        End Function
        
        ''' <summary>
        ''' Passes the same empty argument array as the synchronous form, so only the callback and
        ''' state differ.
        ''' </summary>
        Public Function BegingetCurrentDate(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getCurrentDate", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts the first reply element to Date, exactly as the synchronous form does.
        ''' </summary>
        Public Function EndgetCurrentDate(ByVal asyncResult As System.IAsyncResult) As Date
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Date)
        End Function
        
        ''' <summary>
        ''' Takes only the owner and depot identifiers and returns one string, not an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getLpnNextCode", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLpnNextCode(ByVal pOwnerId As Long, ByVal pDepotId As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' Two values in signature order, owner before depot.
            Dim results() As Object = Me.Invoke("getLpnNextCode", New Object() {pOwnerId, pDepotId})
            ' A single XmlElement result is cast straight to String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of the next-code request, with the same two identifiers.
        ''' </summary>
        Public Function BegingetLpnNextCode(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getLpnNextCode", New Object() {pOwnerId, pDepotId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' A failed request raises its exception when this End method is called.
        ''' </summary>
        Public Function EndgetLpnNextCode(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Returns a single Long read from the result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getPutawayTaskForReAssign", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPutawayTaskForReAssign(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Long
            ' The LPN code is sent as a string beside the two numeric identifiers.
            Dim results() As Object = Me.Invoke("getPutawayTaskForReAssign", New Object() {pOwnerId, pDepotId, pLpnCode})
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Same three arguments as the synchronous form, followed by the callback and state.
        ''' </summary>
        Public Function BegingetPutawayTaskForReAssign(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getPutawayTaskForReAssign", New Object() {pOwnerId, pDepotId, pLpnCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The cast to Long mirrors the synchronous form, so both give the same value for the same
        ''' reply.
        ''' </summary>
        Public Function EndgetPutawayTaskForReAssign(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Returns a count as a Long from the owner, depot, LPN code and SKU given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getVinLpnItemsVo4RowCount", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getVinLpnItemsVo4RowCount(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pSku As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Long
            ' The LPN code comes before the SKU here, an order that must be kept when editing the
            ' argument array.
            Dim results() As Object = Me.Invoke("getVinLpnItemsVo4RowCount", New Object() {pOwnerId, pDepotId, pLpnCode, pSku})
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Asynchronous counterpart with the same argument order.
        ''' </summary>
        Public Function BegingetVinLpnItemsVo4RowCount(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pSku As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getVinLpnItemsVo4RowCount", New Object() {pOwnerId, pDepotId, pLpnCode, pSku}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the count is received if it has not arrived yet.
        ''' </summary>
        Public Function EndgetVinLpnItemsVo4RowCount(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Filters by location type as a string and by location identifier as a Long, after the
        ''' owner, depot and LPN code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getVinLpnsVo6RowCount", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getVinLpnsVo6RowCount(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pLocationType As String, ByVal pLocationId As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> Long
            ' Five values in signature order; pLocationType and pLocationId stay last.
            Dim results() As Object = Me.Invoke("getVinLpnsVo6RowCount", New Object() {pOwnerId, pDepotId, pLpnCode, pLocationType, pLocationId})
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Asynchronous form taking the same five values.
        ''' </summary>
        Public Function BegingetVinLpnsVo6RowCount(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pLocationType As String, ByVal pLocationId As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getVinLpnsVo6RowCount", New Object() {pOwnerId, pDepotId, pLpnCode, pLocationType, pLocationId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts the first reply element to Long, like the other count operations.
        ''' </summary>
        Public Function EndgetVinLpnsVo6RowCount(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' These parameters are named without the p prefix used elsewhere, so the request elements
        ''' are named ownerId, depotId, uName and taskType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getVmtTasksVo1RowCount", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getVmtTasksVo1RowCount(ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal taskType As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Long
            ' The names in the argument array match the parameter names above, in the same order.
            Dim results() As Object = Me.Invoke("getVmtTasksVo1RowCount", New Object() {ownerId, depotId, uName, taskType})
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Same four arguments as the synchronous form, then callback and state.
        ''' </summary>
        Public Function BegingetVmtTasksVo1RowCount(ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal taskType As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getVmtTasksVo1RowCount", New Object() {ownerId, depotId, uName, taskType}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the count from the finished asynchronous call.
        ''' </summary>
        Public Function EndgetVmtTasksVo1RowCount(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, the owner and depot identifiers come last here, after
        ''' pTpkId and pLpnCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getVobPickingTaskLpnsVo6RowCount", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getVobPickingTaskLpnsVo6RowCount(ByVal pTpkId As Long, ByVal pLpnCode As String, ByVal pOwnerId As Long, ByVal pDepotId As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> Long
            ' The array keeps the unusual order pTpkId, pLpnCode, pOwnerId, pDepotId, matching the
            ' signature position by position.
            Dim results() As Object = Me.Invoke("getVobPickingTaskLpnsVo6RowCount", New Object() {pTpkId, pLpnCode, pOwnerId, pDepotId})
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Asynchronous form with the same unusual argument order.
        ''' </summary>
        Public Function BegingetVobPickingTaskLpnsVo6RowCount(ByVal pTpkId As Long, ByVal pLpnCode As String, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getVobPickingTaskLpnsVo6RowCount", New Object() {pTpkId, pLpnCode, pOwnerId, pDepotId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts the reply's first element to Long.
        ''' </summary>
        Public Function EndgetVobPickingTaskLpnsVo6RowCount(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Takes one string named name and returns one string from the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/helloWord", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function helloWord(ByVal name As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' A one-element argument array, since the operation has a single parameter.
            Dim results() As Object = Me.Invoke("helloWord", New Object() {name})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of the single-string request.
        ''' </summary>
        Public Function BeginhelloWord(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("helloWord", New Object() {name}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the string once the asynchronous reply is complete.
        ''' </summary>
        Public Function EndhelloWord(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends a task identifier and a user name and returns a string result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/invtask_currentline", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function invtask_currentline(ByVal inventotyTaskId As Long, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' Two values in signature order, the task identifier before the user name.
            Dim results() As Object = Me.Invoke("invtask_currentline", New Object() {inventotyTaskId, uName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form with the same two arguments.
        ''' </summary>
        Public Function Begininvtask_currentline(ByVal inventotyTaskId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("invtask_currentline", New Object() {inventotyTaskId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts the reply's first element to String.
        ''' </summary>
        Public Function Endinvtask_currentline(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same shape as the current-line operation; only the action path and operation name
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/invtask_nextline", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function invtask_nextline(ByVal inventotyTaskId As Long, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' Argument order and types are the same as for the current-line call.
            Dim results() As Object = Me.Invoke("invtask_nextline", New Object() {inventotyTaskId, uName})
            Return CType(results(0),String)
        End Function
        
        Public Function Begininvtask_nextline(ByVal inventotyTaskId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("invtask_nextline", New Object() {inventotyTaskId, uName}, callback, asyncState)
        End Function
        
        Public Function Endinvtask_nextline(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same shape as the current-line and next-line operations, using the previous-line action
        ''' path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/invtask_previousline", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function invtask_previousline(ByVal inventotyTaskId As Long, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' Sends the same two values as its sibling line operations.
            Dim results() As Object = Me.Invoke("invtask_previousline", New Object() {inventotyTaskId, uName})
            Return CType(results(0),String)
        End Function
        
        Public Function Begininvtask_previousline(ByVal inventotyTaskId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("invtask_previousline", New Object() {inventotyTaskId, uName}, callback, asyncState)
        End Function
        
        Public Function Endinvtask_previousline(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Returns a Boolean read from the result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/isLpnOnProcessPacking", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isLpnOnProcessPacking(ByVal packingId As Long, ByVal lpnCode As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Boolean
            ' The packing identifier comes before the LPN code.
            Dim results() As Object = Me.Invoke("isLpnOnProcessPacking", New Object() {packingId, lpnCode})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of the Boolean check.
        ''' </summary>
        Public Function BeginisLpnOnProcessPacking(ByVal packingId As Long, ByVal lpnCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("isLpnOnProcessPacking", New Object() {packingId, lpnCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts the first reply element to Boolean, as the synchronous form does.
        ''' </summary>
        Public Function EndisLpnOnProcessPacking(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends six values, user name, password, depot, owner, terminal identifier and application
        ''' version, and returns a Date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/login", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function login(ByVal uname As String, ByVal password As String, ByVal depotId As Long, ByVal ownerId As Long, ByVal terminalUid As String, ByVal appVersion As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Date
            ' The depot identifier comes before the owner identifier here, the reverse of most
            ' operations in this class, and the array keeps that order.
            Dim results() As Object = Me.Invoke("login", New Object() {uname, password, depotId, ownerId, terminalUid, appVersion})
            Return CType(results(0),Date)
        End Function
        
        ''' <summary>
        ''' Asynchronous form taking the same six values in the same order.
        ''' </summary>
        Public Function Beginlogin(ByVal uname As String, ByVal password As String, ByVal depotId As Long, ByVal ownerId As Long, ByVal terminalUid As String, ByVal appVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("login", New Object() {uname, password, depotId, ownerId, terminalUid, appVersion}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The Date from the reply is returned only after the asynchronous request completes, and a
        ''' failure is raised here.
        ''' </summary>
        Public Function Endlogin(ByVal asyncResult As System.IAsyncResult) As Date
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Date)
        End Function
        
        ''' <summary>
        ''' Declared as a Sub, so the reply carries no result element to read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/logout", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub logout(ByVal uname As String, ByVal depotId As Long, ByVal ownerId As Long, ByVal terminalUid As String, ByVal appVersion As String)
            ' The empty reply array is ignored, but the call still blocks until the service
            ' answers, and a fault is still raised.
            Me.Invoke("logout", New Object() {uname, depotId, ownerId, terminalUid, appVersion})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the logout request, taking the same five values.
        ''' </summary>
        Public Function Beginlogout(ByVal uname As String, ByVal depotId As Long, ByVal ownerId As Long, ByVal terminalUid As String, ByVal appVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("logout", New Object() {uname, depotId, ownerId, terminalUid, appVersion}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' There is no return value, but calling this still ends the request and raises any failure
        ''' it met.
        ''' </summary>
        Public Sub Endlogout(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' A Sub taking a numeric LPN identifier and a user name and returning nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/lpnOpenInterface", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub lpnOpenInterface(ByVal lpnId As Long, ByVal uName As String)
            ' Any fault from the service surfaces here as an exception, since no result is read.
            Me.Invoke("lpnOpenInterface", New Object() {lpnId, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form with the same two arguments.
        ''' </summary>
        Public Function BeginlpnOpenInterface(ByVal lpnId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("lpnOpenInterface", New Object() {lpnId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the call, and nothing is returned apart from a possible exception.
        ''' </summary>
        Public Sub EndlpnOpenInterface(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Takes a picking task identifier and a user name and returns a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/nextPickingOrderLine", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function nextPickingOrderLine(ByVal pickingTaskId As Long, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Long
            Dim results() As Object = Me.Invoke("nextPickingOrderLine", New Object() {pickingTaskId, uName})
            ' The Long is cast from the first reply element.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of the next-line request.
        ''' </summary>
        Public Function BeginnextPickingOrderLine(ByVal pickingTaskId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("nextPickingOrderLine", New Object() {pickingTaskId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the same Long as the synchronous form once the reply is in.
        ''' </summary>
        Public Function EndnextPickingOrderLine(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Sends a task identifier, an LPN identifier and a user name, with no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/openInboundTaskContainer", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub openInboundTaskContainer(ByVal tskId As Long, ByVal lpnId As Long, ByVal uName As String)
            ' Three values in signature order, the task before the LPN.
            Me.Invoke("openInboundTaskContainer", New Object() {tskId, lpnId, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form taking the same three values.
        ''' </summary>
        Public Function BeginopenInboundTaskContainer(ByVal tskId As Long, ByVal lpnId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("openInboundTaskContainer", New Object() {tskId, lpnId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Ends the request and raises any error it produced.
        ''' </summary>
        Public Sub EndopenInboundTaskContainer(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Takes four numeric identifiers followed by a user name and returns nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/openPackingTaskContainer", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub openPackingTaskContainer(ByVal packingTaskId As Long, ByVal packingOrderId As Long, ByVal lpnContainerId As Long, ByVal caseTypeId As Long, ByVal uName As String)
            ' packingTaskId, packingOrderId, lpnContainerId and caseTypeId are all Long, so a
            ' wrong order would go unnoticed at compile time and only show as wrong values at the
            ' service.
            Me.Invoke("openPackingTaskContainer", New Object() {packingTaskId, packingOrderId, lpnContainerId, caseTypeId, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form with the same five values in the same order.
        ''' </summary>
        Public Function BeginopenPackingTaskContainer(ByVal packingTaskId As Long, ByVal packingOrderId As Long, ByVal lpnContainerId As Long, ByVal caseTypeId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("openPackingTaskContainer", New Object() {packingTaskId, packingOrderId, lpnContainerId, caseTypeId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous packing request and raises any failure it met.
        ''' </summary>
        Public Sub EndopenPackingTaskContainer(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
    End Class
    
End Namespace
