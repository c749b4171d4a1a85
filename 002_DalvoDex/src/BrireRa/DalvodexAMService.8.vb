' Forms part of a SOAP client proxy. Each remote operation appears as a blocking method plus a
' Begin/End pair, and all three go through the SoapHttpClientProtocol base class. The blocking
' method packs its arguments, in declared order, into an Object array and hands it to Invoke.
' Invoke serializes them as a document/literal wrapped request, posts it with the attribute's
' SOAPAction and returns the deserialized response parts, whose element 0 is then cast to the
' typed array. Begin methods pass the same array to BeginInvoke and return at once; the matching
' End method, given that IAsyncResult, waits for completion and unpacks the result the same way.
' Every call uses the endpoint URL and connection settings held on this proxy instance, so they
' must be set before the first call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa
    
    Partial Public Class DalvodexAMService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first attribute argument is the SOAPAction header value, and the two namespaces set
        ''' the XML namespace of the request and response wrapper elements. Literal use sends
        ''' XmlSerializer output without SOAP encoding. Wrapped style nests each parameter as a
        ''' child element of a wrapper named after the operation. The XmlElementAttribute on the
        ''' return type makes each returned item a repeated element named result, which the
        ''' serializer gathers into the array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtIteminboundWorksVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtIteminboundWorksVo1Criteria(ByVal findCriteria As FindCriteria, ByVal p_item_id As Long, ByVal p_owner_id As Long, ByVal p_depot_id As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtIteminboundWorksVo1SDO()
            ' Invoke finds this method's SOAP metadata by the name string, so the string must stay
            ' identical to the method's own name. Array order must match the declared parameters,
            ' because values are paired with message parts by position. A SOAP fault from the
            ' server is thrown here as a SoapException, and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("findVmtIteminboundWorksVo1Criteria", New Object() {findCriteria, p_item_id, p_owner_id, p_depot_id, findControl})
            ' Element 0 of the returned array is the operation's return value. CType only re-types
            ' that reference to the declared SDO array; nothing is copied, sorted or filtered on
            ' the client side.
            Return CType(results(0),VmtIteminboundWorksVo1SDO())
        End Function
        
        ''' <summary>
        ''' The asynchronous form starts the same request and returns immediately. The callback, if
        ''' supplied, runs when the response arrives. asyncState comes back unchanged through the
        ''' IAsyncResult's AsyncState property, so the callback can recover its context. Neither of
        ''' these two trailing parameters is sent to the server.
        ''' </summary>
        Public Function BeginfindVmtIteminboundWorksVo1Criteria(ByVal findCriteria As FindCriteria, ByVal p_item_id As Long, ByVal p_owner_id As Long, ByVal p_depot_id As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array here must list the same values in the same order as the blocking
            ' call, since both build the same request message.
            Return Me.BeginInvoke("findVmtIteminboundWorksVo1Criteria", New Object() {findCriteria, p_item_id, p_owner_id, p_depot_id, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass exactly the IAsyncResult that BeginfindVmtIteminboundWorksVo1Criteria returned.
        ''' EndInvoke blocks until the response is in, so it must still be called after the callback
        ''' fires to see the result.
        ''' </summary>
        Public Function EndfindVmtIteminboundWorksVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VmtIteminboundWorksVo1SDO()
            ' Any SOAP fault or transport error from the asynchronous call is rethrown at this
            ' point rather than at the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result is unpacked exactly like the blocking form, so both paths give the same
            ' array for the same response.
            Return CType(results(0),VmtIteminboundWorksVo1SDO())
        End Function
        
        ''' <summary>
        ''' Only p_lpn_id sits between the two shared arguments. Under Wrapped style the VB
        ''' parameter names become the request element names, so renaming p_lpn_id changes the
        ''' element the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVibVibInboundworkTasklinesVo2Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVibVibInboundworkTasklinesVo2Criteria(ByVal findCriteria As FindCriteria, ByVal p_lpn_id As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VibInboundworkTasklinesVo2SDO()
            ' This string and the one passed to BeginInvoke must equal the method's own name. The
            ' SOAPAction in the attribute, not this string, is what goes out in the HTTP header.
            Dim results() As Object = Me.Invoke("findVibVibInboundworkTasklinesVo2Criteria", New Object() {findCriteria, p_lpn_id, findControl})
            Return CType(results(0),VibInboundworkTasklinesVo2SDO())
        End Function
        
        Public Function BeginfindVibVibInboundworkTasklinesVo2Criteria(ByVal findCriteria As FindCriteria, ByVal p_lpn_id As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form carries the same three message values and then the two client-only
            ' parameters.
            Return Me.BeginInvoke("findVibVibInboundworkTasklinesVo2Criteria", New Object() {findCriteria, p_lpn_id, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call this once per Begin call with its IAsyncResult; the task-line array or any error
        ''' from that call becomes visible only here.
        ''' </summary>
        Public Function EndfindVibVibInboundworkTasklinesVo2Criteria(ByVal asyncResult As System.IAsyncResult) As VibInboundworkTasklinesVo2SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VibInboundworkTasklinesVo2SDO())
        End Function
        
        ''' <summary>
        ''' The lookup is keyed by the single pOutorderId. It and
        ''' findVobOutboundOrderlinesVo4Criteria are separate server operations with different SDO
        ''' result types, so a result from one cannot be cast to the other's array type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobOutboundOrderlinesVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobOutboundOrderlinesVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOutorderId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobOutboundOrderlinesVo1SDO()
            ' A three-element array of criteria, order id and control, in declared order.
            Dim results() As Object = Me.Invoke("findVobOutboundOrderlinesVo1Criteria", New Object() {findCriteria, pOutorderId, findControl})
            Return CType(results(0),VobOutboundOrderlinesVo1SDO())
        End Function
        
        Public Function BeginfindVobOutboundOrderlinesVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOutorderId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVobOutboundOrderlinesVo1Criteria", New Object() {findCriteria, pOutorderId, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVobOutboundOrderlinesVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VobOutboundOrderlinesVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VobOutboundOrderlinesVo1SDO())
        End Function
        
        ''' <summary>
        ''' The filter is the owner id and depot id, in that order. Both are Long, so swapping them
        ''' at a call site still compiles but sends each value under the other's element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTobStrategiesVLCriteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTobStrategiesVLCriteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TobStrategiesVLSDO()
            ' Each Long is boxed into the Object array, and the serializer writes it as its own
            ' child element in this order.
            Dim results() As Object = Me.Invoke("findTobStrategiesVLCriteria", New Object() {findCriteria, pOwnerId, pDepotId, findControl})
            Return CType(results(0),TobStrategiesVLSDO())
        End Function
        
        ''' <summary>
        ''' The Begin form keeps owner before depot, matching the blocking declaration.
        ''' </summary>
        Public Function BeginfindTobStrategiesVLCriteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findTobStrategiesVLCriteria", New Object() {findCriteria, pOwnerId, pDepotId, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The strategies array comes back through EndInvoke's results at index 0, just as Invoke
        ''' returns it.
        ''' </summary>
        Public Function EndfindTobStrategiesVLCriteria(ByVal asyncResult As System.IAsyncResult) As TobStrategiesVLSDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TobStrategiesVLSDO())
        End Function
        
        ''' <summary>
        ''' Besides owner and depot, a free-form string pCtriteria is sent as a fourth element.
        ''' Under Wrapped style its exact spelling becomes the request element name, so renaming it
        ''' changes what goes out on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobOutboundOrdersVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobOutboundOrdersVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCtriteria As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobOutboundOrdersVo1SDO()
            ' pCtriteria sits fourth in the array, between the depot id and findControl, mirroring
            ' the declaration.
            Dim results() As Object = Me.Invoke("findVobOutboundOrdersVo1Criteria", New Object() {findCriteria, pOwnerId, pDepotId, pCtriteria, findControl})
            Return CType(results(0),VobOutboundOrdersVo1SDO())
        End Function
        
        ''' <summary>
        ''' The Begin form repeats the five message values before callback and asyncState.
        ''' </summary>
        Public Function BeginfindVobOutboundOrdersVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCtriteria As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVobOutboundOrdersVo1Criteria", New Object() {findCriteria, pOwnerId, pDepotId, pCtriteria, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The outbound orders array is unpacked here with the same CType as the blocking form.
        ''' </summary>
        Public Function EndfindVobOutboundOrdersVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VobOutboundOrdersVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VobOutboundOrdersVo1SDO())
        End Function
        
        ''' <summary>
        ''' Bookings are looked up by the Long pReference alone. The ByRef in the operation and
        ''' SOAPAction name is part of the remote name only: every parameter here is passed ByVal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinLpnBookingsVo6CriteriaByRef", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinLpnBookingsVo6CriteriaByRef(ByVal findCriteria As FindCriteria, ByVal pReference As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinLpnBookingsVo6SDO()
            ' A three-element array of criteria, reference and control.
            Dim results() As Object = Me.Invoke("findVinLpnBookingsVo6CriteriaByRef", New Object() {findCriteria, pReference, findControl})
            Return CType(results(0),VinLpnBookingsVo6SDO())
        End Function
        
        ''' <summary>
        ''' The Begin form sends the same three values as the blocking call.
        ''' </summary>
        Public Function BeginfindVinLpnBookingsVo6CriteriaByRef(ByVal findCriteria As FindCriteria, ByVal pReference As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinLpnBookingsVo6CriteriaByRef", New Object() {findCriteria, pReference, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke rethrows any fault raised for this reference lookup.
        ''' </summary>
        Public Function EndfindVinLpnBookingsVo6CriteriaByRef(ByVal asyncResult As System.IAsyncResult) As VinLpnBookingsVo6SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinLpnBookingsVo6SDO())
        End Function
        
        ''' <summary>
        ''' This has the same shape as findVobOutboundOrdersVo1Criteria, but the string parameter is
        ''' named pCriteria. The two requests therefore carry differently named elements even when
        ''' given the same values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVibInboundOrdersVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVibInboundOrdersVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VibInboundOrdersVo1SDO()
            ' pCriteria goes fourth, after owner and depot and before findControl.
            Dim results() As Object = Me.Invoke("findVibInboundOrdersVo1Criteria", New Object() {findCriteria, pOwnerId, pDepotId, pCriteria, findControl})
            Return CType(results(0),VibInboundOrdersVo1SDO())
        End Function
        
        Public Function BeginfindVibInboundOrdersVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pCriteria As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVibInboundOrdersVo1Criteria", New Object() {findCriteria, pOwnerId, pDepotId, pCriteria, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVibInboundOrdersVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VibInboundOrdersVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VibInboundOrdersVo1SDO())
        End Function
        
        ''' <summary>
        ''' The lookup is scoped by owner only: no depot id is sent, unlike the inbound types lookup
        ''' that follows. The string pCriteria goes after pOwnerId.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtProvidersVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtProvidersVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pCriteria As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtProvidersVo1SDO()
            ' A four-element array: criteria, owner, string filter, control.
            Dim results() As Object = Me.Invoke("findVmtProvidersVo1Criteria", New Object() {findCriteria, pOwnerId, pCriteria, findControl})
            Return CType(results(0),VmtProvidersVo1SDO())
        End Function
        
        ''' <summary>
        ''' The async form keeps the same order of owner before string.
        ''' </summary>
        Public Function BeginfindVmtProvidersVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pCriteria As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtProvidersVo1Criteria", New Object() {findCriteria, pOwnerId, pCriteria, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVmtProvidersVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VmtProvidersVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtProvidersVo1SDO())
        End Function
        
        ''' <summary>
        ''' Owner and depot ids are sent with no string filter, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtInboundTypesVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtInboundTypesVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtInboundTypesVo1SDO()
            ' Both Long ids are boxed in declared order; swapping them at the call site is not
            ' caught by the compiler.
            Dim results() As Object = Me.Invoke("findVmtInboundTypesVo1Criteria", New Object() {findCriteria, pOwnerId, pDepotId, findControl})
            Return CType(results(0),VmtInboundTypesVo1SDO())
        End Function
        
        Public Function BeginfindVmtInboundTypesVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtInboundTypesVo1Criteria", New Object() {findCriteria, pOwnerId, pDepotId, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVmtInboundTypesVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VmtInboundTypesVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtInboundTypesVo1SDO())
        End Function
        
        ''' <summary>
        ''' pOboId comes ahead of owner and depot. All three are Long, so the compiler does not
        ''' check argument order at call sites, and a mix-up only shows in the server's answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobOutboundOrderlinesVo4Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobOutboundOrderlinesVo4Criteria(ByVal findCriteria As FindCriteria, ByVal pOboId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobOutboundOrderlinesVo4SDO()
            ' Five values: criteria, order id, owner, depot, control.
            Dim results() As Object = Me.Invoke("findVobOutboundOrderlinesVo4Criteria", New Object() {findCriteria, pOboId, pOwnerId, pDepotId, findControl})
            Return CType(results(0),VobOutboundOrderlinesVo4SDO())
        End Function
        
        ''' <summary>
        ''' The Begin form mirrors that five-value order.
        ''' </summary>
        Public Function BeginfindVobOutboundOrderlinesVo4Criteria(ByVal findCriteria As FindCriteria, ByVal pOboId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVobOutboundOrderlinesVo4Criteria", New Object() {findCriteria, pOboId, pOwnerId, pDepotId, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVobOutboundOrderlinesVo4Criteria(ByVal asyncResult As System.IAsyncResult) As VobOutboundOrderlinesVo4SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VobOutboundOrderlinesVo4SDO())
        End Function
        
        ''' <summary>
        ''' A single pIboId key, the same shape as the outbound Vo1 line lookup above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVibInboundOrderlinesVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVibInboundOrderlinesVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pIboId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VibInboundOrderlinesVo1SDO()
            ' A three-element array of criteria, id and control.
            Dim results() As Object = Me.Invoke("findVibInboundOrderlinesVo1Criteria", New Object() {findCriteria, pIboId, findControl})
            Return CType(results(0),VibInboundOrderlinesVo1SDO())
        End Function
        
        Public Function BeginfindVibInboundOrderlinesVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pIboId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVibInboundOrderlinesVo1Criteria", New Object() {findCriteria, pIboId, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVibInboundOrderlinesVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VibInboundOrderlinesVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VibInboundOrderlinesVo1SDO())
        End Function
        
        ''' <summary>
        ''' Three Long keys are sent in the order pOolId, owner, depot; the compiler cannot catch a
        ''' transposition between them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVobPickingTplOolVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVobPickingTplOolVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOolId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VobPickingTplOolVo1SDO()
            ' Invoke sends all five values as elements named after these parameters.
            Dim results() As Object = Me.Invoke("findVobPickingTplOolVo1Criteria", New Object() {findCriteria, pOolId, pOwnerId, pDepotId, findControl})
            Return CType(results(0),VobPickingTplOolVo1SDO())
        End Function
        
        ''' <summary>
        ''' The async form repeats the same five values before the client-only pair.
        ''' </summary>
        Public Function BeginfindVobPickingTplOolVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOolId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVobPickingTplOolVo1Criteria", New Object() {findCriteria, pOolId, pOwnerId, pDepotId, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVobPickingTplOolVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VobPickingTplOolVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VobPickingTplOolVo1SDO())
        End Function
        
        ''' <summary>
        ''' The operation name ends in CriteriaVo1 while the result type is the Vo3 SDO; both
        ''' strings must stay exactly as shown for Invoke and the serializer to agree. p_empty is a
        ''' String sent as its own element after p_inv_task_id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVinInventoryTasklinesVo3CriteriaVo1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVinInventoryTasklinesVo3CriteriaVo1(ByVal findCriteria As FindCriteria, ByVal p_inv_task_id As Long, ByVal p_empty As String, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VinInventoryTasklinesVo3SDO()
            ' Four values in declared order: criteria, task id, p_empty, control.
            Dim results() As Object = Me.Invoke("findVinInventoryTasklinesVo3CriteriaVo1", New Object() {findCriteria, p_inv_task_id, p_empty, findControl})
            Return CType(results(0),VinInventoryTasklinesVo3SDO())
        End Function
        
        ''' <summary>
        ''' The Begin form sends p_empty in the same third position.
        ''' </summary>
        Public Function BeginfindVinInventoryTasklinesVo3CriteriaVo1(ByVal findCriteria As FindCriteria, ByVal p_inv_task_id As Long, ByVal p_empty As String, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVinInventoryTasklinesVo3CriteriaVo1", New Object() {findCriteria, p_inv_task_id, p_empty, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVinInventoryTasklinesVo3CriteriaVo1(ByVal asyncResult As System.IAsyncResult) As VinInventoryTasklinesVo3SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VinInventoryTasklinesVo3SDO())
        End Function
        
        ''' <summary>
        ''' This is a Sub, so no return value is unpacked, but Invoke still waits for the whole
        ''' round trip and throws on a fault; an exception is how a failed create shows. qty is a
        ''' Decimal, serialized as xsd:decimal without binary floating-point rounding, and serials
        ''' and uName go as plain strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createPickingOrderLineWS", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub createPickingOrderLineWS(ByVal pickingTaskId As Long, ByVal pickingTaskLineId As Long, ByVal lpnDstId As Long, ByVal qty As Decimal, ByVal serials As String, ByVal uName As String)
            ' Six values in declared order; unlike the find operations, no findCriteria or
            ' findControl is sent.
            Me.Invoke("createPickingOrderLineWS", New Object() {pickingTaskId, pickingTaskLineId, lpnDstId, qty, serials, uName})
        End Sub
        
        ''' <summary>
        ''' It returns an IAsyncResult like every other Begin method, even though the operation
        ''' yields no result.
        ''' </summary>
        Public Function BegincreatePickingOrderLineWS(ByVal pickingTaskId As Long, ByVal pickingTaskLineId As Long, ByVal lpnDstId As Long, ByVal qty As Decimal, ByVal serials As String, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("createPickingOrderLineWS", New Object() {pickingTaskId, pickingTaskLineId, lpnDstId, qty, serials, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' This is still required after the Begin call: EndInvoke is where a server fault for the
        ''' create is rethrown, and its results array is discarded.
        ''' </summary>
        Public Sub EndcreatePickingOrderLineWS(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' It takes only the two shared arguments and returns the same SDO type as
        ''' findVmtQualityStatesVo1Criteria below. The two differ on the wire by operation name and
        ''' by the pOwnerId element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtQualityStatesVo1_1", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtQualityStatesVo1_1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtQualityStatesVo1SDO()
            ' A two-element array with nothing between criteria and control.
            Dim results() As Object = Me.Invoke("findVmtQualityStatesVo1_1", New Object() {findCriteria, findControl})
            Return CType(results(0),VmtQualityStatesVo1SDO())
        End Function
        
        Public Function BeginfindVmtQualityStatesVo1_1(ByVal findCriteria As FindCriteria, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtQualityStatesVo1_1", New Object() {findCriteria, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVmtQualityStatesVo1_1(ByVal asyncResult As System.IAsyncResult) As VmtQualityStatesVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtQualityStatesVo1SDO())
        End Function
        
        ''' <summary>
        ''' pOwnerId is added between the shared arguments, so callers choose this form or the _1
        ''' form depending on whether an owner is given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findVmtQualityStatesVo1Criteria", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findVmtQualityStatesVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> VmtQualityStatesVo1SDO()
            ' A three-element array: criteria, owner, control.
            Dim results() As Object = Me.Invoke("findVmtQualityStatesVo1Criteria", New Object() {findCriteria, pOwnerId, findControl})
            Return CType(results(0),VmtQualityStatesVo1SDO())
        End Function
        
        Public Function BeginfindVmtQualityStatesVo1Criteria(ByVal findCriteria As FindCriteria, ByVal pOwnerId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findVmtQualityStatesVo1Criteria", New Object() {findCriteria, pOwnerId, findControl}, callback, asyncState)
        End Function
        
        Public Function EndfindVmtQualityStatesVo1Criteria(ByVal asyncResult As System.IAsyncResult) As VmtQualityStatesVo1SDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),VmtQualityStatesVo1SDO())
        End Function
        
        ''' <summary>
        ''' The lookup is keyed by pItemId only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/findTmtItemUomsCriteria2", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function findTmtItemUomsCriteria2(ByVal findCriteria As FindCriteria, ByVal pItemId As Long, ByVal findControl As FindControl) As <System.Xml.Serialization.XmlElementAttribute("result")> TmtItemUomsSDO()
            ' Three values, with pItemId between the shared criteria and control arguments.
            Dim results() As Object = Me.Invoke("findTmtItemUomsCriteria2", New Object() {findCriteria, pItemId, findControl})
            Return CType(results(0),TmtItemUomsSDO())
        End Function
        
        Public Function BeginfindTmtItemUomsCriteria2(ByVal findCriteria As FindCriteria, ByVal pItemId As Long, ByVal findControl As FindControl, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("findTmtItemUomsCriteria2", New Object() {findCriteria, pItemId, findControl}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke's results array holds the return value at index 0, exactly as Invoke's does,
        ''' so this cast matches the blocking form.
        ''' </summary>
        Public Function EndfindTmtItemUomsCriteria2(ByVal asyncResult As System.IAsyncResult) As TmtItemUomsSDO()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TmtItemUomsSDO())
        End Function
        
    End Class
    
End Namespace
