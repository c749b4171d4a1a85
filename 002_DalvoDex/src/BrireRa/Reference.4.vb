' Defines four data classes that XmlSerializer turns into XML elements and reads back, all in one
' XML namespace; none has any behaviour beyond holding what it is given. Each Long, Decimal or
' Date member is wrapped in Nullable and paired with a Boolean XxxSpecified property. On write,
' the serializer checks that flag to decide whether to emit the element at all, and on read it
' sets the flag when the element is present. String members have no such flag and depend only on
' whether they are Nothing. The classes never refer to one another, so callers build each one with
' its empty constructor and set properties in any order.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa
    
    ''' <summary>
    ''' XmlType places this class in the given XML namespace under its own class name.
    ''' DebuggerStepThrough makes the debugger step over these accessors, so breakpoints inside them
    ''' are not hit while stepping. DesignerCategory("code") makes designers open the file as code
    ''' instead of a design surface.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VinCycleCountingTasksVo2SDO
        
        ''' <summary>
        ''' Backing store for CyctId. It stays Nothing until a caller assigns it or the serializer
        ''' reads a CyctId element, and it changes independently of the flag field below.
        ''' </summary>
        Private cyctIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Defaults to False, so a new instance writes no CyctId element even after CyctId = 42 is
        ''' assigned. The element is written as 42 only once CyctIdSpecified is also set to True.
        ''' </summary>
        Private cyctIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing store for CyctCycleCountingId. It follows the same value-plus-flag pairing as
        ''' cyctIdField, and one flag never affects another.
        ''' </summary>
        Private cyctCycleCountingIdField As System.Nullable(Of Long)
        
        Private cyctCycleCountingIdFieldSpecified As Boolean
        
        Private cyctTaskIdField As System.Nullable(Of Long)
        
        Private cyctTaskIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' String members have no Specified companion. With IsNullable set on the property, Nothing
        ''' is written as an element marked xsi:nil, while an empty string is written as an empty
        ''' element, so the two stay distinguishable for the receiver.
        ''' </summary>
        Private cyctLpnCodeField As String
        
        Private cyctLocationField As String
        
        Private cyctItemSkuField As String
        
        Private cyctItemDescriptionField As String
        
        Private cyctItemLotField As String
        
        ''' <summary>
        ''' Held as a nullable Date. Whether it appears in the XML at all depends on
        ''' cyctItemCreatedDateFieldSpecified, not on whether a value is present.
        ''' </summary>
        Private cyctItemCreatedDateField As System.Nullable(Of Date)
        
        Private cyctItemCreatedDateFieldSpecified As Boolean
        
        Private cyctItemExpiryDateField As System.Nullable(Of Date)
        
        Private cyctItemExpiryDateFieldSpecified As Boolean
        
        Private cyctItemSerialField As String
        
        Private cyctItemQaStateNameField As String
        
        ''' <summary>
        ''' Decimal keeps fractional counts exactly as assigned. Nothing here rounds the value or
        ''' rejects negative numbers.
        ''' </summary>
        Private cyctQtyCountField As System.Nullable(Of Decimal)
        
        Private cyctQtyCountFieldSpecified As Boolean
        
        Private cyctUomDescriptionField As String
        
        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor to create instances when reading
        ''' XML. Removing it, or adding only constructors with parameters, stops deserialization of
        ''' this type.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>  _
        Public Sub New()
        End Sub
        
        ''' <summary>
        ''' With IsNullable:=true, when CyctIdSpecified is True and CyctId is Nothing, the element
        ''' is written with xsi:nil="true". Reading that element back leaves CyctId as Nothing but
        ''' sets the flag to True, so a True flag does not guarantee HasValue.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctId() As System.Nullable(Of Long)
            Get
                Return Me.cyctIdField
            End Get
            Set
                Me.cyctIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore stops the flag itself from being written as an element. The serializer finds
        ''' it purely by the name pattern of property name plus "Specified", so renaming either
        ''' property silently breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CyctIdSpecified() As Boolean
            Get
                Return Me.cyctIdFieldSpecified
            End Get
            Set
                Me.cyctIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading .Value on this property when no element was received throws
        ''' InvalidOperationException. Check HasValue or use GetValueOrDefault before using it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctCycleCountingId() As System.Nullable(Of Long)
            Get
                Return Me.cyctCycleCountingIdField
            End Get
            Set
                Me.cyctCycleCountingIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this to False while CyctCycleCountingId still holds a value drops the element
        ''' from the output without clearing the stored number.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CyctCycleCountingIdSpecified() As Boolean
            Get
                Return Me.cyctCycleCountingIdFieldSpecified
            End Get
            Set
                Me.cyctCycleCountingIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is taken from the property name because no ElementName is given, so
        ''' renaming the property changes the XML the other side sees.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctTaskId() As System.Nullable(Of Long)
            Get
                Return Me.cyctTaskIdField
            End Get
            Set
                Me.cyctTaskIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' After a read, this flag is True only when a CyctTaskId element was present in the input,
        ''' including one marked nil.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CyctTaskIdSpecified() As Boolean
            Get
                Return Me.cyctTaskIdFieldSpecified
            End Get
            Set
                Me.cyctTaskIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' No trimming, length limit or format check is applied. The string is written exactly as
        ''' assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctLpnCode() As String
            Get
                Return Me.cyctLpnCodeField
            End Get
            Set
                Me.cyctLpnCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctLocation() As String
            Get
                Return Me.cyctLocationField
            End Get
            Set
                Me.cyctLocationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing ties the SKU to the description below; each string is set and written on its
        ''' own.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctItemSku() As String
            Get
                Return Me.cyctItemSkuField
            End Get
            Set
                Me.cyctItemSkuField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctItemDescription() As String
            Get
                Return Me.cyctItemDescriptionField
            End Get
            Set
                Me.cyctItemDescriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctItemLot() As String
            Get
                Return Me.cyctItemLotField
            End Get
            Set
                Me.cyctItemLotField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer writes a Date as xs:dateTime. The Kind of the assigned value affects the
        ''' time-zone suffix written, so a Utc value and a Local value with the same clock time can
        ''' come out differently.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctItemCreatedDate() As System.Nullable(Of Date)
            Get
                Return Me.cyctItemCreatedDateField
            End Get
            Set
                Me.cyctItemCreatedDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Both this flag and CyctItemCreatedDate must be set for the date to be sent. Setting only
        ''' the date sends nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CyctItemCreatedDateSpecified() As Boolean
            Get
                Return Me.cyctItemCreatedDateFieldSpecified
            End Get
            Set
                Me.cyctItemCreatedDateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' This class does not check that the expiry date falls after the created date. Either date
        ''' may be present without the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctItemExpiryDate() As System.Nullable(Of Date)
            Get
                Return Me.cyctItemExpiryDateField
            End Get
            Set
                Me.cyctItemExpiryDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' After a read, this flag is independent of the created-date flag. One element can arrive
        ''' without the other.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CyctItemExpiryDateSpecified() As Boolean
            Get
                Return Me.cyctItemExpiryDateFieldSpecified
            End Get
            Set
                Me.cyctItemExpiryDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctItemSerial() As String
            Get
                Return Me.cyctItemSerialField
            End Get
            Set
                Me.cyctItemSerialField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctItemQaStateName() As String
            Get
                Return Me.cyctItemQaStateNameField
            End Get
            Set
                Me.cyctItemQaStateNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The count is written only when CyctQtyCountSpecified is True. A count of 0 with the flag
        ''' True is sent as the value 0, while the flag False omits the element, which lets a zero
        ''' count be told apart from a missing one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctQtyCount() As System.Nullable(Of Decimal)
            Get
                Return Me.cyctQtyCountField
            End Get
            Set
                Me.cyctQtyCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Left False, any count assigned above is never serialized. This is easy to miss because
        ''' the value still reads back normally from CyctQtyCount.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CyctQtyCountSpecified() As Boolean
            Get
                Return Me.cyctQtyCountFieldSpecified
            End Get
            Set
                Me.cyctQtyCountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the last element of the type. It is a plain string with no link to CyctQtyCount
        ''' enforced here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CyctUomDescription() As String
            Get
                Return Me.cyctUomDescriptionField
            End Get
            Set
                Me.cyctUomDescriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Shares its XML namespace with the other three classes, so each class keeps a distinct XML
    ''' type name only through its own class name.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VmtTasksVo1SDO
        
        ''' <summary>
        ''' Backing store for TskId. It stays Nothing until set, and whether it is written depends
        ''' on tskIdFieldSpecified.
        ''' </summary>
        Private tskIdField As System.Nullable(Of Long)
        
        Private tskIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' The owner and depot ids each carry their own flag. Sending one of them says nothing
        ''' about the other.
        ''' </summary>
        Private tskOwnerIdField As System.Nullable(Of Long)
        
        Private tskOwnerIdFieldSpecified As Boolean
        
        Private tskDepotIdField As System.Nullable(Of Long)
        
        Private tskDepotIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain strings such as this have no Specified flag. A Nothing value is still written, as
        ''' a nil element.
        ''' </summary>
        Private tskUsernameField As String
        
        Private tskNameField As String
        
        Private tskTaskTypeField As String
        
        ''' <summary>
        ''' Stored as Long with no range or ordering rule applied. Any value a Long can hold is
        ''' accepted and written as is.
        ''' </summary>
        Private tskPriorityField As System.Nullable(Of Long)
        
        Private tskPriorityFieldSpecified As Boolean
        
        ''' <summary>
        ''' Held as free text. This class does not restrict which task states are allowed.
        ''' </summary>
        Private tskStateField As String
        
        Private tskCreatedOnField As System.Nullable(Of Date)
        
        Private tskCreatedOnFieldSpecified As Boolean
        
        Private tskEnabledDateField As System.Nullable(Of Date)
        
        Private tskEnabledDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Kept as a string rather than a TimeSpan, so no parsing or validation happens here. The
        ''' receiver sees exactly the characters assigned.
        ''' </summary>
        Private tskElapsedTimeField As String
        
        ''' <summary>
        ''' Decimal here, but Long for the same-named member in VmtInboundTaskVo1SDO. Copying a
        ''' value across with Option Strict Off rounds half to even, so 2.5 becomes 2 and 3.5
        ''' becomes 4, and a value outside the Long range throws OverflowException.
        ''' </summary>
        Private tskOrderIdField As System.Nullable(Of Decimal)
        
        Private tskOrderIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same Decimal-versus-Long difference as the order id applies when moving this value into
        ''' VmtInboundTaskVo1SDO.TskRefId.
        ''' </summary>
        Private tskRefIdField As System.Nullable(Of Decimal)
        
        Private tskRefIdFieldSpecified As Boolean
        
        Private tskDescriptionField As String
        
        Private tskNotesField As String
        
        ''' <summary>
        ''' Needed by XmlSerializer to create instances during reads. All fields start as Nothing or
        ''' False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>  _
        Public Sub New()
        End Sub
        
        ''' <summary>
        ''' Element written only when TskIdSpecified is True. It is marked xsi:nil when TskId is
        ''' Nothing at that point.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskId() As System.Nullable(Of Long)
            Get
                Return Me.tskIdField
            End Get
            Set
                Me.tskIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to False on a new instance. Callers that build this object for sending must set
        ''' it explicitly alongside TskId.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskIdSpecified() As Boolean
            Get
                Return Me.tskIdFieldSpecified
            End Get
            Set
                Me.tskIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of TskDepotId below. Either can be present in the XML without the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskOwnerId() As System.Nullable(Of Long)
            Get
                Return Me.tskOwnerIdField
            End Get
            Set
                Me.tskOwnerIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskOwnerIdSpecified() As Boolean
            Get
                Return Me.tskOwnerIdFieldSpecified
            End Get
            Set
                Me.tskOwnerIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' On read, the matching flag below reports whether a TskDepotId element was present at
        ''' all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskDepotId() As System.Nullable(Of Long)
            Get
                Return Me.tskDepotIdField
            End Get
            Set
                Me.tskDepotIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskDepotIdSpecified() As Boolean
            Get
                Return Me.tskDepotIdFieldSpecified
            End Get
            Set
                Me.tskDepotIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskUsername() As String
            Get
                Return Me.tskUsernameField
            End Get
            Set
                Me.tskUsernameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskName() As String
            Get
                Return Me.tskNameField
            End Get
            Set
                Me.tskNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no enumeration behind it. Any string, including empty, is written
        ''' unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskTaskType() As String
            Get
                Return Me.tskTaskTypeField
            End Get
            Set
                Me.tskTaskTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing priority with TskPrioritySpecified True is sent as a nil element rather than
        ''' left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskPriority() As System.Nullable(Of Long)
            Get
                Return Me.tskPriorityField
            End Get
            Set
                Me.tskPriorityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskPrioritySpecified() As Boolean
            Get
                Return Me.tskPriorityFieldSpecified
            End Get
            Set
                Me.tskPriorityFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not checked against TskTaskType or any list of states. The two strings are independent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskState() As String
            Get
                Return Me.tskStateField
            End Get
            Set
                Me.tskStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as xs:dateTime only when TskCreatedOnSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskCreatedOn() As System.Nullable(Of Date)
            Get
                Return Me.tskCreatedOnField
            End Get
            Set
                Me.tskCreatedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskCreatedOnSpecified() As Boolean
            Get
                Return Me.tskCreatedOnFieldSpecified
            End Get
            Set
                Me.tskCreatedOnFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' No ordering against TskCreatedOn is enforced. An enabled date earlier than the created
        ''' date is accepted and written as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskEnabledDate() As System.Nullable(Of Date)
            Get
                Return Me.tskEnabledDateField
            End Get
            Set
                Me.tskEnabledDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskEnabledDateSpecified() As Boolean
            Get
                Return Me.tskEnabledDateFieldSpecified
            End Get
            Set
                Me.tskEnabledDateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name here is TskElapsedTime, whereas VmtInboundTaskVo1SDO uses ElapsedTime.
        ''' Code reading both types must look for different element names.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskElapsedTime() As String
            Get
                Return Me.tskElapsedTimeField
            End Get
            Set
                Me.tskElapsedTimeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading .Value when the element was absent throws InvalidOperationException. Check
        ''' HasValue first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskOrderId() As System.Nullable(Of Decimal)
            Get
                Return Me.tskOrderIdField
            End Get
            Set
                Me.tskOrderIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for TskOrderId to be sent. A stored value with this flag False is silently
        ''' omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskOrderIdSpecified() As Boolean
            Get
                Return Me.tskOrderIdFieldSpecified
            End Get
            Set
                Me.tskOrderIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal allows fractional ids to be stored. Nothing here rejects them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskRefId() As System.Nullable(Of Decimal)
            Get
                Return Me.tskRefIdField
            End Get
            Set
                Me.tskRefIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskRefIdSpecified() As Boolean
            Get
                Return Me.tskRefIdFieldSpecified
            End Get
            Set
                Me.tskRefIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskDescription() As String
            Get
                Return Me.tskDescriptionField
            End Get
            Set
                Me.tskDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the last element of the type. Notes are a plain string, so Nothing goes out as
        ''' nil and an empty string as an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskNotes() As String
            Get
                Return Me.tskNotesField
            End Get
            Set
                Me.tskNotesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Uses the same XML namespace and attribute set as the task classes above. Its members mix
    ''' several name prefixes, and each element name follows its property name as written.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VinReplenishTasksVo1SDO
        
        ''' <summary>
        ''' Backing store for TrpId, paired with trpIdFieldSpecified in the usual value-plus-flag
        ''' way.
        ''' </summary>
        Private trpIdField As System.Nullable(Of Long)
        
        Private trpIdFieldSpecified As Boolean
        
        Private trpOwnerIdField As System.Nullable(Of Long)
        
        Private trpOwnerIdFieldSpecified As Boolean
        
        Private trpDepotIdField As System.Nullable(Of Long)
        
        Private trpDepotIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain string, so no Specified flag exists. Presence in the output is controlled only by
        ''' Nothing versus a value.
        ''' </summary>
        Private maiSkuField As String
        
        Private maiDescriptionField As String
        
        Private lpiLotField As String
        
        ''' <summary>
        ''' The created and expiry dates for the lot each have their own flag. Neither date requires
        ''' the other.
        ''' </summary>
        Private lpiCreatedDateField As System.Nullable(Of Date)
        
        Private lpiCreatedDateFieldSpecified As Boolean
        
        Private lpiExpiryDateField As System.Nullable(Of Date)
        
        Private lpiExpiryDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored and written exactly as assigned, with no link to LpiLot enforced.
        ''' </summary>
        Private lpiSerialField As String
        
        ''' <summary>
        ''' The source and destination codes and their location descriptions are four separate
        ''' strings. This class never checks that source differs from destination.
        ''' </summary>
        Private lpnSrcCodeField As String
        
        Private trpLpnLocationSrcDescField As String
        
        Private lpnDstCodeField As String
        
        Private trpLpnLocationDstDescField As String
        
        ''' <summary>
        ''' The requested and confirmed quantities have separate flags. A request can therefore be
        ''' sent with no confirmed element at all, which differs from sending a confirmed quantity
        ''' of 0.
        ''' </summary>
        Private trpQtyRequestField As System.Nullable(Of Decimal)
        
        Private trpQtyRequestFieldSpecified As Boolean
        
        Private trpQtyConfirmedField As System.Nullable(Of Decimal)
        
        Private trpQtyConfirmedFieldSpecified As Boolean
        
        ''' <summary>
        ''' Decimal packaging value. Nothing here relates it to the quantities or the unit codes.
        ''' </summary>
        Private maiPackagingField As System.Nullable(Of Decimal)
        
        Private maiPackagingFieldSpecified As Boolean
        
        ''' <summary>
        ''' The handling and packing unit codes are independent strings with no check that they
        ''' agree.
        ''' </summary>
        Private uomHandlingCodeField As String
        
        Private uomPackingCodeField As String
        
        ''' <summary>
        ''' Required by XmlSerializer to create instances when reading. Every field starts as
        ''' Nothing or False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>  _
        Public Sub New()
        End Sub
        
        ''' <summary>
        ''' Written only when TrpIdSpecified is True. Otherwise the element is left out even if
        ''' TrpId holds a value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TrpId() As System.Nullable(Of Long)
            Get
                Return Me.trpIdField
            End Get
            Set
                Me.trpIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TrpIdSpecified() As Boolean
            Get
                Return Me.trpIdFieldSpecified
            End Get
            Set
                Me.trpIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' On read, TrpOwnerIdSpecified becomes True whenever the element appears, even if it is
        ''' nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TrpOwnerId() As System.Nullable(Of Long)
            Get
                Return Me.trpOwnerIdField
            End Get
            Set
                Me.trpOwnerIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TrpOwnerIdSpecified() As Boolean
            Get
                Return Me.trpOwnerIdFieldSpecified
            End Get
            Set
                Me.trpOwnerIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TrpDepotId() As System.Nullable(Of Long)
            Get
                Return Me.trpDepotIdField
            End Get
            Set
                Me.trpDepotIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TrpDepotIdSpecified() As Boolean
            Get
                Return Me.trpDepotIdFieldSpecified
            End Get
            Set
                Me.trpDepotIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is MaiSku, taken from the property name. Renaming the property changes
        ''' the wire name.
        ''' </summary>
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
        Public Property LpiLot() As String
            Get
                Return Me.lpiLotField
            End Get
            Set
                Me.lpiLotField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pair this with LpiCreatedDateSpecified. Assigning the date alone sends nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiCreatedDate() As System.Nullable(Of Date)
            Get
                Return Me.lpiCreatedDateField
            End Get
            Set
                Me.lpiCreatedDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiCreatedDateSpecified() As Boolean
            Get
                Return Me.lpiCreatedDateFieldSpecified
            End Get
            Set
                Me.lpiCreatedDateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kind of the Date value affects the time-zone suffix in the written xs:dateTime.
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
        
        ''' <summary>
        ''' The XML element names here are LpnSrcCode and TrpLpnLocationSrcDesc, with different
        ''' prefixes, so consumers must match them exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnSrcCode() As String
            Get
                Return Me.lpnSrcCodeField
            End Get
            Set
                Me.lpnSrcCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TrpLpnLocationSrcDesc() As String
            Get
                Return Me.trpLpnLocationSrcDescField
            End Get
            Set
                Me.trpLpnLocationSrcDescField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnDstCode() As String
            Get
                Return Me.lpnDstCodeField
            End Get
            Set
                Me.lpnDstCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TrpLpnLocationDstDesc() As String
            Get
                Return Me.trpLpnLocationDstDescField
            End Get
            Set
                Me.trpLpnLocationDstDescField = value
            End Set
        End Property
        
        ''' <summary>
        ''' If the request is 10 and the confirmed quantity is 7, both are sent as given. No
        ''' difference or check is computed in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TrpQtyRequest() As System.Nullable(Of Decimal)
            Get
                Return Me.trpQtyRequestField
            End Get
            Set
                Me.trpQtyRequestField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Left False, the requested quantity is dropped from the output even when it holds a
        ''' value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TrpQtyRequestSpecified() As Boolean
            Get
                Return Me.trpQtyRequestFieldSpecified
            End Get
            Set
                Me.trpQtyRequestFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing caps the confirmed quantity at the requested quantity, and negative values are
        ''' stored unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TrpQtyConfirmed() As System.Nullable(Of Decimal)
            Get
                Return Me.trpQtyConfirmedField
            End Get
            Set
                Me.trpQtyConfirmedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TrpQtyConfirmedSpecified() As Boolean
            Get
                Return Me.trpQtyConfirmedFieldSpecified
            End Get
            Set
                Me.trpQtyConfirmedFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' A packaging of 0 with the flag True is sent as 0. With the flag False, the element is
        ''' omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiPackaging() As System.Nullable(Of Decimal)
            Get
                Return Me.maiPackagingField
            End Get
            Set
                Me.maiPackagingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiPackagingSpecified() As Boolean
            Get
                Return Me.maiPackagingFieldSpecified
            End Get
            Set
                Me.maiPackagingFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomHandlingCode() As String
            Get
                Return Me.uomHandlingCodeField
            End Get
            Set
                Me.uomHandlingCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the last element of the type. It is a plain string with no Specified flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomPackingCode() As String
            Get
                Return Me.uomPackingCodeField
            End Get
            Set
                Me.uomPackingCodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same namespace and attributes as the other classes. Its TskOrderId and TskRefId are Long
    ''' here, unlike the Decimal members of the same names in VmtTasksVo1SDO.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VmtInboundTaskVo1SDO
        
        ''' <summary>
        ''' Backing store for TskId, independent of the identically named field in VmtTasksVo1SDO,
        ''' which belongs to a different type.
        ''' </summary>
        Private tskIdField As System.Nullable(Of Long)
        
        Private tskIdFieldSpecified As Boolean
        
        Private tskOwnerIdField As System.Nullable(Of Long)
        
        Private tskOwnerIdFieldSpecified As Boolean
        
        Private tskDepotIdField As System.Nullable(Of Long)
        
        Private tskDepotIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Long here, so a fractional order id cannot be held. Copying from the Decimal version
        ''' rounds half to even, so 4.5 becomes 4.
        ''' </summary>
        Private tskOrderIdField As System.Nullable(Of Long)
        
        Private tskOrderIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same Long-versus-Decimal rule as tskOrderIdField applies when values come from
        ''' VmtTasksVo1SDO.TskRefId.
        ''' </summary>
        Private tskRefIdField As System.Nullable(Of Long)
        
        Private tskRefIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Has its own flag. IboId can be sent without TskOrderId and the reverse.
        ''' </summary>
        Private iboIdField As System.Nullable(Of Long)
        
        Private iboIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' The two order strings are independent. Either may be Nothing, which is written as a nil
        ''' element, while the other holds text.
        ''' </summary>
        Private iboOrderField As String
        
        Private iboOrder2Field As String
        
        Private ibtDescriptionField As String
        
        Private tskNameField As String
        
        Private tskPriorityField As System.Nullable(Of Long)
        
        Private tskPriorityFieldSpecified As Boolean
        
        ''' <summary>
        ''' TskState and TstName are separate strings. Nothing here keeps them consistent.
        ''' </summary>
        Private tskStateField As String
        
        Private tstNameField As String
        
        Private tskUsernameField As String
        
        ''' <summary>
        ''' Exposed as ElapsedTime, with no Tsk prefix. The element name therefore differs from
        ''' TskElapsedTime in VmtTasksVo1SDO even though both hold text.
        ''' </summary>
        Private elapsedTimeField As String
        
        Private ptfDescriptionField As String
        
        ''' <summary>
        ''' Required by XmlSerializer when reading. All flags start False, so nothing nullable is
        ''' written until both value and flag are set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>  _
        Public Sub New()
        End Sub
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskId() As System.Nullable(Of Long)
            Get
                Return Me.tskIdField
            End Get
            Set
                Me.tskIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskIdSpecified() As Boolean
            Get
                Return Me.tskIdFieldSpecified
            End Get
            Set
                Me.tskIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskOwnerId() As System.Nullable(Of Long)
            Get
                Return Me.tskOwnerIdField
            End Get
            Set
                Me.tskOwnerIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskOwnerIdSpecified() As Boolean
            Get
                Return Me.tskOwnerIdFieldSpecified
            End Get
            Set
                Me.tskOwnerIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskDepotId() As System.Nullable(Of Long)
            Get
                Return Me.tskDepotIdField
            End Get
            Set
                Me.tskDepotIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskDepotIdSpecified() As Boolean
            Get
                Return Me.tskDepotIdFieldSpecified
            End Get
            Set
                Me.tskDepotIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Accepts only whole numbers in the Long range. Assigning a larger Decimal from elsewhere
        ''' throws OverflowException under implicit conversion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskOrderId() As System.Nullable(Of Long)
            Get
                Return Me.tskOrderIdField
            End Get
            Set
                Me.tskOrderIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for TskOrderId to appear in the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskOrderIdSpecified() As Boolean
            Get
                Return Me.tskOrderIdFieldSpecified
            End Get
            Set
                Me.tskOrderIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskRefId() As System.Nullable(Of Long)
            Get
                Return Me.tskRefIdField
            End Get
            Set
                Me.tskRefIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskRefIdSpecified() As Boolean
            Get
                Return Me.tskRefIdFieldSpecified
            End Get
            Set
                Me.tskRefIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading .Value when the element was missing throws InvalidOperationException. Test
        ''' HasValue first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboId() As System.Nullable(Of Long)
            Get
                Return Me.iboIdField
            End Get
            Set
                Me.iboIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' After a read, this is True whenever an IboId element was present, nil or not.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboIdSpecified() As Boolean
            Get
                Return Me.iboIdFieldSpecified
            End Get
            Set
                Me.iboIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written exactly as assigned. No trimming or format check is applied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboOrder() As String
            Get
                Return Me.iboOrderField
            End Get
            Set
                Me.iboOrderField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboOrder2() As String
            Get
                Return Me.iboOrder2Field
            End Get
            Set
                Me.iboOrder2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IbtDescription() As String
            Get
                Return Me.ibtDescriptionField
            End Get
            Set
                Me.ibtDescriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskName() As String
            Get
                Return Me.tskNameField
            End Get
            Set
                Me.tskNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A priority of 0 with the flag True is written as 0. With the flag False, the element is
        ''' omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskPriority() As System.Nullable(Of Long)
            Get
                Return Me.tskPriorityField
            End Get
            Set
                Me.tskPriorityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskPrioritySpecified() As Boolean
            Get
                Return Me.tskPriorityFieldSpecified
            End Get
            Set
                Me.tskPriorityFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskState() As String
            Get
                Return Me.tskStateField
            End Get
            Set
                Me.tskStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no validation against TskState.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TstName() As String
            Get
                Return Me.tstNameField
            End Get
            Set
                Me.tstNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskUsername() As String
            Get
                Return Me.tskUsernameField
            End Get
            Set
                Me.tskUsernameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a string, so no duration arithmetic or parsing happens here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ElapsedTime() As String
            Get
                Return Me.elapsedTimeField
            End Get
            Set
                Me.elapsedTimeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the last element of the type. It is a plain string, so Nothing is written as nil
        ''' and an empty string as an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PtfDescription() As String
            Get
                Return Me.ptfDescriptionField
            End Get
            Set
                Me.ptfDescriptionField = value
            End Set
        End Property
    End Class
End Namespace
