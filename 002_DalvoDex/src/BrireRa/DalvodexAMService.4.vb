' Client-side SOAP proxy members that turn each VB call into a document/literal, wrapped SOAP
' request to one remote service and turn the reply back into VB values. Each synchronous method
' carries a SoapDocumentMethodAttribute (SOAP action plus request and response namespaces) and
' calls Invoke with its operation name. All but the last operation also have a Begin/End pair that
' calls BeginInvoke and EndInvoke with that same name string. The base SoapHttpClientProtocol
' finds the serialization metadata by that string, so each Begin/End pair depends on the
' attributed synchronous method of the same name. All members share the instance's connection
' settings, such as Url, credentials and timeout, which the base class holds. A Begin call must be
' matched by an End call given the IAsyncResult it returned, to collect the result or the error.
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
        ''' Wrapped parameter style puts the four arguments, as child elements named after the VB
        ''' parameters, inside a setUserPassword wrapper in the request namespace, so renaming a
        ''' parameter changes the XML the server receives. The first string is sent as the
        ''' SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/setUserPassword", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub setUserPassword(ByVal userId As Long, ByVal oldPassword As String, ByVal newPassword As String, ByVal username As String)
            ' Invoke pairs array entries with the signature by position, so the array must keep
            ' the signature's order. The reply has no value, so the returned array is dropped; a
            ' SOAP fault surfaces as an exception, and a normal return means the service answered
            ' without one.
            Me.Invoke("setUserPassword", New Object() {userId, oldPassword, newPassword, username})
        End Sub
        
        ''' <summary>
        ''' Returns at once with an IAsyncResult. The callback runs when the reply arrives, and
        ''' asyncState comes back as that result's AsyncState so a caller can tell concurrent calls
        ''' apart.
        ''' </summary>
        Public Function BeginsetUserPassword(ByVal userId As Long, ByVal oldPassword As String, ByVal newPassword As String, ByVal username As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The literal "setUserPassword" must match the attributed method's name exactly, since
            ' that is how the base class finds the action, namespaces and parameter layout.
            Return Me.BeginInvoke("setUserPassword", New Object() {userId, oldPassword, newPassword, username}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult from BeginsetUserPassword. It blocks if the call is still
        ''' running and rethrows any transport error or SOAP fault that happened in the background.
        ''' </summary>
        Public Sub EndsetUserPassword(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' The XmlElement attribute on the return type makes the serializer read the reply's result
        ''' element as the returned string. depotId and ownerId go out as xs:long; the other four
        ''' arguments go out as xs:string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/loginService", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function loginService(ByVal uname As String, ByVal password As String, ByVal depotId As Long, ByVal ownerId As Long, ByVal terminalUid As String, ByVal appVersion As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' results holds the return value first, followed by any out parameters. This operation
            ' has none, so only index 0 is used.
            Dim results() As Object = Me.Invoke("loginService", New Object() {uname, password, depotId, ownerId, terminalUid, appVersion})
            ' CType passes Nothing through unchanged, so if results(0) is Nothing the caller
            ' receives Nothing rather than an empty string.
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Same six arguments in the same order as loginService. Only the transport is
        ''' asynchronous; the request body is identical.
        ''' </summary>
        Public Function BeginloginService(ByVal uname As String, ByVal password As String, ByVal depotId As Long, ByVal ownerId As Long, ByVal terminalUid As String, ByVal appVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("loginService", New Object() {uname, password, depotId, ownerId, terminalUid, appVersion}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the same result element as loginService. Calling it before the call completes
        ''' blocks the calling thread until the reply or an error arrives.
        ''' </summary>
        Public Function EndloginService(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Both arguments are plain xs:string elements. Any structure inside pdata is built by the
        ''' caller; the serializer only applies XML character escaping, such as turning &amp; and
        ''' &lt; into entities.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/updateInboundWorkTaskLines", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub updateInboundWorkTaskLines(ByVal pdata As String, ByVal uName As String)
            ' The two-element array is sent as pdata then uName. Because both are strings,
            ' swapping them would still compile but put each value under the other's element.
            Me.Invoke("updateInboundWorkTaskLines", New Object() {pdata, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of updateInboundWorkTaskLines. The reply carries no value, so its End
        ''' method only reports completion or failure.
        ''' </summary>
        Public Function BeginupdateInboundWorkTaskLines(ByVal pdata As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("updateInboundWorkTaskLines", New Object() {pdata, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns nothing. Its only job is to wait for completion and rethrow a failure, so
        ''' skipping it hides errors from the asynchronous call.
        ''' </summary>
        Public Sub EndupdateInboundWorkTaskLines(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' pQty travels as xs:double here, while createInboundLine and processPickingLineUfn send
        ''' Decimal quantities as xs:decimal and printInboundLabels sends a Long as xs:long. Passing
        ''' one quantity variable to all of them relies on VB's implicit conversions, which Option
        ''' Strict Off permits even when they narrow.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createOrderBooking", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub createOrderBooking(ByVal pOolId As Long, ByVal pLpnId As Long, ByVal pLpiId As Long, ByVal pRuleId As Long, ByVal pQty As Double, ByVal uName As String)
            ' Six elements in signature order: four xs:long ids, the xs:double quantity, then
            ' uName.
            Me.Invoke("createOrderBooking", New Object() {pOolId, pLpnId, pLpiId, pRuleId, pQty, uName})
        End Sub
        
        ''' <summary>
        ''' Same arguments and order as createOrderBooking, plus callback and state for completion.
        ''' </summary>
        Public Function BegincreateOrderBooking(ByVal pOolId As Long, ByVal pLpnId As Long, ByVal pLpiId As Long, ByVal pRuleId As Long, ByVal pQty As Double, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createOrderBooking", New Object() {pOolId, pLpnId, pLpiId, pRuleId, pQty, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BegincreateOrderBooking call and surfaces its fault, if any, on the calling
        ''' thread.
        ''' </summary>
        Public Sub EndcreateOrderBooking(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' On an array return, the XmlElement name result means each string in the reply arrives as
        ''' its own repeated result element. The serializer gathers these, in document order, into
        ''' the returned array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findLpnsByStrategyVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findLpnsByStrategyVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pStrategyId As Long, ByVal pItemSku As String, ByVal pCriteria As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            ' The proxy does no filtering, sorting or paging itself. pCriteria and pSortExpression
            ' go out as text, and pSkip and pTake as xs:long, exactly as given, for the service to
            ' interpret.
            Dim results() As Object = Me.Invoke("findLpnsByStrategyVOCriteria", New Object() {pOwnerId, pDepotId, pStrategyId, pItemSku, pCriteria, pSortExpression, pSkip, pTake})
            ' This CType is an array reference conversion. A Nothing in results(0) yields Nothing,
            ' so callers that loop over the result should test for it first.
            Return CType(results(0), String())
        End Function
        
        ''' <summary>
        ''' Eight request arguments, then callback and state. The order must match
        ''' findLpnsByStrategyVOCriteria, whose metadata this call reuses by name.
        ''' </summary>
        Public Function BeginfindLpnsByStrategyVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pStrategyId As Long, ByVal pItemSku As String, ByVal pCriteria As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findLpnsByStrategyVOCriteria", New Object() {pOwnerId, pDepotId, pStrategyId, pItemSku, pCriteria, pSortExpression, pSkip, pTake}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the same String() shape as the synchronous form, built from the repeated result
        ''' elements.
        ''' </summary>
        Public Function EndfindLpnsByStrategyVOCriteria(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String())
        End Function
        
        ''' <summary>
        ''' Three xs:long ids and the user name go inside a deleteOutboundBooking wrapper. The reply
        ''' carries no value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/deleteOutboundBooking", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub deleteOutboundBooking(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pOolId As Long, ByVal uName As String)
            ' The array order is owner, depot, order-line id, user name. The three Long ids share
            ' a type, so a swap between them compiles silently.
            Me.Invoke("deleteOutboundBooking", New Object() {pOwnerId, pDepotId, pOolId, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of deleteOutboundBooking. Completion and faults are collected through
        ''' EnddeleteOutboundBooking.
        ''' </summary>
        Public Function BegindeleteOutboundBooking(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pOolId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("deleteOutboundBooking", New Object() {pOwnerId, pDepotId, pOolId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the delete call finishes and rethrows its failure, if any.
        ''' </summary>
        Public Sub EnddeleteOutboundBooking(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' The parameter name p_lbk_id, underscores included, becomes the XML element name, so the
        ''' service must expect exactly that spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/deleteBooking", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub deleteBooking(ByVal p_lbk_id As Long, ByVal uName As String)
            ' Two elements in order: the xs:long id, then uName.
            Me.Invoke("deleteBooking", New Object() {p_lbk_id, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of deleteBooking, taking the same two arguments.
        ''' </summary>
        Public Function BegindeleteBooking(ByVal p_lbk_id As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("deleteBooking", New Object() {p_lbk_id, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BegindeleteBooking call and surfaces any fault.
        ''' </summary>
        Public Sub EnddeleteBooking(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' The three include arguments are strings, not Booleans, so the serializer sends whatever
        ''' text the caller supplies and nothing is restricted to true or false on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTinMaterialByCodeVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTinMaterialByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal pIncLocations As String, ByVal pIncInbPltf As String, ByVal pIncOubPltf As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            ' Nine elements go out in signature order; the three include strings and
            ' pSortExpression sit between pCriteria and the two xs:long paging numbers.
            Dim results() As Object = Me.Invoke("findTinMaterialByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pCriteria, pIncLocations, pIncInbPltf, pIncOubPltf, pSortExpression, pSkip, pTake})
            ' Returns the repeated result elements as an array, or Nothing if results(0) is
            ' Nothing.
            Return CType(results(0), String())
        End Function
        
        ''' <summary>
        ''' Same nine request arguments as findTinMaterialByCodeVOCriteria, plus callback and state.
        ''' </summary>
        Public Function BeginfindTinMaterialByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal pIncLocations As String, ByVal pIncInbPltf As String, ByVal pIncOubPltf As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findTinMaterialByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pCriteria, pIncLocations, pIncInbPltf, pIncOubPltf, pSortExpression, pSkip, pTake}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the same String() result as the synchronous form.
        ''' </summary>
        Public Function EndfindTinMaterialByCodeVOCriteria(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String())
        End Function
        
        ''' <summary>
        ''' Four request elements: three xs:long ids and the pCode string. The reply is a list of
        ''' result strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinInbOrderLinesByCodeVOCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinInbOrderLinesByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pRefId As Long, ByVal pCode As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            ' pRefId sits third, between the depot id and pCode; keeping that position keeps it
            ' under its own element name.
            Dim results() As Object = Me.Invoke("findVinInbOrderLinesByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pRefId, pCode})
            Return CType(results(0), String())
        End Function
        
        ''' <summary>
        ''' Asynchronous form of findVinInbOrderLinesByCodeVOCriteria, with the same four arguments.
        ''' </summary>
        Public Function BeginfindVinInbOrderLinesByCodeVOCriteria(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pRefId As Long, ByVal pCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinInbOrderLinesByCodeVOCriteria", New Object() {pOwnerId, pDepotId, pRefId, pCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the reply's result elements as a String() once the asynchronous call completes.
        ''' </summary>
        Public Function EndfindVinInbOrderLinesByCodeVOCriteria(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String())
        End Function
        
        ''' <summary>
        ''' Dates travel as strings, so the proxy applies no date format; the caller's text is sent
        ''' as is. qty and wheigh are Decimal and go out as xs:decimal, keeping values such as 2.5
        ''' or 0.1 exact. The element names are the parameter names exactly as spelled.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createInboundLine", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub createInboundLine(ByVal ownerId As Long, ByVal depotId As Long, ByVal tib_id As Long, ByVal itemId As Long, ByVal lpnCode As String, ByVal qty As Decimal, ByVal lot As String, ByVal createdDate As String, ByVal expDate As String, ByVal wheigh As Decimal, ByVal serialNumbers As String, ByVal qualityStateId As Long, ByVal fields As String, ByVal uName As String)
            ' This fourteen-element array must follow the signature. Swapping lot and createdDate,
            ' both strings, would still compile and serialize, but each value would land under the
            ' other's element.
            Me.Invoke("createInboundLine", New Object() {ownerId, depotId, tib_id, itemId, lpnCode, qty, lot, createdDate, expDate, wheigh, serialNumbers, qualityStateId, fields, uName})
        End Sub
        
        ''' <summary>
        ''' Same fourteen arguments in the same order as createInboundLine, then callback and state.
        ''' </summary>
        Public Function BegincreateInboundLine(ByVal ownerId As Long, ByVal depotId As Long, ByVal tib_id As Long, ByVal itemId As Long, ByVal lpnCode As String, ByVal qty As Decimal, ByVal lot As String, ByVal createdDate As String, ByVal expDate As String, ByVal wheigh As Decimal, ByVal serialNumbers As String, ByVal qualityStateId As Long, ByVal fields As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createInboundLine", New Object() {ownerId, depotId, tib_id, itemId, lpnCode, qty, lot, createdDate, expDate, wheigh, serialNumbers, qualityStateId, fields, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BegincreateInboundLine call; the reply has no value, so only failure is
        ''' reported.
        ''' </summary>
        Public Sub EndcreateInboundLine(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Six xs:long ids, the destination LPN code string, an xs:decimal quantity and the user
        ''' name form the wrapped request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/processPickingLineUfn", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub processPickingLineUfn(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pOboId As Long, ByVal pOolId As Long, ByVal pItemId As Long, ByVal pLpiId As Long, ByVal pDstLpnCode As String, ByVal pQty As Decimal, ByVal uName As String)
            ' Nine elements in signature order. pQty is Decimal here, so a Double from elsewhere
            ' is narrowed implicitly under Option Strict Off.
            Me.Invoke("processPickingLineUfn", New Object() {pOwnerId, pDepotId, pOboId, pOolId, pItemId, pLpiId, pDstLpnCode, pQty, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of processPickingLineUfn with the same nine arguments.
        ''' </summary>
        Public Function BeginprocessPickingLineUfn(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pOboId As Long, ByVal pOolId As Long, ByVal pItemId As Long, ByVal pLpiId As Long, ByVal pDstLpnCode As String, ByVal pQty As Decimal, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("processPickingLineUfn", New Object() {pOwnerId, pDepotId, pOboId, pOolId, pItemId, pLpiId, pDstLpnCode, pQty, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for the picking call and rethrows any fault it produced.
        ''' </summary>
        Public Sub EndprocessPickingLineUfn(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Fifteen request elements, including iboLines as a single string, and an xs:long reply
        ''' read from the result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createInboundOrder", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function createInboundOrder(ByVal iboOwnerId As Long, ByVal iboDepotId As Long, ByVal iboId As Long, ByVal iboOrder As String, ByVal iboOrder2 As String, ByVal iboPurchaseOrder As String, ByVal iboInvoice As String, ByVal iboDate As String, ByVal iboServiceDate As String, ByVal iboProviderId As Long, ByVal iboInboundTypeId As Long, ByVal iboState As String, ByVal iboNotes As String, ByVal iboLines As String, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> Long
            ' The array mirrors the fifteen parameters in order, from iboOwnerId to uName. Many
            ' are adjacent strings, so a misordering compiles without warning.
            Dim results() As Object = Me.Invoke("createInboundOrder", New Object() {iboOwnerId, iboDepotId, iboId, iboOrder, iboOrder2, iboPurchaseOrder, iboInvoice, iboDate, iboServiceDate, iboProviderId, iboInboundTypeId, iboState, iboNotes, iboLines, uName})
            ' CType unboxes results(0) to Long; the value is read as xs:long, so the full 64-bit
            ' range reaches the caller.
            Return CType(results(0), Long)
        End Function
        
        ''' <summary>
        ''' Same fifteen arguments as createInboundOrder, followed by callback and state.
        ''' </summary>
        Public Function BegincreateInboundOrder(ByVal iboOwnerId As Long, ByVal iboDepotId As Long, ByVal iboId As Long, ByVal iboOrder As String, ByVal iboOrder2 As String, ByVal iboPurchaseOrder As String, ByVal iboInvoice As String, ByVal iboDate As String, ByVal iboServiceDate As String, ByVal iboProviderId As Long, ByVal iboInboundTypeId As Long, ByVal iboState As String, ByVal iboNotes As String, ByVal iboLines As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createInboundOrder", New Object() {iboOwnerId, iboDepotId, iboId, iboOrder, iboOrder2, iboPurchaseOrder, iboInvoice, iboDate, iboServiceDate, iboProviderId, iboInboundTypeId, iboState, iboNotes, iboLines, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unboxes the same result element to Long after the asynchronous call completes.
        ''' </summary>
        Public Function EndcreateInboundOrder(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Long)
        End Function
        
        ''' <summary>
        ''' lpnIds is one string, not a collection; the proxy sends it unchanged, so any list format
        ''' inside it is the caller's to build.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/relocateLpns", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub relocateLpns(ByVal lpnIds As String, ByVal ownerId As Long, ByVal depotId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String)
            ' Six elements: the lpnIds text, owner, depot, locationType text, location id and user
            ' name.
            Me.Invoke("relocateLpns", New Object() {lpnIds, ownerId, depotId, locationType, locationId, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of relocateLpns with the same six arguments.
        ''' </summary>
        Public Function BeginrelocateLpns(ByVal lpnIds As String, ByVal ownerId As Long, ByVal depotId As Long, ByVal locationType As String, ByVal locationId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("relocateLpns", New Object() {lpnIds, ownerId, depotId, locationType, locationId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BeginrelocateLpns call and surfaces its fault, if any.
        ''' </summary>
        Public Sub EndrelocateLpns(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' data travels as one xs:string between the depot id and dstLpnId; the reply carries no
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/transferLpn", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub transferLpn(ByVal ownerId As Long, ByVal depotId As Long, ByVal data As String, ByVal dstLpnId As Long, ByVal uName As String)
            ' Five elements in signature order; dstLpnId is the only Long after the data string.
            Me.Invoke("transferLpn", New Object() {ownerId, depotId, data, dstLpnId, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of transferLpn with the same five arguments.
        ''' </summary>
        Public Function BegintransferLpn(ByVal ownerId As Long, ByVal depotId As Long, ByVal data As String, ByVal dstLpnId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("transferLpn", New Object() {ownerId, depotId, data, dstLpnId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for the transfer call and rethrows its failure, if any.
        ''' </summary>
        Public Sub EndtransferLpn(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Two context ids, a single xs:long line id and the user name form the request; no value
        ''' is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/deletePickingLineUfn", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub deletePickingLineUfn(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pPkoId As Long, ByVal uName As String)
            ' Four elements in order: pOwnerId, pDepotId, pPkoId, uName.
            Me.Invoke("deletePickingLineUfn", New Object() {pOwnerId, pDepotId, pPkoId, uName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of deletePickingLineUfn.
        ''' </summary>
        Public Function BegindeletePickingLineUfn(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pPkoId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("deletePickingLineUfn", New Object() {pOwnerId, pDepotId, pPkoId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BegindeletePickingLineUfn call and surfaces any fault.
        ''' </summary>
        Public Sub EnddeletePickingLineUfn(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Same reply shape as the other find operations: repeated result elements gathered into a
        ''' String().
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findOutboundOrdersVo1ResultSet", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findOutboundOrdersVo1ResultSet(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long) As <System.Xml.Serialization.XmlElementAttribute("result")> String()
            ' Six elements. The criteria and sort text and the two xs:long paging numbers pass
            ' through unchanged.
            Dim results() As Object = Me.Invoke("findOutboundOrdersVo1ResultSet", New Object() {pOwnerId, pDepotId, pCriteria, pSortExpression, pSkip, pTake})
            Return CType(results(0), String())
        End Function
        
        ''' <summary>
        ''' Asynchronous form of findOutboundOrdersVo1ResultSet with the same six arguments.
        ''' </summary>
        Public Function BeginfindOutboundOrdersVo1ResultSet(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal pSortExpression As String, ByVal pSkip As Long, ByVal pTake As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findOutboundOrdersVo1ResultSet", New Object() {pOwnerId, pDepotId, pCriteria, pSortExpression, pSkip, pTake}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the String() result once the asynchronous call completes.
        ''' </summary>
        Public Function EndfindOutboundOrdersVo1ResultSet(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String())
        End Function
        
        ''' <summary>
        ''' pQty is a Long here and goes out as xs:long, so fractional counts cannot be expressed; a
        ''' Decimal passed in is rounded by VB's implicit conversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/printInboundLabels", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub printInboundLabels(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pTskId As Long, ByVal pItemSku As String, ByVal pQty As Long, ByVal pUserName As String)
            ' Six elements, ending with pUserName. That element name differs from the uName used
            ' by most other operations, because names come from the parameters.
            Me.Invoke("printInboundLabels", New Object() {pOwnerId, pDepotId, pTskId, pItemSku, pQty, pUserName})
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of printInboundLabels with the same six arguments.
        ''' </summary>
        Public Function BeginprintInboundLabels(ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pTskId As Long, ByVal pItemSku As String, ByVal pQty As Long, ByVal pUserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("printInboundLabels", New Object() {pOwnerId, pDepotId, pTskId, pItemSku, pQty, pUserName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for the print request and rethrows any fault.
        ''' </summary>
        Public Sub EndprintInboundLabels(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' The operation name, underscores included, appears in the SOAP action, the wrapper
        ''' element and the Invoke string, and all three must stay identical. The reply is read from
        ''' the result element as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/invtask_setcurrentline", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function invtask_setcurrentline(ByVal inventotyTaskId As Long, ByVal LineId As Long, ByVal uName As String) As <System.Xml.Serialization.XmlElementAttribute("result")> String
            ' Three elements in order: inventotyTaskId and LineId as xs:long, then uName. The
            ' element names follow the parameter spelling exactly.
            Dim results() As Object = Me.Invoke("invtask_setcurrentline", New Object() {inventotyTaskId, LineId, uName})
            ' Returns the result string, or Nothing when results(0) is Nothing.
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of invtask_setcurrentline, with the same three arguments.
        ''' </summary>
        Public Function Begininvtask_setcurrentline(ByVal inventotyTaskId As Long, ByVal LineId As Long, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("invtask_setcurrentline", New Object() {inventotyTaskId, LineId, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the same string result once the asynchronous call completes.
        ''' </summary>
        Public Function Endinvtask_setcurrentline(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' tplId is an xs:long and targetData a single xs:string; no value comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/pickSwapLpnItems", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub pickSwapLpnItems(ByVal ownerId As Long, ByVal depotId As Long, ByVal tplId As Long, ByVal targetData As String, ByVal uName As String)
            ' A blocking call: the thread waits for the whole HTTP round trip, and a fault
            ' surfaces here as an exception.
            Me.Invoke("pickSwapLpnItems", New Object() {ownerId, depotId, tplId, targetData, uName})
        End Sub
        
    End Class
    
End Namespace
