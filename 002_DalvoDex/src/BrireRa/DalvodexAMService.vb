' Client proxy that turns each call into a SOAP document/literal request over HTTP and converts
' the reply back into .NET values. Every operation comes as a trio: a blocking method that calls
' Invoke, a Begin method that starts the same request through BeginInvoke and returns an
' IAsyncResult, and an End method that takes that IAsyncResult, collects the reply through
' EndInvoke and casts it. All operations share the instance's Url and the other request settings
' inherited from SoapHttpClientProtocol, so one configured instance serves every call. A Begin
' call must be finished by the End call of the same operation, and operations that return a value
' read it from element zero of the result array.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa

    <System.Web.Services.WebServiceBindingAttribute(Name:="DalvodexAMServiceSoapHttp", [Namespace]:="/com/sw/application/common/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Partial Public Class DalvodexAMService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The constructor holds no per-operation state; the instance only stores the address that
        ''' the base class reads when it builds each HTTP request.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' In the app, GetWebRequest (NodeUrl.vb) sends every request to the NodeUrl setting
            ' of app.config instead of this address.
            Me.Url = "http://appnode.service.example:9073/Dalvodex2WS-Model-context-root/DalvodexAMService"
        End Sub

        ''' <summary>
        ''' The first attribute argument is sent as the SOAPAction HTTP header. With Wrapped style
        ''' the request body is one element named after the method, in the types namespace, with one
        ''' child per parameter named after that parameter, so renaming a parameter changes the
        ''' message the server receives. Literal use means no SOAP encoding type attributes are
        ''' written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/TmtInboundTasksResume", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function TmtInboundTasksResume(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pTaskId As Long, ByVal pUserId As Long, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Integer
            ' Invoke finds the operation by this exact string, so it must stay equal to the method
            ' name, and the object array must list the arguments in parameter order because they
            ' are matched by position. A SOAP fault from the server comes out of this call as a
            ' SoapException and a transport failure as a WebException, and in either case nothing
            ' is returned.
            Dim results() As Object = Me.Invoke("TmtInboundTasksResume", New Object() {pOwnerId, pDepotId, pTaskId, pUserId, uName})
            ' The reply's result element is deserialized as an integer and placed in element zero,
            ' so the cast only unboxes it; a reply whose result element holds 1 makes this
            ' function return 1.
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' Starts the same request without blocking. The callback runs once the reply or an error
        ''' arrives, and asyncState comes back through the returned IAsyncResult. Errors are not
        ''' thrown here but by EndTmtInboundTasksResume.
        ''' </summary>
        Public Function BeginTmtInboundTasksResume(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pTaskId As Long, ByVal pUserId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Name and argument order must match the blocking method, since BeginInvoke serializes
            ' with the blocking method's SOAP metadata.
            Return Me.BeginInvoke("TmtInboundTasksResume", New Object() {pOwnerId, pDepotId, pTaskId, pUserId, uName}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Needs the IAsyncResult that BeginTmtInboundTasksResume returned on this same instance.
        ''' EndInvoke blocks until the reply is in if it has not arrived yet, then rethrows any
        ''' fault or transport error.
        ''' </summary>
        Public Function EndTmtInboundTasksResume(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unboxing as the blocking form, so both paths yield the same integer for the
            ' same reply.
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' This operation declares no return value, so the proxy reads nothing from the reply body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/TmtTasksComplete", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub TmtTasksComplete(ByVal taskId As Long, ByVal uName As String)
            ' The result array from Invoke is discarded; success shows only as the absence of an
            ' exception. For example, TmtTasksComplete(42, "u") posts a TmtTasksComplete element
            ' whose children are taskId 42 and uName u, with a SOAPAction ending in
            ' TmtTasksComplete.
            Me.Invoke("TmtTasksComplete", New Object() {taskId, uName})
        End Sub

        ''' <summary>
        ''' Pair this with EndTmtTasksComplete; if the End call is never made, a server fault for
        ''' this request is never observed.
        ''' </summary>
        Public Function BeginTmtTasksComplete(ByVal taskId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TmtTasksComplete", New Object() {taskId, uName}, callback, asyncState)
        End Function

        Public Sub EndTmtTasksComplete(ByVal asyncResult As System.IAsyncResult)
            ' EndInvoke is still required even though there is no result, because this is where a
            ' fault or transport error for the asynchronous request is raised.
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Same two-argument shape as TmtTasksComplete and TmtTasksResume. Only the operation
        ''' string and SOAPAction differ, so a wrong string passed to Invoke would compile and reach
        ''' a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/TmtTasksPause", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub TmtTasksPause(ByVal taskId As Long, ByVal uName As String)
            Me.Invoke("TmtTasksPause", New Object() {taskId, uName})
        End Sub

        Public Function BeginTmtTasksPause(ByVal taskId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TmtTasksPause", New Object() {taskId, uName}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Ends only a request started by BeginTmtTasksPause; an IAsyncResult from another
        ''' operation's Begin does not belong here.
        ''' </summary>
        Public Sub EndTmtTasksPause(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Unlike TmtInboundTasksResume, this sends only the task id and user name and returns
        ''' nothing. The inbound variant also sends owner, depot and user ids and returns an
        ''' integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/TmtTasksResume", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub TmtTasksResume(ByVal taskId As Long, ByVal uName As String)
            Me.Invoke("TmtTasksResume", New Object() {taskId, uName})
        End Sub

        Public Function BeginTmtTasksResume(ByVal taskId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TmtTasksResume", New Object() {taskId, uName}, callback, asyncState)
        End Function

        Public Sub EndTmtTasksResume(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' The seven arguments travel in the order listed. The location goes out as two separate
        ''' elements, a string pLocationType and a numeric pLocationId, while the container is named
        ''' by the string pLpnCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/closeInboundTaskContainer", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub closeInboundTaskContainer(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pTskId As Long, ByVal pLpnCode As String, ByVal pLocationType As String, ByVal pLocationId As Long, ByVal pUserName As String)
            Me.Invoke("closeInboundTaskContainer", New Object() {pOwnerId, pDepotId, pTskId, pLpnCode, pLocationType, pLocationId, pUserName})
        End Sub

        ''' <summary>
        ''' callback and asyncState follow the operation's own arguments and are never sent to the
        ''' server; only the seven values in the array are serialized.
        ''' </summary>
        Public Function BegincloseInboundTaskContainer(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pTskId As Long, ByVal pLpnCode As String, ByVal pLocationType As String, ByVal pLocationId As Long, ByVal pUserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("closeInboundTaskContainer", New Object() {pOwnerId, pDepotId, pTskId, pLpnCode, pLocationType, pLocationId, pUserName}, callback, asyncState)
        End Function

        Public Sub EndcloseInboundTaskContainer(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' weight is a Decimal and is written as an xsd:decimal value, so a fractional weight such
        ''' as 12.5 travels exactly rather than as a binary floating-point approximation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/closePackingTaskContainer", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub closePackingTaskContainer(ByVal packingTaskId As Long, ByVal packingOrderId As Long, ByVal lpnContainerId As Long, ByVal weight As Decimal, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String)
            Me.Invoke("closePackingTaskContainer", New Object() {packingTaskId, packingOrderId, lpnContainerId, weight, locationType, locationId, uName})
        End Sub

        ''' <summary>
        ''' The array order here must match closePackingTaskContainer's parameter list, because
        ''' BeginInvoke maps values to element names by position.
        ''' </summary>
        Public Function BeginclosePackingTaskContainer(ByVal packingTaskId As Long, ByVal packingOrderId As Long, ByVal lpnContainerId As Long, ByVal weight As Decimal, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("closePackingTaskContainer", New Object() {packingTaskId, packingOrderId, lpnContainerId, weight, locationType, locationId, uName}, callback, asyncState)
        End Function

        Public Sub EndclosePackingTaskContainer(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' enableCartonization is sent as a string, not a boolean, so the caller must supply
        ''' whatever text the server accepts; the proxy passes it through unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/closePickingTaskContainer", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub closePickingTaskContainer(ByVal pickingTaskId As Long, ByVal enableCartonization As String, ByVal processId As Long, ByVal lpnId As Long, ByVal caseTypeId As Long, ByVal weight As Decimal, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String)
            ' Nine arguments. Swapping two Long values such as lpnId and caseTypeId in this array
            ' would still compile and serialize, but each number would land under the other's
            ' element name.
            Me.Invoke("closePickingTaskContainer", New Object() {pickingTaskId, enableCartonization, processId, lpnId, caseTypeId, weight, locationType, locationId, uName})
        End Sub

        ''' <summary>
        ''' Starts the same nine-value request asynchronously; the outcome surfaces only when
        ''' EndclosePickingTaskContainer is called with the returned IAsyncResult.
        ''' </summary>
        Public Function BeginclosePickingTaskContainer(ByVal pickingTaskId As Long, ByVal enableCartonization As String, ByVal processId As Long, ByVal lpnId As Long, ByVal caseTypeId As Long, ByVal weight As Decimal, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("closePickingTaskContainer", New Object() {pickingTaskId, enableCartonization, processId, lpnId, caseTypeId, weight, locationType, locationId, uName}, callback, asyncState)
        End Function

        Public Sub EndclosePickingTaskContainer(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' qty is a Decimal, and a zero or negative quantity is sent as is, because the proxy does
        ''' no range check.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/completeCycleCountingTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub completeCycleCountingTask(ByVal cyctId As Long, ByVal qty As Decimal, ByVal uName As String)
            Me.Invoke("completeCycleCountingTask", New Object() {cyctId, qty, uName})
        End Sub

        ''' <summary>
        ''' Only cyctId, qty and uName reach the server; the trailing callback and asyncState stay
        ''' on the client.
        ''' </summary>
        Public Function BegincompleteCycleCountingTask(ByVal cyctId As Long, ByVal qty As Decimal, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("completeCycleCountingTask", New Object() {cyctId, qty, uName}, callback, asyncState)
        End Function

        Public Sub EndcompleteCycleCountingTask(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' The parameter name inventotyTaskRcId is also the XML element name on the wire, so its
        ''' spelling must match what the server expects and cannot be changed on this side alone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/completeInvTaskRc", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub completeInvTaskRc(ByVal inventotyTaskRcId As Long, ByVal qty As Decimal, ByVal uName As String)
            Me.Invoke("completeInvTaskRc", New Object() {inventotyTaskRcId, qty, uName})
        End Sub

        Public Function BegincompleteInvTaskRc(ByVal inventotyTaskRcId As Long, ByVal qty As Decimal, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("completeInvTaskRc", New Object() {inventotyTaskRcId, qty, uName}, callback, asyncState)
        End Function

        Public Sub EndcompleteInvTaskRc(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Same three-value shape as completeCycleCountingTask and completeInvTaskRc: an id, a
        ''' decimal quantity and a user name, each sent under its own parameter name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/completeReplenishTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub completeReplenishTask(ByVal pTrpId As Long, ByVal qty As Decimal, ByVal uName As String)
            Me.Invoke("completeReplenishTask", New Object() {pTrpId, qty, uName})
        End Sub

        Public Function BegincompleteReplenishTask(ByVal pTrpId As Long, ByVal qty As Decimal, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("completeReplenishTask", New Object() {pTrpId, qty, uName}, callback, asyncState)
        End Function

        ''' <summary>
        ''' As with the other void End methods, this only confirms completion or rethrows the stored
        ''' error; it returns no data.
        ''' </summary>
        Public Sub EndcompleteReplenishTask(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' ownerId and depotId come after the location here, while closeInboundTaskContainer sends
        ''' owner and depot first. Each operation's order is fixed by its own parameter list, so
        ''' arguments cannot be copied between calls by position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/confirmPalletTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub confirmPalletTask(ByVal palletTaskId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String)
            Me.Invoke("confirmPalletTask", New Object() {palletTaskId, locationType, locationId, ownerId, depotId, uName})
        End Sub

        Public Function BeginconfirmPalletTask(ByVal palletTaskId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("confirmPalletTask", New Object() {palletTaskId, locationType, locationId, ownerId, depotId, uName}, callback, asyncState)
        End Function

        Public Sub EndconfirmPalletTask(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Takes a numeric lpnId rather than the string LPN code that closeInboundTaskContainer
        ''' sends as pLpnCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/confirmPutawayTask", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub confirmPutawayTask(ByVal putawayTaskId As Long, ByVal lpnId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String)
            Me.Invoke("confirmPutawayTask", New Object() {putawayTaskId, lpnId, ownerId, depotId, uName})
        End Sub

        Public Function BeginconfirmPutawayTask(ByVal putawayTaskId As Long, ByVal lpnId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("confirmPutawayTask", New Object() {putawayTaskId, lpnId, ownerId, depotId, uName}, callback, asyncState)
        End Function

        Public Sub EndconfirmPutawayTask(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' The only operation here that returns a single string. Source and destination are each
        ''' sent as a numeric id plus a type string, followed by quantity, owner, depot and user
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createLpnTransaction", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function createLpnTransaction(ByVal srcId As Long, ByVal srcType As String, ByVal dstId As Long, ByVal dstType As String, ByVal qty As Decimal, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            Dim results() As Object = Me.Invoke("createLpnTransaction", New Object() {srcId, srcType, dstId, dstType, qty, ownerId, depotId, uName})
            ' Element zero holds the text of the result element; the cast is a reference
            ' conversion, so the string is returned as received.
            Return CType(results(0), String)
        End Function

        Public Function BegincreateLpnTransaction(ByVal srcId As Long, ByVal srcType As String, ByVal dstId As Long, ByVal dstType As String, ByVal qty As Decimal, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createLpnTransaction", New Object() {srcId, srcType, dstId, dstType, qty, ownerId, depotId, uName}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Gives the same string the blocking createLpnTransaction would return for the same reply,
        ''' or rethrows the request's error.
        ''' </summary>
        Public Function EndcreateLpnTransaction(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' createOuboundOrderLine and createOuboundOrderLine2 differ only in the second argument, a
        ''' numeric lpnId here and a string named data in the other, and they go to separate
        ''' SOAPActions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createOuboundOrderLine", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub createOuboundOrderLine(ByVal outboundTaskId As Long, ByVal lpnId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String)
            Me.Invoke("createOuboundOrderLine", New Object() {outboundTaskId, lpnId, ownerId, depotId, uName})
        End Sub

        Public Function BegincreateOuboundOrderLine(ByVal outboundTaskId As Long, ByVal lpnId As Long, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createOuboundOrderLine", New Object() {outboundTaskId, lpnId, ownerId, depotId, uName}, callback, asyncState)
        End Function

        Public Sub EndcreateOuboundOrderLine(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' data is forwarded untouched; the proxy neither parses nor validates its contents before
        ''' sending it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createOuboundOrderLine2", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub createOuboundOrderLine2(ByVal outboundTaskId As Long, ByVal data As String, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String)
            Me.Invoke("createOuboundOrderLine2", New Object() {outboundTaskId, data, ownerId, depotId, uName})
        End Sub

        Public Function BegincreateOuboundOrderLine2(ByVal outboundTaskId As Long, ByVal data As String, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createOuboundOrderLine2", New Object() {outboundTaskId, data, ownerId, depotId, uName}, callback, asyncState)
        End Function

        Public Sub EndcreateOuboundOrderLine2(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' The packed object is sent as a type string plus a numeric objectId, together with
        ''' lpnCaseId and a decimal qty. Nine values go out in total, ending with owner, depot and
        ''' user name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createPackingLine", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub createPackingLine(ByVal packingTaskId As Long, ByVal packingOrderId As Long, ByVal objectType As String, ByVal objectId As Long, ByVal lpnCaseId As Long, ByVal qty As Decimal, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String)
            Me.Invoke("createPackingLine", New Object() {packingTaskId, packingOrderId, objectType, objectId, lpnCaseId, qty, ownerId, depotId, uName})
        End Sub

        Public Function BegincreatePackingLine(ByVal packingTaskId As Long, ByVal packingOrderId As Long, ByVal objectType As String, ByVal objectId As Long, ByVal lpnCaseId As Long, ByVal qty As Decimal, ByVal ownerId As Long, ByVal depotId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createPackingLine", New Object() {packingTaskId, packingOrderId, objectType, objectId, lpnCaseId, qty, ownerId, depotId, uName}, callback, asyncState)
        End Function

        Public Sub EndcreatePackingLine(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' The smallest request shape here: an id and a user name. Because nothing is returned,
        ''' completing without an exception is the only sign that the server accepted the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/deleteInventoryCount", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub deleteInventoryCount(ByVal invcId As Long, ByVal uName As String)
            Me.Invoke("deleteInventoryCount", New Object() {invcId, uName})
        End Sub

        Public Function BegindeleteInventoryCount(ByVal invcId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("deleteInventoryCount", New Object() {invcId, uName}, callback, asyncState)
        End Function

        Public Sub EnddeleteInventoryCount(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' The String() return carries XmlElement, so the reply is read as one repeated result
        ''' element per array item rather than as a single wrapping array element; each item becomes
        ''' one string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findItemsByCodeVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findItemsByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCode As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            Dim results() As Object = Me.Invoke("findItemsByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pCode})
            ' Element zero is already a String array built by the serializer; the cast only
            ' changes its static type.
            Return CType(results(0), String())
        End Function

        Public Function BeginfindItemsByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findItemsByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pCode}, callback, asyncState)
        End Function

        Public Function EndfindItemsByCodeVOCriteria(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String())
        End Function

        ''' <summary>
        ''' pSortExpression, pSkip and pTake are forwarded untouched, so any use of them is up to
        ''' the server, and the proxy does not check that the two numbers are non-negative. For
        ''' example, pSkip 20 and pTake 10 are written as elements holding 20 and 10 after
        ''' pSortExpression.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTinInventoryByLocationCodeVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTinInventoryByLocationCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLocationType As String, ByVal pLocationId As Long, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            Dim results() As Object = Me.Invoke("findTinInventoryByLocationCodeVOCriteria", New Object() {pOwnerId, pDepotId, pLocationType, pLocationId, pSortExpression, pSkip, pTake})
            Return CType(results(0), String())
        End Function

        ''' <summary>
        ''' Seven values are serialized, in the same order as the blocking method's parameters;
        ''' reordering them here would silently misplace values on the wire.
        ''' </summary>
        Public Function BeginfindTinInventoryByLocationCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLocationType As String, ByVal pLocationId As Long, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findTinInventoryByLocationCodeVOCriteria", New Object() {pOwnerId, pDepotId, pLocationType, pLocationId, pSortExpression, pSkip, pTake}, callback, asyncState)
        End Function

        Public Function EndfindTinInventoryByLocationCodeVOCriteria(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String())
        End Function

        ''' <summary>
        ''' Uses the same trailing sort and skip/take triple as the location query, but the lookup
        ''' key is pLpnCode instead of a location type and id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTinLpnByCodeVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function findTinLpnByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            Dim results() As Object = Me.Invoke("findTinLpnByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pLpnCode, pSortExpression, pSkip, pTake})
            Return CType(results(0), String())
        End Function

        Public Function BeginfindTinLpnByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLpnCode As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findTinLpnByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pLpnCode, pSortExpression, pSkip, pTake}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Returns the same array the blocking call would produce for the same reply, and rethrows
        ''' any error captured during the asynchronous request.
        ''' </summary>
        Public Function EndfindTinLpnByCodeVOCriteria(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String())
        End Function

    End Class

End Namespace
