Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa
    
    Partial Public Class DalvodexAMService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Every operation here follows the same contract. The attribute's first argument is the
        ''' SOAPAction header the server routes on. Wrapped with Literal means the arguments go out
        ''' as child elements of one element named after the method, in the request namespace, with
        ''' no SOAP encoding type attributes. Renaming a method, reordering or renaming its
        ''' parameters, or editing a namespace string changes the message on the wire even though
        ''' callers still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/openPickingTaskContainer", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub openPickingTaskContainer(ByVal pickingTaskId As Long, ByVal enableCartonization As String, ByVal processId As Long, ByVal lpnContainerId As Long, ByVal uName As String)
            ' The string passed to Invoke must equal this method's own name, because the proxy
            ' finds the serialization map for the attributed method by that name. The object array
            ' must list the arguments in the order the signature declares them. The call blocks
            ' the calling thread until the server answers, and a SOAP fault surfaces as a
            ' SoapException thrown from here.
            Me.Invoke("openPickingTaskContainer", New Object() {pickingTaskId, enableCartonization, processId, lpnContainerId, uName})
        End Sub
        
        ''' <summary>
        ''' The callback and asyncState arguments never reach the server. asyncState comes back
        ''' unchanged as the AsyncState property of the returned IAsyncResult. The callback, if one
        ''' is given, runs once the reply or the error has arrived, and it may run on a different
        ''' thread from the caller, so it should call EndopenPickingTaskContainer rather than touch
        ''' state owned by the calling thread.
        ''' </summary>
        Public Function BeginopenPickingTaskContainer(ByVal pickingTaskId As Long, ByVal enableCartonization As String, ByVal processId As Long, ByVal lpnContainerId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin and End form a pair. The IAsyncResult returned here is the only handle to the
            ' outcome, and errors from the call, SOAP faults included, are raised only when the
            ' matching End method is called, not here. The name and argument array must match the
            ' synchronous method exactly.
            Return Me.BeginInvoke("openPickingTaskContainer", New Object() {pickingTaskId, enableCartonization, processId, lpnContainerId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' asyncResult must be the value that BeginopenPickingTaskContainer returned on this same
        ''' proxy instance, because EndInvoke reads the outcome from that handle.
        ''' </summary>
        Public Sub EndopenPickingTaskContainer(ByVal asyncResult As System.IAsyncResult)
            ' Calling End before the reply arrives blocks until it does. End must be called even
            ' where nothing is returned, or a failed call goes unnoticed.
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Only pickingTaskId and uName are sent. uName is a String with no nullable marking, so
        ''' the serializer leaves out a Nothing value instead of sending an empty element.
        ''' pickingTaskId is a Long and is always written, 0 included.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/previousPickingOrderLine", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function previousPickingOrderLine(ByVal pickingTaskId As Long, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Long
            ' results holds the response values in declared order, and with a single return value
            ' it sits at index 0. The XmlElementAttribute on the return type means the server must
            ' name that response element result for it to be mapped here.
            Dim results() As Object = Me.Invoke("previousPickingOrderLine", New Object() {pickingTaskId, uName})
            ' CType of a null slot to Long yields 0 in Visual Basic, so a returned 0 cannot be
            ' told apart from an absent value at this point.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as callback is allowed here, as in every Begin method in this class. The
        ''' caller then either waits on the AsyncWaitHandle of the returned IAsyncResult or simply
        ''' calls EndpreviousPickingOrderLine, which blocks until the reply is in.
        ''' </summary>
        Public Function BeginpreviousPickingOrderLine(ByVal pickingTaskId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string is looked up on the synchronous previousPickingOrderLine, which
            ' carries the SoapDocumentMethodAttribute. That lookup is why the Begin and End
            ' methods need no attribute of their own, and it is also why a typo in this string
            ' breaks only the asynchronous path.
            Return Me.BeginInvoke("previousPickingOrderLine", New Object() {pickingTaskId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' A reply whose result element holds 42 leaves one boxed Long 42 in results, and CType
        ''' unboxes it to 42.
        ''' </summary>
        Public Function EndpreviousPickingOrderLine(ByVal asyncResult As System.IAsyncResult) As Long
            ' EndInvoke returns one slot per response value that the synchronous method declares,
            ' so the array length is fixed by the signature and not by what the server actually
            ' sent.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unwrapping as the synchronous call; a change to the return type must be made in
            ' both places.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' This SOAP action is distinct from reassignPutawayTask below despite the similar name,
        ''' and it returns nothing to the client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/putawayTaskReAssign", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub putawayTaskReAssign(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pTskId As String, ByVal pUsrName As String)
            ' The four values are written in signature order: pOwnerId, pDepotId, pTskId, then
            ' pUsrName. The task is identified here by a String, pTskId, whereas
            ' reassignPutawayTask takes Long identifiers. The two calls therefore cannot be
            ' swapped by changing only the method name.
            Me.Invoke("putawayTaskReAssign", New Object() {pOwnerId, pDepotId, pTskId, pUsrName})
        End Sub
        
        ''' <summary>
        ''' Like the other Begin methods in this class, this one returns as soon as the request has
        ''' been started, so the caller must keep the IAsyncResult until EndputawayTaskReAssign is
        ''' called.
        ''' </summary>
        Public Function BeginputawayTaskReAssign(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pTskId As String, ByVal pUsrName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("putawayTaskReAssign", New Object() {pOwnerId, pDepotId, pTskId, pUsrName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Nothing is returned, but ending the call is still the only point where a server error
        ''' for this request is raised.
        ''' </summary>
        Public Sub EndputawayTaskReAssign(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Unlike putawayTaskReAssign, this action sends back a Long in an element named result, so
        ''' the caller receives a value only when it uses this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/reassignPutawayTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function reassignPutawayTask(ByVal lpnId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Long
            ' For example, reassignPutawayTask(10, 1, 2, "u") writes lpnId=10, ownerId=1,
            ' depotId=2 and uName=u inside one reassignPutawayTask element. If the array listed
            ' ownerId before lpnId, the element named lpnId would carry 1 and ownerId would carry
            ' 10, and the client would raise no error.
            Dim results() As Object = Me.Invoke("reassignPutawayTask", New Object() {lpnId, ownerId, depotId, uName})
            Return CType(results(0),Long)
        End Function
        
        Public Function BeginreassignPutawayTask(ByVal lpnId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("reassignPutawayTask", New Object() {lpnId, ownerId, depotId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The IAsyncResult must come from BeginreassignPutawayTask. The unwrapping below assumes
        ''' this operation's single result slot, which an operation without a return value does not
        ''' have.
        ''' </summary>
        Public Function EndreassignPutawayTask(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The conversion is an unboxing to Long, so a result already mapped as Long passes
            ' through unchanged. Callers that check the value should do so after this method
            ' returns, not inside a callback that skipped calling End.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' This operation and setTaskLocation both start with pwtId, ownerId and depotId. Only
        ''' setTaskLocation also sends locationType and locationId; this one carries no location
        ''' argument at all.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/releaseTaskLocation", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub releaseTaskLocation(ByVal pwtId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String)
            ' All four values go out in one request, and the proxy keeps no record of which task
            ' was released. Each call stands alone and carries every identifier the server
            ' receives.
            Me.Invoke("releaseTaskLocation", New Object() {pwtId, ownerId, depotId, uName})
        End Sub
        
        Public Function BeginreleaseTaskLocation(ByVal pwtId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("releaseTaskLocation", New Object() {pwtId, ownerId, depotId, uName}, callback, asyncState)
        End Function
        
        Public Sub EndreleaseTaskLocation(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' locationType is sent as free text next to a numeric locationId. The proxy does not check
        ''' either value: any string, an empty one included, is sent as is, and Nothing leaves the
        ''' element out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/relocateLpn", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub relocateLpn(ByVal lpnId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String)
            ' There are six entries here, matching the six parameters in order. locationType sits
            ' fourth, between depotId and locationId, in this operation and in setTaskLocation
            ' alike.
            Me.Invoke("relocateLpn", New Object() {lpnId, ownerId, depotId, locationType, locationId, uName})
        End Sub
        
        ''' <summary>
        ''' The argument list repeats the synchronous one and then adds callback and asyncState,
        ''' which stay on the client.
        ''' </summary>
        Public Function BeginrelocateLpn(ByVal lpnId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("relocateLpn", New Object() {lpnId, ownerId, depotId, locationType, locationId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Ending a Sub operation throws if the server reported an error, even though there is no
        ''' result to read.
        ''' </summary>
        Public Sub EndrelocateLpn(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' setPickingOrderLine and previousPickingOrderLine share pickingTaskId, but this proxy
        ''' holds no per-task state between them. Each call carries every identifier it uses, so
        ''' nothing on the client links one call to the next.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/setPickingOrderLine", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub setPickingOrderLine(ByVal pickingTaskId As Long, ByVal pickingTaskLineId As Long, ByVal uName As String)
            ' pickingTaskLineId is written between pickingTaskId and uName. Both identifiers are
            ' Long, so swapping them in the array would compile and run silently.
            Me.Invoke("setPickingOrderLine", New Object() {pickingTaskId, pickingTaskLineId, uName})
        End Sub
        
        Public Function BeginsetPickingOrderLine(ByVal pickingTaskId As Long, ByVal pickingTaskLineId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("setPickingOrderLine", New Object() {pickingTaskId, pickingTaskLineId, uName}, callback, asyncState)
        End Function
        
        Public Sub EndsetPickingOrderLine(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' setTaskLocation sends the same six values, in the same order, as relocateLpn, except
        ''' that pwtId takes the first place where relocateLpn has lpnId. The two operations differ
        ''' on the wire only by the action and wrapper names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/setTaskLocation", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub setTaskLocation(ByVal pwtId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String)
            ' The server tells this call apart from relocateLpn by the SOAPAction and the wrapper
            ' element name, both taken from this method, not by the shape of the arguments.
            Me.Invoke("setTaskLocation", New Object() {pwtId, ownerId, depotId, locationType, locationId, uName})
        End Sub
        
        ''' <summary>
        ''' Begin methods in this class start the request without waiting. A reply that never
        ''' arrives shows up only as an End call that does not return until the proxy's timeout
        ''' handling ends it.
        ''' </summary>
        Public Function BeginsetTaskLocation(ByVal pwtId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("setTaskLocation", New Object() {pwtId, ownerId, depotId, locationType, locationId, uName}, callback, asyncState)
        End Function
        
        Public Sub EndsetTaskLocation(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' qty is a Decimal. XmlSerializer writes it in invariant form, so 1.5 goes out as 1.5 even
        ''' on a machine whose culture writes 1,5. The scale is kept, so 2.50D is sent as 2.50.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/swapLpnItems", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub swapLpnItems(ByVal ownerId As Long, ByVal depotId As Long, ByVal sourceLpnItem As Long, ByVal targetLpnItem As Long, ByVal qty As Decimal, ByVal uName As String)
            ' sourceLpnItem and targetLpnItem are adjacent Long values. Reversing them in the
            ' array would send each id under the other's element name, and nothing on the client
            ' would detect it.
            Me.Invoke("swapLpnItems", New Object() {ownerId, depotId, sourceLpnItem, targetLpnItem, qty, uName})
        End Sub
        
        ''' <summary>
        ''' qty keeps its Decimal type on the asynchronous path too, so the same invariant
        ''' formatting applies whichever form is used.
        ''' </summary>
        Public Function BeginswapLpnItems(ByVal ownerId As Long, ByVal depotId As Long, ByVal sourceLpnItem As Long, ByVal targetLpnItem As Long, ByVal qty As Decimal, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("swapLpnItems", New Object() {ownerId, depotId, sourceLpnItem, targetLpnItem, qty, uName}, callback, asyncState)
        End Function
        
        Public Sub EndswapLpnItems(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' transferAndLocateLpn takes nine values: three Long ids for the source and destination, a
        ''' Decimal qty, then a location given as a string type and a Long id, and the user name
        ''' last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/transferAndLocateLpn", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub transferAndLocateLpn(ByVal ownerId As Long, ByVal depotId As Long, ByVal srcLpnId As Long, ByVal srcLpnitemId As Long, ByVal dstLpnId As Long, ByVal qty As Decimal, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String)
            ' dstLpnId sits between srcLpnitemId and qty. Moving it in the array alone would shift
            ' the element names of every value after the point of change.
            Me.Invoke("transferAndLocateLpn", New Object() {ownerId, depotId, srcLpnId, srcLpnitemId, dstLpnId, qty, locationType, locationId, uName})
        End Sub
        
        Public Function BegintransferAndLocateLpn(ByVal ownerId As Long, ByVal depotId As Long, ByVal srcLpnId As Long, ByVal srcLpnitemId As Long, ByVal dstLpnId As Long, ByVal qty As Decimal, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array is identical to the synchronous call's, so an edit to one must be
            ' copied here and checked entry by entry.
            Return Me.BeginInvoke("transferAndLocateLpn", New Object() {ownerId, depotId, srcLpnId, srcLpnitemId, dstLpnId, qty, locationType, locationId, uName}, callback, asyncState)
        End Function
        
        Public Sub EndtransferAndLocateLpn(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' sp_batch_info returns text in an element named result rather than a number. pBatchCode
        ''' travels as a String and is escaped by the serializer if it holds XML special characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/sp_batch_info", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sp_batch_info(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pMaiId As Long, ByVal pBatchCode As String, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' pMaiId is the third value, after the owner and depot ids, and it is sent as a Long
            ' even when 0.
            Dim results() As Object = Me.Invoke("sp_batch_info", New Object() {pOwnerId, pDepotId, pMaiId, pBatchCode, uName})
            ' If the response carries no value, the result is Nothing; CType passes it through
            ' without turning it into an empty string, so callers must check before parsing.
            Return CType(results(0),String)
        End Function
        
        Public Function Beginsp_batch_info(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pMaiId As Long, ByVal pBatchCode As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("sp_batch_info", New Object() {pOwnerId, pDepotId, pMaiId, pBatchCode, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The asynchronous form returns the same String. If the reply carries no value it is
        ''' Nothing, exactly as in the synchronous call.
        ''' </summary>
        Public Function Endsp_batch_info(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This operation sends fifteen values. createdDate and expDate are Strings, so the proxy
        ''' does no date formatting and the server receives whatever text the caller built.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createInventoryCount", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub createInventoryCount(ByVal ownerId As Long, ByVal depotId As Long, ByVal taskId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal lpnId As Long, ByVal itemId As Long, ByVal qty As Decimal, ByVal lot As String, ByVal createdDate As String, ByVal expDate As String, ByVal wheigh As Decimal, ByVal serialNumbers As String, ByVal fields As String, ByVal uName As String)
            ' serialNumbers and fields are each sent as one text element. Any structure inside
            ' them is the caller's to build, and the serializer only escapes characters that XML
            ' reserves.
            Me.Invoke("createInventoryCount", New Object() {ownerId, depotId, taskId, locationType, locationId, lpnId, itemId, qty, lot, createdDate, expDate, wheigh, serialNumbers, fields, uName})
        End Sub
        
        ''' <summary>
        ''' With fifteen request arguments, the Begin signature is the easiest place for its order
        ''' to drift from the synchronous one, and the compiler will not catch it when neighbouring
        ''' types match.
        ''' </summary>
        Public Function BegincreateInventoryCount(ByVal ownerId As Long, ByVal depotId As Long, ByVal taskId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal lpnId As Long, ByVal itemId As Long, ByVal qty As Decimal, ByVal lot As String, ByVal createdDate As String, ByVal expDate As String, ByVal wheigh As Decimal, ByVal serialNumbers As String, ByVal fields As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createInventoryCount", New Object() {ownerId, depotId, taskId, locationType, locationId, lpnId, itemId, qty, lot, createdDate, expDate, wheigh, serialNumbers, fields, uName}, callback, asyncState)
        End Function
        
        Public Sub EndcreateInventoryCount(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/printLpnLabels", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub printLpnLabels(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnId As Long, ByVal pUserName As String)
            Me.Invoke("printLpnLabels", New Object() {pOwnerId, pDepotId, pLpnId, pUserName})
        End Sub
        
        Public Function BeginprintLpnLabels(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnId As Long, ByVal pUserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("printLpnLabels", New Object() {pOwnerId, pDepotId, pLpnId, pUserName}, callback, asyncState)
        End Function
        
        Public Sub EndprintLpnLabels(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' createInventoryCount2 is a separate SOAP action with seventeen values: lpiId is inserted
        ''' after lpnId, and qualityStateId after serialNumbers. Both operations stay callable, and
        ''' the server picks the handler by action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createInventoryCount2", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub createInventoryCount2(ByVal ownerId As Long, ByVal depotId As Long, ByVal taskId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal lpnId As Long, ByVal lpiId As Long, ByVal itemId As Long, ByVal qty As Decimal, ByVal lot As String, ByVal createdDate As String, ByVal expDate As String, ByVal wheigh As Decimal, ByVal serialNumbers As String, ByVal qualityStateId As Long, ByVal fields As String, ByVal uName As String)
            ' The array mirrors the new order exactly; dropping or moving one entry misaligns
            ' every value after it.
            Me.Invoke("createInventoryCount2", New Object() {ownerId, depotId, taskId, locationType, locationId, lpnId, lpiId, itemId, qty, lot, createdDate, expDate, wheigh, serialNumbers, qualityStateId, fields, uName})
        End Sub
        
        ''' <summary>
        ''' Both added values, lpiId and qualityStateId, are Long, the same type as their
        ''' neighbours, so an ordering mistake here compiles without warning.
        ''' </summary>
        Public Function BegincreateInventoryCount2(ByVal ownerId As Long, ByVal depotId As Long, ByVal taskId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal lpnId As Long, ByVal lpiId As Long, ByVal itemId As Long, ByVal qty As Decimal, ByVal lot As String, ByVal createdDate As String, ByVal expDate As String, ByVal wheigh As Decimal, ByVal serialNumbers As String, ByVal qualityStateId As Long, ByVal fields As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createInventoryCount2", New Object() {ownerId, depotId, taskId, locationType, locationId, lpnId, lpiId, itemId, qty, lot, createdDate, expDate, wheigh, serialNumbers, qualityStateId, fields, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' As with the other Sub operations, ending the call is needed to learn whether the count
        ''' was accepted.
        ''' </summary>
        Public Sub EndcreateInventoryCount2(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' The empty parameter is a String, not a Boolean, so whatever text the caller passes is
        ''' sent verbatim. The proxy maps no True or False value onto it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/setInventoryTaskLineEmpty", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub setInventoryTaskLineEmpty(ByVal intlId As Long, ByVal empty As String, ByVal uName As String)
            ' intlId is the only identifier sent. Unlike most operations here, no owner or depot
            ' id goes with it.
            Me.Invoke("setInventoryTaskLineEmpty", New Object() {intlId, empty, uName})
        End Sub
        
        Public Function BeginsetInventoryTaskLineEmpty(ByVal intlId As Long, ByVal empty As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("setInventoryTaskLineEmpty", New Object() {intlId, empty, uName}, callback, asyncState)
        End Function
        
        Public Sub EndsetInventoryTaskLineEmpty(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' getClobValue takes one String and returns one String, each carried in a single element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getClobValue", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getClobValue(ByVal inputData As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' If inputData is Nothing, the wrapper element is sent with no child, and the server
            ' sees the argument as absent rather than empty.
            Dim results() As Object = Me.Invoke("getClobValue", New Object() {inputData})
            ' The text comes back as the serializer read it, with XML escaping already undone, so
            ' callers receive the literal characters.
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetClobValue(ByVal inputData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getClobValue", New Object() {inputData}, callback, asyncState)
        End Function
        
        Public Function EndgetClobValue(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' getRepositoryURL returns plain text. The proxy does not parse it as a Uri, so the caller
        ''' must check that it is well formed before using it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/getRepositoryURL", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getRepositoryURL(ByVal appVersion As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' appVersion is the only argument, and no user name is sent for this operation.
            Dim results() As Object = Me.Invoke("getRepositoryURL", New Object() {appVersion})
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetRepositoryURL(ByVal appVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getRepositoryURL", New Object() {appVersion}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Nothing is returned when the result element is absent, as with the synchronous form.
        ''' </summary>
        Public Function EndgetRepositoryURL(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' processOutboundTask returns nothing. pTobId goes first, followed by ownerId, depotId and
        ''' uName.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/processOutboundTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub processOutboundTask(ByVal pTobId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String)
            Me.Invoke("processOutboundTask", New Object() {pTobId, ownerId, depotId, uName})
        End Sub
        
        ''' <summary>
        ''' The action runs on the server whether or not End is ever called. End only reports the
        ''' outcome.
        ''' </summary>
        Public Function BeginprocessOutboundTask(ByVal pTobId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("processOutboundTask", New Object() {pTobId, ownerId, depotId, uName}, callback, asyncState)
        End Function
        
        Public Sub EndprocessOutboundTask(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' outboundTaskSummary sends only a Long task id and no user name. It is one of three
        ''' operations here without one, while most end with a user-name argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/outboundTaskSummary", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function outboundTaskSummary(ByVal pTaskId As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' The reply is read from the result element as a String, and the proxy leaves any
            ' structure inside it uninterpreted.
            Dim results() As Object = Me.Invoke("outboundTaskSummary", New Object() {pTaskId})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginoutboundTaskSummary(ByVal pTaskId As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("outboundTaskSummary", New Object() {pTaskId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The IAsyncResult must come from BeginoutboundTaskSummary, because the single String slot
        ''' unwrapped below is specific to this operation.
        ''' </summary>
        Public Function EndoutboundTaskSummary(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The source side is given as a Long sourceLpnItem and a Decimal sourceQty. The target
        ''' side is a single String, targetData, which the proxy sends without interpreting it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/swapFaultyMaterial", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub swapFaultyMaterial(ByVal ownerId As Long, ByVal depotId As Long, ByVal outboundTaskId As Long, ByVal sourceLpnItem As Long, ByVal sourceQty As Decimal, ByVal targetData As String, ByVal uName As String)
            ' There are seven values here. sourceQty is formatted with the invariant Decimal rules
            ' described for swapLpnItems, and targetData is escaped only where XML requires it.
            Me.Invoke("swapFaultyMaterial", New Object() {ownerId, depotId, outboundTaskId, sourceLpnItem, sourceQty, targetData, uName})
        End Sub
        
        Public Function BeginswapFaultyMaterial(ByVal ownerId As Long, ByVal depotId As Long, ByVal outboundTaskId As Long, ByVal sourceLpnItem As Long, ByVal sourceQty As Decimal, ByVal targetData As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The asynchronous form takes the same seven values in the same order, ahead of
            ' callback and asyncState.
            Return Me.BeginInvoke("swapFaultyMaterial", New Object() {ownerId, depotId, outboundTaskId, sourceLpnItem, sourceQty, targetData, uName}, callback, asyncState)
        End Function
        
        Public Sub EndswapFaultyMaterial(ByVal asyncResult As System.IAsyncResult)
            ' This is the last End method in the class. Like the others, it throws any error that
            ' was recorded for the request.
            Me.EndInvoke(asyncResult)
        End Sub
        
    End Class
    
End Namespace
