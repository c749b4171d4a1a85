' Defines a SOAP client call and the data classes that XmlSerializer maps to and from the
' service's literal XML. DalvodexAMService sends createPickingOrderLine as a document/literal
' wrapped request, either blocking through Invoke or split across BeginInvoke and EndInvoke, and
' reads no result body back. Each data class stores its values in private backing fields exposed
' by plain get/set properties, with no validation or computation anywhere. Every value-typed
' member is paired with an XmlIgnore'd Specified flag that XmlSerializer consults when writing and
' sets when reading, so a caller must set that flag to True or the value never reaches the wire.
' The read-namespace classes hold values as Nullable and mark every element IsNullable, while
' TmtDepotsVOSDO uses plain Long and Date without that marking.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa
    
    Partial Public Class DalvodexAMService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute binds this method to its SOAP action with literal use and wrapped
        ''' parameter style. The five arguments become child elements named after the parameters,
        ''' inside a single createPickingOrderLine element in the request namespace, and the reply
        ''' is expected as a wrapper element in the same namespace. Renaming a parameter therefore
        ''' renames its element on the wire, so these parameter names are part of the service
        ''' contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("/com/sw/application/common/createPickingOrderLine", RequestNamespace:="/com/sw/application/common/types/", ResponseNamespace:="/com/sw/application/common/types/", [Use]:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub createPickingOrderLine(ByVal pickingTaskId As Long, ByVal pickingTaskLineId As Long, ByVal lpnDstId As Long, ByVal qty As Decimal, ByVal uName As String)
            ' Invoke finds this method by the name string in order to read the attribute above, so
            ' the string must stay equal to the method's own name. The array must list arguments
            ' in parameter order: pickingTaskId 10, pickingTaskLineId 3, lpnDstId 77, qty 2.5 and
            ' then uName are written as elements in exactly that sequence. The call blocks until
            ' the HTTP response arrives and raises a SoapException when the service answers with a
            ' fault. Its returned array is discarded because the operation defines no result.
            Me.Invoke("createPickingOrderLine", New Object() {pickingTaskId, pickingTaskLineId, lpnDstId, qty, uName})
        End Sub
        
        ''' <summary>
        ''' This is the asynchronous form of createPickingOrderLine. It starts the same request and
        ''' returns at once with an IAsyncResult, runs callback when the call completes if one is
        ''' given, and carries asyncState back through IAsyncResult.AsyncState. The returned object
        ''' must later be passed to EndcreatePickingOrderLine, both to finish the call and to
        ''' surface any failure.
        ''' </summary>
        Public Function BegincreatePickingOrderLine(ByVal pickingTaskId As Long, ByVal pickingTaskLineId As Long, ByVal lpnDstId As Long, ByVal qty As Decimal, ByVal uName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name here is the same string as in the synchronous method, so both
            ' paths use one SOAP action and one message layout. The argument array follows the
            ' same parameter order, and the two arrays must be kept in step if a parameter is
            ' added.
            Return Me.BeginInvoke("createPickingOrderLine", New Object() {pickingTaskId, pickingTaskLineId, lpnDstId, qty, uName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a call started by BegincreatePickingOrderLine. The asyncResult must be the
        ''' exact object that method returned, and if the request has not finished yet, this waits
        ''' for it.
        ''' </summary>
        Public Sub EndcreatePickingOrderLine(ByVal asyncResult As System.IAsyncResult)
            ' EndInvoke is where a SOAP fault or transport error from the background request is
            ' rethrown, so skipping this call silently drops failures. Nothing is returned because
            ' the operation has no result body.
            Me.EndInvoke(asyncResult)
        End Sub
        
    End Class
    
    ''' <summary>
    ''' These attributes make the debugger step over this class's accessors and stop the designer
    ''' from treating the class as a component. They also place the serialized type in
    ''' "/com/sw/view/write/common/", which differs from the read namespace used by every other data
    ''' class here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TmtDepotsVOSDO
        
        ''' <summary>
        ''' Backing field for DptId. As a plain Long it cannot hold Nothing, so when the element is
        ''' absent from a response it reads as 0, and only DptIdSpecified tells that case apart from
        ''' a real 0.
        ''' </summary>
        Private dptIdField As Long
        
        ''' <summary>
        ''' Presence flag for dptIdField. While it is False, XmlSerializer leaves the DptId element
        ''' out, so setting DptId to 42 without also setting this flag to True sends nothing. When
        ''' reading, it becomes True only if the element was present.
        ''' </summary>
        Private dptIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' String fields carry no Specified flag. When this is Nothing, XmlSerializer omits the
        ''' element, and because DptCode is not marked IsNullable, no xsi:nil marker is written in
        ''' its place.
        ''' </summary>
        Private dptCodeField As String
        
        ''' <summary>
        ''' Nothing and an empty string differ on the wire. Nothing omits the DptName element, while
        ''' "" still produces an empty element the service will see.
        ''' </summary>
        Private dptNameField As String
        
        ''' <summary>
        ''' Backing field for DptPlantId. The same non-nullable rule as dptIdField applies, so a
        ''' missing element leaves 0.
        ''' </summary>
        Private dptPlantIdField As Long
        
        ''' <summary>
        ''' Controls whether DptPlantId is written. Code that copies values from one instance to
        ''' another must copy this flag as well, or the plant id is dropped on the next send.
        ''' </summary>
        Private dptPlantIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' DptState is kept as raw text, and nothing in this class checks it against a set of
        ''' allowed values.
        ''' </summary>
        Private dptStateField As String
        
        Private dptCreatedByField As String
        
        ''' <summary>
        ''' A DptCreatedOn that was never received stays at Date.MinValue, the default for the Date
        ''' type, so the flag below is the only reliable presence test.
        ''' </summary>
        Private dptCreatedOnField As Date
        
        ''' <summary>
        ''' Must be True for DptCreatedOn to be serialized. When written, the Date goes out as an
        ''' xsd:dateTime value.
        ''' </summary>
        Private dptCreatedOnFieldSpecified As Boolean
        
        Private dptModifiedByField As String
        
        ''' <summary>
        ''' DptModifiedOn follows the same rule as DptCreatedOn: Date.MinValue unless a value was
        ''' received or set.
        ''' </summary>
        Private dptModifiedOnField As Date
        
        ''' <summary>
        ''' Presence flag for DptModifiedOn. Leaving it False keeps the element out of the request
        ''' even when a date has been assigned.
        ''' </summary>
        Private dptModifiedOnFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing field for DptVersion. A Long with no nullable form, so an absent element reads
        ''' as 0.
        ''' </summary>
        Private dptVersionField As Long
        
        ''' <summary>
        ''' The write side honours DptVersion only when this flag is True. A caller sending back an
        ''' object it received keeps whatever state deserialization left here.
        ''' </summary>
        Private dptVersionFieldSpecified As Boolean
        
        ''' <summary>
        ''' DptDeleted is stored as text, not a Boolean. The class does not interpret its contents.
        ''' </summary>
        Private dptDeletedField As String
        
        ''' <summary>
        ''' Plain pass-through with no range check. Assigning a value does not touch DptIdSpecified,
        ''' so the two must be set together.
        ''' </summary>
        Public Property DptId() As Long
            Get
                Return Me.dptIdField
            End Get
            Set
                ' XmlSerializer fills this property through the same setter during reading, so any
                ' logic added here would also run on every deserialization.
                Me.dptIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag from appearing as an element of its own. XmlSerializer still
        ''' recognises it by the Specified suffix on the DptId name and consults it for that member.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DptIdSpecified() As Boolean
            Get
                Return Me.dptIdFieldSpecified
            End Get
            Set
                Me.dptIdFieldSpecified = value
            End Set
        End Property
        
        Public Property DptCode() As String
            Get
                Return Me.dptCodeField
            End Get
            Set
                Me.dptCodeField = value
            End Set
        End Property
        
        Public Property DptName() As String
            Get
                Return Me.dptNameField
            End Get
            Set
                Me.dptNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like DptId, this setter leaves DptPlantIdSpecified unchanged.
        ''' </summary>
        Public Property DptPlantId() As Long
            Get
                Return Me.dptPlantIdField
            End Get
            Set
                Me.dptPlantIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DptPlantIdSpecified() As Boolean
            Get
                Return Me.dptPlantIdFieldSpecified
            End Get
            Set
                Me.dptPlantIdFieldSpecified = value
            End Set
        End Property
        
        Public Property DptState() As String
            Get
                Return Me.dptStateField
            End Get
            Set
                Me.dptStateField = value
            End Set
        End Property
        
        Public Property DptCreatedBy() As String
            Get
                Return Me.dptCreatedByField
            End Get
            Set
                Me.dptCreatedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a Date here does not mark it for sending; DptCreatedOnSpecified must also be
        ''' set to True.
        ''' </summary>
        Public Property DptCreatedOn() As Date
            Get
                Return Me.dptCreatedOnField
            End Get
            Set
                Me.dptCreatedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DptCreatedOnSpecified() As Boolean
            Get
                Return Me.dptCreatedOnFieldSpecified
            End Get
            Set
                Me.dptCreatedOnFieldSpecified = value
            End Set
        End Property
        
        Public Property DptModifiedBy() As String
            Get
                Return Me.dptModifiedByField
            End Get
            Set
                Me.dptModifiedByField = value
            End Set
        End Property
        
        Public Property DptModifiedOn() As Date
            Get
                Return Me.dptModifiedOnField
            End Get
            Set
                Me.dptModifiedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DptModifiedOnSpecified() As Boolean
            Get
                Return Me.dptModifiedOnFieldSpecified
            End Get
            Set
                Me.dptModifiedOnFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' DptVersion is a plain Long setter. No increment or comparison happens here.
        ''' </summary>
        Public Property DptVersion() As Long
            Get
                Return Me.dptVersionField
            End Get
            Set
                Me.dptVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DptVersionSpecified() As Boolean
            Get
                Return Me.dptVersionFieldSpecified
            End Get
            Set
                Me.dptVersionFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' DptDeleted has no companion flag, so presence is signalled only by Nothing versus a
        ''' string.
        ''' </summary>
        Public Property DptDeleted() As String
            Get
                Return Me.dptDeletedField
            End Get
            Set
                Me.dptDeletedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Maps into "/com/sw/view/read/common/", like all the classes after it. Here every property is
    ''' marked IsNullable and every value member is Nullable, so a value can be missing in two ways:
    ''' the element is absent (Specified False), or it is present with xsi:nil (value Nothing).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VmtQualityStatesVo1SDO
        
        ''' <summary>
        ''' A Nullable(Of Long), so Nothing is a valid state separate from 0.
        ''' </summary>
        Private qstIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Presence flag for QstId. If it is False, QstId is skipped on writing no matter what it
        ''' holds.
        ''' </summary>
        Private qstIdFieldSpecified As Boolean
        
        Private qstCodeField As String
        
        Private qstNameField As String
        
        Private qstSequenceField As System.Nullable(Of Long)
        
        Private qstSequenceFieldSpecified As Boolean
        
        ''' <summary>
        ''' With IsNullable set, a QstId of Nothing whose QstIdSpecified is True is written as an
        ''' element marked xsi:nil="true" instead of being dropped. With the flag False, the element
        ''' is skipped regardless of the value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property QstId() As System.Nullable(Of Long)
            Get
                Return Me.qstIdField
            End Get
            Set
                Me.qstIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Excluded from the XML itself and used only as the presence switch for QstId.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QstIdSpecified() As Boolean
            Get
                Return Me.qstIdFieldSpecified
            End Get
            Set
                Me.qstIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' For strings, IsNullable changes what Nothing produces. QstCode = Nothing is sent as an
        ''' explicit nil element rather than omitted, since no Specified flag exists to suppress it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property QstCode() As String
            Get
                Return Me.qstCodeField
            End Get
            Set
                Me.qstCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same nil rule as QstCode. An empty string is sent as an empty element, and Nothing as a
        ''' nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property QstName() As String
            Get
                Return Me.qstNameField
            End Get
            Set
                Me.qstNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' QstSequence is held as received, and this class does no ordering by it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property QstSequence() As System.Nullable(Of Long)
            Get
                Return Me.qstSequenceField
            End Get
            Set
                Me.qstSequenceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for QstSequence, with the same write and read behaviour as QstIdSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QstSequenceSpecified() As Boolean
            Get
                Return Me.qstSequenceFieldSpecified
            End Get
            Set
                Me.qstSequenceFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same read namespace and nullable pattern. QtyCount is the only Decimal member, and Empty is
    ''' held as a string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VinInventoryTasklinesVo3SDO
        
        ''' <summary>
        ''' Nullable(Of Long) backing field for IntlId. Nothing until set or received.
        ''' </summary>
        Private intlIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Presence flag for IntlId. Setting IntlId alone does not change it.
        ''' </summary>
        Private intlIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing field for InvtTaskId. It is stored independently, and nothing links it to
        ''' IntlId.
        ''' </summary>
        Private invtTaskIdField As System.Nullable(Of Long)
        
        Private invtTaskIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing field for IntlLocationId. It sits next to LocationCode, but the two are not kept
        ''' consistent by this class.
        ''' </summary>
        Private intlLocationIdField As System.Nullable(Of Long)
        
        Private intlLocationIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' LocationCode has no flag, so its only absent-versus-present signal is Nothing versus a
        ''' string.
        ''' </summary>
        Private locationCodeField As String
        
        ''' <summary>
        ''' A Decimal holds a value such as 0.1 exactly rather than approximating it as a Double
        ''' would. Nothing means no count is held.
        ''' </summary>
        Private qtyCountField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Presence flag for QtyCount. A count of 0 with this flag True is sent as 0, while Nothing
        ''' with the flag True is sent as nil.
        ''' </summary>
        Private qtyCountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing field for the property named Empty. The value is text rather than a Boolean, and
        ''' the name is used unchanged as the XML element name.
        ''' </summary>
        Private emptyField As String
        
        ''' <summary>
        ''' No validation here. Whether IntlIdSpecified matches the value is left to the caller.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IntlId() As System.Nullable(Of Long)
            Get
                Return Me.intlIdField
            End Get
            Set
                Me.intlIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IntlIdSpecified() As Boolean
            Get
                Return Me.intlIdFieldSpecified
            End Get
            Set
                Me.intlIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvtTaskId() As System.Nullable(Of Long)
            Get
                Return Me.invtTaskIdField
            End Get
            Set
                Me.invtTaskIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InvtTaskIdSpecified() As Boolean
            Get
                Return Me.invtTaskIdFieldSpecified
            End Get
            Set
                Me.invtTaskIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IntlLocationId() As System.Nullable(Of Long)
            Get
                Return Me.intlLocationIdField
            End Get
            Set
                Me.intlLocationIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IntlLocationIdSpecified() As Boolean
            Get
                Return Me.intlLocationIdFieldSpecified
            End Get
            Set
                Me.intlLocationIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LocationCode() As String
            Get
                Return Me.locationCodeField
            End Get
            Set
                Me.locationCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter accepts any Decimal, including negatives, since no range is enforced here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property QtyCount() As System.Nullable(Of Decimal)
            Get
                Return Me.qtyCountField
            End Get
            Set
                Me.qtyCountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property QtyCountSpecified() As Boolean
            Get
                Return Me.qtyCountFieldSpecified
            End Get
            Set
                Me.qtyCountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name Empty comes straight from this property name, so renaming the property
        ''' changes the XML contract.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Empty() As String
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The attributes are listed in a different order from the other classes, but the effect is
    ''' identical: the same read namespace, designer category and debugger step-through.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VobPickingTplOolVo1SDO
        
        ''' <summary>
        ''' Backing field for PkoId, a Nullable(Of Long) with its own presence flag below.
        ''' </summary>
        Private pkoIdField As System.Nullable(Of Long)
        
        Private pkoIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' PkoOolId is stored as a separate Long. This class does not resolve it to any other
        ''' object.
        ''' </summary>
        Private pkoOolIdField As System.Nullable(Of Long)
        
        Private pkoOolIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing field for ProOwnerId. Nothing until set or received.
        ''' </summary>
        Private proOwnerIdField As System.Nullable(Of Long)
        
        Private proOwnerIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing field for ProDepotId. It is independent of ProOwnerId here.
        ''' </summary>
        Private proDepotIdField As System.Nullable(Of Long)
        
        Private proDepotIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' LpnCode is a string with no flag. Nothing is sent as nil, because the property is marked
        ''' IsNullable.
        ''' </summary>
        Private lpnCodeField As String
        
        ''' <summary>
        ''' LpiLot is held as free text.
        ''' </summary>
        Private lpiLotField As String
        
        ''' <summary>
        ''' Nullable(Of Date). When LpiExpiryDateSpecified is True and a Date is held, it is written
        ''' as xsd:dateTime including the time part.
        ''' </summary>
        Private lpiExpiryDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Presence flag for LpiExpiryDate. If it is False, the expiry element is omitted entirely.
        ''' </summary>
        Private lpiExpiryDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' LpiSerial is held as free text, with the same nil handling as LpnCode and LpiLot.
        ''' </summary>
        Private lpiSerialField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PkoId() As System.Nullable(Of Long)
            Get
                Return Me.pkoIdField
            End Get
            Set
                Me.pkoIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PkoIdSpecified() As Boolean
            Get
                Return Me.pkoIdFieldSpecified
            End Get
            Set
                Me.pkoIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PkoOolId() As System.Nullable(Of Long)
            Get
                Return Me.pkoOolIdField
            End Get
            Set
                Me.pkoOolIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PkoOolIdSpecified() As Boolean
            Get
                Return Me.pkoOolIdFieldSpecified
            End Get
            Set
                Me.pkoOolIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ProOwnerId() As System.Nullable(Of Long)
            Get
                Return Me.proOwnerIdField
            End Get
            Set
                Me.proOwnerIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ProOwnerIdSpecified() As Boolean
            Get
                Return Me.proOwnerIdFieldSpecified
            End Get
            Set
                Me.proOwnerIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ProDepotId() As System.Nullable(Of Long)
            Get
                Return Me.proDepotIdField
            End Get
            Set
                Me.proDepotIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ProDepotIdSpecified() As Boolean
            Get
                Return Me.proDepotIdFieldSpecified
            End Get
            Set
                Me.proDepotIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnCode() As String
            Get
                Return Me.lpnCodeField
            End Get
            Set
                Me.lpnCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiLot() As String
            Get
                Return Me.lpiLotField
            End Get
            Set
                Me.lpiLotField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Nothing here and leaving LpiExpiryDateSpecified True produces an explicit nil
        ''' element, which is different from not sending the element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiExpiryDate() As System.Nullable(Of Date)
            Get
                Return Me.lpiExpiryDateField
            End Get
            Set
                Me.lpiExpiryDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiExpiryDateSpecified() As Boolean
            Get
                Return Me.lpiExpiryDateFieldSpecified
            End Get
            Set
                Me.lpiExpiryDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiSerial() As String
            Get
                Return Me.lpiSerialField
            End Get
            Set
                Me.lpiSerialField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The largest record here. Every numeric and date member pairs with a Specified flag, and the
    ''' class does no arithmetic between its quantity, price, tax and value members; any relation
    ''' among them comes from the service.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VibInboundOrderlinesVo1SDO
        
        ''' <summary>
        ''' Backing field for IolId. Nothing until set or received.
        ''' </summary>
        Private iolIdField As System.Nullable(Of Long)
        
        Private iolIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' IolInorderId is stored as a plain reference value, and this class does not navigate it.
        ''' </summary>
        Private iolInorderIdField As System.Nullable(Of Long)
        
        Private iolInorderIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' IolItemId sits next to MaiSku and MaiDescription, but those text fields are not derived
        ''' from it here.
        ''' </summary>
        Private iolItemIdField As System.Nullable(Of Long)
        
        Private iolItemIdFieldSpecified As Boolean
        
        Private maiSkuField As String
        
        Private maiDescriptionField As String
        
        Private iolLotField As String
        
        ''' <summary>
        ''' IolCreatedDate and IolExpiryDate are both Nullable(Of Date), each with its own flag, and
        ''' no ordering between them is checked.
        ''' </summary>
        Private iolCreatedDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Presence flag for IolCreatedDate.
        ''' </summary>
        Private iolCreatedDateFieldSpecified As Boolean
        
        Private iolExpiryDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Presence flag for IolExpiryDate. A date assigned with this left False is not sent.
        ''' </summary>
        Private iolExpiryDateFieldSpecified As Boolean
        
        Private iolSerialField As String
        
        ''' <summary>
        ''' IolQaStateId is held as a Long, while QstName carries a text value alongside it. The two
        ''' are not synchronised by this class.
        ''' </summary>
        Private iolQaStateIdField As System.Nullable(Of Long)
        
        Private iolQaStateIdFieldSpecified As Boolean
        
        Private qstNameField As String
        
        ''' <summary>
        ''' IolUomId and UomDescription are stored separately, and changing one does not update the
        ''' other.
        ''' </summary>
        Private iolUomIdField As System.Nullable(Of Long)
        
        Private iolUomIdFieldSpecified As Boolean
        
        Private uomDescriptionField As String
        
        ''' <summary>
        ''' IolQty and IolQtyCs are independent Decimals. No conversion between them happens here,
        ''' so setting one leaves the other as it was.
        ''' </summary>
        Private iolQtyField As System.Nullable(Of Decimal)
        
        Private iolQtyFieldSpecified As Boolean
        
        Private iolQtyCsField As System.Nullable(Of Decimal)
        
        Private iolQtyCsFieldSpecified As Boolean
        
        ''' <summary>
        ''' IolQtyReceived is not compared with IolQty. A received amount above the ordered amount
        ''' is stored as given.
        ''' </summary>
        Private iolQtyReceivedField As System.Nullable(Of Decimal)
        
        Private iolQtyReceivedFieldSpecified As Boolean
        
        Private iolQtyReceivedCsField As System.Nullable(Of Decimal)
        
        Private iolQtyReceivedCsFieldSpecified As Boolean
        
        ''' <summary>
        ''' IolPrice, IolTaxes, IolPackaging, IolPricetax and IolValue are each stored as sent.
        ''' IolPricetax is not computed from IolPrice and IolTaxes in this class.
        ''' </summary>
        Private iolPriceField As System.Nullable(Of Decimal)
        
        Private iolPriceFieldSpecified As Boolean
        
        Private iolTaxesField As System.Nullable(Of Decimal)
        
        Private iolTaxesFieldSpecified As Boolean
        
        Private iolPackagingField As System.Nullable(Of Decimal)
        
        Private iolPackagingFieldSpecified As Boolean
        
        Private iolPricetaxField As System.Nullable(Of Decimal)
        
        Private iolPricetaxFieldSpecified As Boolean
        
        ''' <summary>
        ''' IolValue is stored as received. Recomputing it is not done here.
        ''' </summary>
        Private iolValueField As System.Nullable(Of Decimal)
        
        Private iolValueFieldSpecified As Boolean
        
        ''' <summary>
        ''' IolReference and IolLpnCode are flagless strings, so Nothing is sent as a nil element.
        ''' </summary>
        Private iolReferenceField As String
        
        Private iolLpnCodeField As String
        
        ''' <summary>
        ''' MaiSku2 is a second text field distinct from MaiSku, and the two are not linked here.
        ''' </summary>
        Private maiSku2Field As String
        
        ''' <summary>
        ''' ItuUnitsPalletValue is a Nullable Decimal with its own presence flag.
        ''' </summary>
        Private ituUnitsPalletValueField As System.Nullable(Of Decimal)
        
        Private ituUnitsPalletValueFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolId() As System.Nullable(Of Long)
            Get
                Return Me.iolIdField
            End Get
            Set
                Me.iolIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolIdSpecified() As Boolean
            Get
                Return Me.iolIdFieldSpecified
            End Get
            Set
                Me.iolIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolInorderId() As System.Nullable(Of Long)
            Get
                Return Me.iolInorderIdField
            End Get
            Set
                Me.iolInorderIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolInorderIdSpecified() As Boolean
            Get
                Return Me.iolInorderIdFieldSpecified
            End Get
            Set
                Me.iolInorderIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolItemId() As System.Nullable(Of Long)
            Get
                Return Me.iolItemIdField
            End Get
            Set
                Me.iolItemIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolItemIdSpecified() As Boolean
            Get
                Return Me.iolItemIdFieldSpecified
            End Get
            Set
                Me.iolItemIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku() As String
            Get
                Return Me.maiSkuField
            End Get
            Set
                Me.maiSkuField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiDescription() As String
            Get
                Return Me.maiDescriptionField
            End Get
            Set
                Me.maiDescriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolLot() As String
            Get
                Return Me.iolLotField
            End Get
            Set
                Me.iolLotField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolCreatedDate() As System.Nullable(Of Date)
            Get
                Return Me.iolCreatedDateField
            End Get
            Set
                Me.iolCreatedDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolCreatedDateSpecified() As Boolean
            Get
                Return Me.iolCreatedDateFieldSpecified
            End Get
            Set
                Me.iolCreatedDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolExpiryDate() As System.Nullable(Of Date)
            Get
                Return Me.iolExpiryDateField
            End Get
            Set
                Me.iolExpiryDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolExpiryDateSpecified() As Boolean
            Get
                Return Me.iolExpiryDateFieldSpecified
            End Get
            Set
                Me.iolExpiryDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolSerial() As String
            Get
                Return Me.iolSerialField
            End Get
            Set
                Me.iolSerialField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolQaStateId() As System.Nullable(Of Long)
            Get
                Return Me.iolQaStateIdField
            End Get
            Set
                Me.iolQaStateIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolQaStateIdSpecified() As Boolean
            Get
                Return Me.iolQaStateIdFieldSpecified
            End Get
            Set
                Me.iolQaStateIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property QstName() As String
            Get
                Return Me.qstNameField
            End Get
            Set
                Me.qstNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolUomId() As System.Nullable(Of Long)
            Get
                Return Me.iolUomIdField
            End Get
            Set
                Me.iolUomIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolUomIdSpecified() As Boolean
            Get
                Return Me.iolUomIdFieldSpecified
            End Get
            Set
                Me.iolUomIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomDescription() As String
            Get
                Return Me.uomDescriptionField
            End Get
            Set
                Me.uomDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because IolQty is Nullable, a quantity of 0 and an unknown quantity stay
        ''' distinguishable, but only if IolQtySpecified is also maintained.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolQty() As System.Nullable(Of Decimal)
            Get
                Return Me.iolQtyField
            End Get
            Set
                Me.iolQtyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolQtySpecified() As Boolean
            Get
                Return Me.iolQtyFieldSpecified
            End Get
            Set
                Me.iolQtyFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolQtyCs() As System.Nullable(Of Decimal)
            Get
                Return Me.iolQtyCsField
            End Get
            Set
                Me.iolQtyCsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolQtyCsSpecified() As Boolean
            Get
                Return Me.iolQtyCsFieldSpecified
            End Get
            Set
                Me.iolQtyCsFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolQtyReceived() As System.Nullable(Of Decimal)
            Get
                Return Me.iolQtyReceivedField
            End Get
            Set
                Me.iolQtyReceivedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolQtyReceivedSpecified() As Boolean
            Get
                Return Me.iolQtyReceivedFieldSpecified
            End Get
            Set
                Me.iolQtyReceivedFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolQtyReceivedCs() As System.Nullable(Of Decimal)
            Get
                Return Me.iolQtyReceivedCsField
            End Get
            Set
                Me.iolQtyReceivedCsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolQtyReceivedCsSpecified() As Boolean
            Get
                Return Me.iolQtyReceivedCsFieldSpecified
            End Get
            Set
                Me.iolQtyReceivedCsFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolPrice() As System.Nullable(Of Decimal)
            Get
                Return Me.iolPriceField
            End Get
            Set
                Me.iolPriceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolPriceSpecified() As Boolean
            Get
                Return Me.iolPriceFieldSpecified
            End Get
            Set
                Me.iolPriceFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolTaxes() As System.Nullable(Of Decimal)
            Get
                Return Me.iolTaxesField
            End Get
            Set
                Me.iolTaxesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolTaxesSpecified() As Boolean
            Get
                Return Me.iolTaxesFieldSpecified
            End Get
            Set
                Me.iolTaxesFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolPackaging() As System.Nullable(Of Decimal)
            Get
                Return Me.iolPackagingField
            End Get
            Set
                Me.iolPackagingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolPackagingSpecified() As Boolean
            Get
                Return Me.iolPackagingFieldSpecified
            End Get
            Set
                Me.iolPackagingFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores exactly the value given, with no derivation from price and tax.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolPricetax() As System.Nullable(Of Decimal)
            Get
                Return Me.iolPricetaxField
            End Get
            Set
                Me.iolPricetaxField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolPricetaxSpecified() As Boolean
            Get
                Return Me.iolPricetaxFieldSpecified
            End Get
            Set
                Me.iolPricetaxFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolValue() As System.Nullable(Of Decimal)
            Get
                Return Me.iolValueField
            End Get
            Set
                Me.iolValueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolValueSpecified() As Boolean
            Get
                Return Me.iolValueFieldSpecified
            End Get
            Set
                Me.iolValueFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolReference() As String
            Get
                Return Me.iolReferenceField
            End Get
            Set
                Me.iolReferenceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolLpnCode() As String
            Get
                Return Me.iolLpnCodeField
            End Get
            Set
                Me.iolLpnCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku2() As String
            Get
                Return Me.maiSku2Field
            End Get
            Set
                Me.maiSku2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItuUnitsPalletValue() As System.Nullable(Of Decimal)
            Get
                Return Me.ituUnitsPalletValueField
            End Get
            Set
                Me.ituUnitsPalletValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for ItuUnitsPalletValue. It follows the same write and read rules as the
        ''' other flags in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItuUnitsPalletValueSpecified() As Boolean
            Get
                Return Me.ituUnitsPalletValueFieldSpecified
            End Get
            Set
                Me.ituUnitsPalletValueFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same read namespace and nullable pattern, covering identifiers, item text and two quantity
    ''' members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VobOutboundOrderlinesVo4SDO
        
        ''' <summary>
        ''' Backing field for OolId. Nothing until set or received.
        ''' </summary>
        Private oolIdField As System.Nullable(Of Long)
        
        Private oolIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' OboId is stored alongside OolId, and nothing here links the two.
        ''' </summary>
        Private oboIdField As System.Nullable(Of Long)
        
        Private oboIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' OboOwnerId and OboDepotId are independent Nullable(Of Long) values, each with its own
        ''' flag.
        ''' </summary>
        Private oboOwnerIdField As System.Nullable(Of Long)
        
        Private oboOwnerIdFieldSpecified As Boolean
        
        Private oboDepotIdField As System.Nullable(Of Long)
        
        Private oboDepotIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' OolItemId is stored separately from MaiSku and MaiDescription, which are not looked up
        ''' from it.
        ''' </summary>
        Private oolItemIdField As System.Nullable(Of Long)
        
        Private oolItemIdFieldSpecified As Boolean
        
        Private maiSkuField As String
        
        Private maiDescriptionField As String
        
        Private uomDescriptionField As String
        
        ''' <summary>
        ''' OolUomId is not tied to UomDescription by this class.
        ''' </summary>
        Private oolUomIdField As System.Nullable(Of Long)
        
        Private oolUomIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' OolQty and OolQtyPicked are held independently. Nothing here keeps the picked amount
        ''' within the ordered amount, so a value such as 5 picked against 3 is stored as given.
        ''' </summary>
        Private oolQtyField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Presence flag for OolQty. Only when it is True does the quantity, or a nil for Nothing,
        ''' appear in the XML.
        ''' </summary>
        Private oolQtyFieldSpecified As Boolean
        
        Private oolQtyPickedField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Presence flag for OolQtyPicked, with the same write and read rules.
        ''' </summary>
        Private oolQtyPickedFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolId() As System.Nullable(Of Long)
            Get
                Return Me.oolIdField
            End Get
            Set
                Me.oolIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OolIdSpecified() As Boolean
            Get
                Return Me.oolIdFieldSpecified
            End Get
            Set
                Me.oolIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OboId() As System.Nullable(Of Long)
            Get
                Return Me.oboIdField
            End Get
            Set
                Me.oboIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OboIdSpecified() As Boolean
            Get
                Return Me.oboIdFieldSpecified
            End Get
            Set
                Me.oboIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OboOwnerId() As System.Nullable(Of Long)
            Get
                Return Me.oboOwnerIdField
            End Get
            Set
                Me.oboOwnerIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OboOwnerIdSpecified() As Boolean
            Get
                Return Me.oboOwnerIdFieldSpecified
            End Get
            Set
                Me.oboOwnerIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OboDepotId() As System.Nullable(Of Long)
            Get
                Return Me.oboDepotIdField
            End Get
            Set
                Me.oboDepotIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OboDepotIdSpecified() As Boolean
            Get
                Return Me.oboDepotIdFieldSpecified
            End Get
            Set
                Me.oboDepotIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolItemId() As System.Nullable(Of Long)
            Get
                Return Me.oolItemIdField
            End Get
            Set
                Me.oolItemIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OolItemIdSpecified() As Boolean
            Get
                Return Me.oolItemIdFieldSpecified
            End Get
            Set
                Me.oolItemIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku() As String
            Get
                Return Me.maiSkuField
            End Get
            Set
                Me.maiSkuField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiDescription() As String
            Get
                Return Me.maiDescriptionField
            End Get
            Set
                Me.maiDescriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomDescription() As String
            Get
                Return Me.uomDescriptionField
            End Get
            Set
                Me.uomDescriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolUomId() As System.Nullable(Of Long)
            Get
                Return Me.oolUomIdField
            End Get
            Set
                Me.oolUomIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OolUomIdSpecified() As Boolean
            Get
                Return Me.oolUomIdFieldSpecified
            End Get
            Set
                Me.oolUomIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolQty() As System.Nullable(Of Decimal)
            Get
                Return Me.oolQtyField
            End Get
            Set
                Me.oolQtyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OolQtySpecified() As Boolean
            Get
                Return Me.oolQtyFieldSpecified
            End Get
            Set
                Me.oolQtyFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores any Decimal. Keeping it consistent with OolQty is left to the caller
        ''' and the service.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OolQtyPicked() As System.Nullable(Of Decimal)
            Get
                Return Me.oolQtyPickedField
            End Get
            Set
                Me.oolQtyPickedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OolQtyPickedSpecified() As Boolean
            Get
                Return Me.oolQtyPickedFieldSpecified
            End Get
            Set
                Me.oolQtyPickedFieldSpecified = value
            End Set
        End Property
    End Class
    
End Namespace
