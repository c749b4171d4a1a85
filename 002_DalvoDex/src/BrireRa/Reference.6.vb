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
    ''' Record for one container code on a picking task, with its location and child count. Every
    ''' number is a Nullable paired with a Specified flag, so a field the service left out can be
    ''' told apart from one it sent as empty.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VobPickingtask_lpns_vo6SDO
        
        ''' <summary>
        ''' Each Nullable field is paired with a Boolean Specified field below it. When reading, the
        ''' serializer sets the flag to True only if the element was present. Renaming either member
        ''' of a pair breaks that link without any error.
        ''' </summary>
        Private tplPickingtaskIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The flag starts as False, so a newly built record leaves this id out of its output until
        ''' a caller sets the flag. Deserialization sets the flag for the caller whenever the
        ''' element appears in the reply.
        ''' </summary>
        Private tplPickingtaskIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' This owner id and the depot id below are stored only in this record. VinLpnItemsVo4SDO
        ''' declares its own LpnOwnerId and LpnDepotId with separate flags, so copying between the
        ''' two types means copying both the value and its flag.
        ''' </summary>
        Private lpnOwnerIdField As System.Nullable(Of Long)
        
        Private lpnOwnerIdFieldSpecified As Boolean
        
        Private lpnDepotIdField As System.Nullable(Of Long)
        
        Private lpnDepotIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' VinLpnItemsVo4SDO also carries an LpnCode string. Nothing here ties the two together, so
        ''' any matching of items to a container by code is left to the caller, and that comparison
        ''' must decide how to treat Nothing.
        ''' </summary>
        Private lpnCodeField As String
        
        Private lpnLocationTypeField As String
        
        ''' <summary>
        ''' LpnLocationId and the string LpnLocation are stored independently. Setting one never
        ''' updates the other, so a record can hold an id with a Nothing location string, or the
        ''' reverse.
        ''' </summary>
        Private lpnLocationIdField As System.Nullable(Of Long)
        
        Private lpnLocationIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' No ElementName is given, so the XML element name is exactly the property name
        ''' LpsDescription. Renaming the property changes which element the serializer reads and
        ''' writes.
        ''' </summary>
        Private lpsDescriptionField As String
        
        Private lpnLocationField As String
        
        Private lpnInterfaceField As String
        
        ''' <summary>
        ''' Worked example: an element holding 3 reads as 3D with LpnChildsSpecified True. One
        ''' holding 2.5 reads as 2.5D. CInt(2.5D) gives 2 and CInt(3.5D) gives 4, because CInt
        ''' rounds half to even, while Decimal.Truncate gives 2 and 3.
        ''' </summary>
        Private lpnChildsField As System.Nullable(Of Decimal)
        
        Private lpnChildsFieldSpecified As Boolean
        
        ''' <summary>
        ''' XmlSerializer needs this public parameterless constructor to create an instance while
        ''' reading. It initializes nothing, so every Nullable starts as Nothing and every flag as
        ''' False. DebuggerNonUserCode makes the debugger step over it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' IsNullable lets Nothing travel as an element marked xsi:nil. If
        ''' TplPickingtaskIdSpecified is False, the element is omitted instead. That gives three
        ''' states on the wire: absent, nil, or a value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TplPickingtaskId() As System.Nullable(Of Long)
            Get
                ' Getters and setters do no validation and raise no change notification. Any
                ' value, including zero or a negative id, is stored as given and written back as
                ' given.
                Return Me.tplPickingtaskIdField
            End Get
            Set
                Me.tplPickingtaskIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting TplPickingtaskId does not set this flag. XmlSerializer writes the
        ''' TplPickingtaskId element only when the flag is True, so an outgoing record must set both
        ''' or the id is silently left out. XmlIgnore keeps the flag itself out of the XML, and the
        ''' serializer finds it only by its name, the property name plus "Specified".
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TplPickingtaskIdSpecified() As Boolean
            Get
                Return Me.tplPickingtaskIdFieldSpecified
            End Get
            Set
                ' Setting the flag back to False on a record that was read keeps the stored id,
                ' and the getter still returns it. A later serialization of the same object still
                ' leaves the element out.
                Me.tplPickingtaskIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Worked example: LpnOwnerId = 7 with the flag False writes nothing. With the flag True it
        ''' writes an LpnOwnerId element containing 7. With the flag True and the value Nothing it
        ''' writes an LpnOwnerId element with xsi:nil set to true.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnOwnerId() As System.Nullable(Of Long)
            Get
                Return Me.lpnOwnerIdField
            End Get
            Set
                Me.lpnOwnerIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpnOwnerIdSpecified() As Boolean
            Get
                Return Me.lpnOwnerIdFieldSpecified
            End Get
            Set
                Me.lpnOwnerIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element is read as xs:long. A depot id outside the Int64 range in a reply makes
        ''' deserialization fail instead of being clamped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnDepotId() As System.Nullable(Of Long)
            Get
                Return Me.lpnDepotIdField
            End Get
            Set
                Me.lpnDepotIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpnDepotIdSpecified() As Boolean
            Get
                Return Me.lpnDepotIdFieldSpecified
            End Get
            Set
                Me.lpnDepotIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Strings carry no Specified flag. A Nothing string is written as an xsi:nil element, and
        ''' any other value, including an empty string, is written as an element. On read, an absent
        ''' element and a nil one both leave Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnCode() As String
            Get
                Return Me.lpnCodeField
            End Get
            Set
                Me.lpnCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The location type is a free string; this code defines no set of allowed values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnLocationType() As String
            Get
                Return Me.lpnLocationTypeField
            End Get
            Set
                Me.lpnLocationTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' LpnLocationType is declared just before this id, so the type element is written first. A
        ''' Nothing type is still sent as nil, while this id is dropped entirely when its flag is
        ''' False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnLocationId() As System.Nullable(Of Long)
            Get
                Return Me.lpnLocationIdField
            End Get
            Set
                Me.lpnLocationIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpnLocationIdSpecified() As Boolean
            Get
                Return Me.lpnLocationIdFieldSpecified
            End Get
            Set
                Me.lpnLocationIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpsDescription() As String
            Get
                Return Me.lpsDescriptionField
            End Get
            Set
                Me.lpsDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' LpnLocation is a free string like LpnLocationType. Nothing here checks it against
        ''' LpnLocationId or parses it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnLocation() As String
            Get
                Return Me.lpnLocationField
            End Get
            Set
                Me.lpnLocationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An empty string set here is written as an empty element, and reading that back gives an
        ''' empty string, not Nothing. Code that tests this value must therefore check for both.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnInterface() As String
            Get
                Return Me.lpnInterfaceField
            End Get
            Set
                Me.lpnInterfaceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' LpnChilds is a Decimal, not an integer, so a value with a fraction deserializes without
        ''' error. Convert it deliberately before using it as a count.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnChilds() As System.Nullable(Of Decimal)
            Get
                Return Me.lpnChildsField
            End Get
            Set
                Me.lpnChildsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing LpnChilds with this flag False means the count was not sent, not that the
        ''' container has no children. A count of zero arrives as 0D with the flag True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpnChildsSpecified() As Boolean
            Get
                Return Me.lpnChildsFieldSpecified
            End Get
            Set
                Me.lpnChildsFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record for the progress figures of one outbound task. Progress, remaining, total and percent
    ''' are four independent Decimals. Nothing here computes one from another or checks that they
    ''' agree.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VobOutboundTasksVo1SDO
        
        ''' <summary>
        ''' The serializer writes elements in the order these properties are declared. Moving or
        ''' inserting a member changes the element sequence sent, so keep it in step with the
        ''' service's schema.
        ''' </summary>
        Private tobIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' TobId and TskId each have their own flag, so a record may carry one without the other.
        ''' Nothing here requires either to be present.
        ''' </summary>
        Private tobIdFieldSpecified As Boolean
        
        Private tskIdField As System.Nullable(Of Long)
        
        Private tskIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' TskUserId, like every Long in these records, accepts any Int64 value, including zero or
        ''' a negative one. No lookup or check is done on it.
        ''' </summary>
        Private tskUserIdField As System.Nullable(Of Long)
        
        Private tskUserIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Decimal keeps the scale of the text it was read from. A reply holding 10.50 reads back
        ''' as 10.50 and prints that way, while 10.5 prints as 10.5, even though the two values
        ''' compare equal.
        ''' </summary>
        Private tskProgressField As System.Nullable(Of Decimal)
        
        Private tskProgressFieldSpecified As Boolean
        
        ''' <summary>
        ''' TskRemaining is not checked against the other figures. For example, Progress 4,
        ''' Remaining 4 and Total 10 deserialize without complaint, and a negative remaining value
        ''' is kept too.
        ''' </summary>
        Private tskRemainingField As System.Nullable(Of Decimal)
        
        Private tskRemainingFieldSpecified As Boolean
        
        Private tskTotalField As System.Nullable(Of Decimal)
        
        Private tskTotalFieldSpecified As Boolean
        
        ''' <summary>
        ''' No range is enforced on TskPercent, so a value above 100 or below zero passes through
        ''' exactly as sent. Any bounds a caller relies on have to be applied by that caller.
        ''' </summary>
        Private tskPercentField As System.Nullable(Of Decimal)
        
        Private tskPercentFieldSpecified As Boolean
        
        ''' <summary>
        ''' As in the other records, the constructor assigns nothing. Every figure stays Nothing and
        ''' every flag False until the serializer or a caller sets them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TobId() As System.Nullable(Of Long)
            Get
                Return Me.tobIdField
            End Get
            Set
                Me.tobIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TobIdSpecified() As Boolean
            Get
                Return Me.tobIdFieldSpecified
            End Get
            Set
                Me.tobIdFieldSpecified = value
            End Set
        End Property
        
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
        Public Property TskUserId() As System.Nullable(Of Long)
            Get
                Return Me.tskUserIdField
            End Get
            Set
                Me.tskUserIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskUserIdSpecified() As Boolean
            Get
                Return Me.tskUserIdFieldSpecified
            End Get
            Set
                Me.tskUserIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' After a read, TskProgressSpecified False means the reply had no TskProgress element.
        ''' True with a Nothing value means the element arrived as xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskProgress() As System.Nullable(Of Decimal)
            Get
                Return Me.tskProgressField
            End Get
            Set
                Me.tskProgressField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskProgressSpecified() As Boolean
            Get
                Return Me.tskProgressFieldSpecified
            End Get
            Set
                ' When filling a record to send, assign TskProgress and set this flag True. The
                ' order of the two assignments does not matter, because neither setter reads the
                ' other.
                Me.tskProgressFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskRemaining() As System.Nullable(Of Decimal)
            Get
                Return Me.tskRemainingField
            End Get
            Set
                Me.tskRemainingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskRemainingSpecified() As Boolean
            Get
                Return Me.tskRemainingFieldSpecified
            End Get
            Set
                ' A reply that omits TskRemaining leaves this flag False even if TskProgress and
                ' TskTotal are present, so a remaining value must not be assumed from the presence
                ' of the other figures.
                Me.tskRemainingFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' This class does no arithmetic, so a zero or missing TskTotal reaches callers exactly as
        ''' sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskTotal() As System.Nullable(Of Decimal)
            Get
                Return Me.tskTotalField
            End Get
            Set
                Me.tskTotalField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskTotalSpecified() As Boolean
            Get
                Return Me.tskTotalFieldSpecified
            End Get
            Set
                ' A caller dividing by TskTotal must check both this flag and HasValue, and must
                ' reject zero. With Total 10 and Progress 5 the lifted division gives 0.5. With
                ' Total 0 Decimal division throws DivideByZeroException, and a Nothing operand
                ' makes the Nullable result Nothing.
                Me.tskTotalFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' TskPercent is taken as sent and is not derived from TskProgress or TskTotal here. Check
        ''' TskPercentSpecified before relying on it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskPercent() As System.Nullable(Of Decimal)
            Get
                Return Me.tskPercentField
            End Get
            Set
                Me.tskPercentField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskPercentSpecified() As Boolean
            Get
                Return Me.tskPercentFieldSpecified
            End Get
            Set
                ' The percent flag is independent of the progress and total flags. A reply can
                ' carry a percent with no progress or total, or the reverse.
                Me.tskPercentFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record for one item line inside a container: item, lot, serial, dates, weight, quantities,
    ''' unit and five custom field slots. It also carries LpnOwnerId, LpnDepotId and LpnCode beside
    ''' LpiLpnId, and nothing here checks that these match the container record.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VinLpnItemsVo4SDO
        
        ''' <summary>
        ''' LpiId and LpiLpnId are stored separately, each with its own flag. No code here compares
        ''' LpiLpnId to the id of any container record.
        ''' </summary>
        Private lpiIdField As System.Nullable(Of Long)
        
        Private lpiIdFieldSpecified As Boolean
        
        Private lpiLpnIdField As System.Nullable(Of Long)
        
        Private lpiLpnIdFieldSpecified As Boolean
        
        Private lpnOwnerIdField As System.Nullable(Of Long)
        
        Private lpnOwnerIdFieldSpecified As Boolean
        
        Private lpnDepotIdField As System.Nullable(Of Long)
        
        Private lpnDepotIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' LpiItemId is not used to fill MaiSku or MaiDescription further down. A record can carry
        ''' an item id whose descriptive strings are Nothing, or strings with no id.
        ''' </summary>
        Private lpiItemIdField As System.Nullable(Of Long)
        
        Private lpiItemIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' LpiLot has no flag and no format check. A nil or absent lot reads as Nothing, so
        ''' comparing lots across records must handle Nothing explicitly.
        ''' </summary>
        Private lpiLotField As String
        
        ''' <summary>
        ''' With no DataType set, the Date members are written and read as xs:dateTime, so an expiry
        ''' holds a time of day as well as the day.
        ''' </summary>
        Private lpiExpiryDateField As System.Nullable(Of Date)
        
        Private lpiExpiryDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' LpiCreatedDate and LpiExpiryDate are independent values. Nothing here checks that the
        ''' expiry falls after the creation date.
        ''' </summary>
        Private lpiCreatedDateField As System.Nullable(Of Date)
        
        Private lpiCreatedDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' LpiWeight has no range check, so zero or negative weights are kept as sent. Its flag is
        ''' what separates a weight of zero from a weight that was never sent.
        ''' </summary>
        Private lpiWeightField As System.Nullable(Of Decimal)
        
        Private lpiWeightFieldSpecified As Boolean
        
        ''' <summary>
        ''' LpiSerial is a free string with no uniqueness check. Two item lines in one reply may
        ''' carry the same serial.
        ''' </summary>
        Private lpiSerialField As String
        
        ''' <summary>
        ''' LpiQty and LpiQtyBooking are separate Decimals. Nothing here relates them or keeps one
        ''' within the other, and fractional quantities are kept as sent.
        ''' </summary>
        Private lpiQtyField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Worked example: a reply holding 0 gives LpiQty 0D with the flag True, meaning a zero
        ''' quantity. A reply with no such element gives Nothing with the flag False.
        ''' </summary>
        Private lpiQtyFieldSpecified As Boolean
        
        Private lpiQtyBookingField As System.Nullable(Of Decimal)
        
        Private lpiQtyBookingFieldSpecified As Boolean
        
        ''' <summary>
        ''' LpiUomId and UomDescription are stored side by side. Nothing keeps the description in
        ''' step with the id, so changing LpiUomId leaves UomDescription as it was.
        ''' </summary>
        Private lpiUomIdField As System.Nullable(Of Long)
        
        Private lpiUomIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' These four description strings are written in declaration order, after the unit id and
        ''' before the first custom slot. Moving any of them changes the element sequence sent.
        ''' </summary>
        Private uomDescriptionField As String
        
        Private ittDescriptionField As String
        
        Private maiSkuField As String
        
        Private maiDescriptionField As String
        
        ''' <summary>
        ''' The custom fields come in five numbered slots of three loose strings each:
        ''' LpiFieldNType, IlsNameN and LpiFieldNValue. Only the digit in the name ties them
        ''' together, so code reading a slot must use the same N for all three.
        ''' </summary>
        Private lpiField1TypeField As String
        
        ''' <summary>
        ''' IlsName1 is declared between LpiField1Type and LpiField1Value, so each slot is written
        ''' as type, name and value before the next slot begins.
        ''' </summary>
        Private ilsName1Field As String
        
        Private lpiField1ValueField As String
        
        ''' <summary>
        ''' Slots are independent. Filling slot 2 while slot 1 is Nothing still writes slot 1's
        ''' three elements as nil ahead of slot 2, because every string here is written whether it
        ''' was set or not.
        ''' </summary>
        Private lpiField2TypeField As String
        
        Private ilsName2Field As String
        
        Private lpiField2ValueField As String
        
        Private lpiField3TypeField As String
        
        Private ilsName3Field As String
        
        Private lpiField3ValueField As String
        
        Private lpiField4TypeField As String
        
        Private ilsName4Field As String
        
        Private lpiField4ValueField As String
        
        ''' <summary>
        ''' Slot 5 is the last slot. Its three strings are followed only by LpnCode.
        ''' </summary>
        Private lpiField5TypeField As String
        
        Private ilsName5Field As String
        
        Private lpiField5ValueField As String
        
        ''' <summary>
        ''' LpnCode is declared last, after the custom fields, so it is the final element written
        ''' for this type.
        ''' </summary>
        Private lpnCodeField As String
        
        ''' <summary>
        ''' The constructor initializes nothing. All fifteen custom strings, like the other members,
        ''' start as Nothing and go out as nil elements unless they are set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiId() As System.Nullable(Of Long)
            Get
                Return Me.lpiIdField
            End Get
            Set
                Me.lpiIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiIdSpecified() As Boolean
            Get
                Return Me.lpiIdFieldSpecified
            End Get
            Set
                Me.lpiIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiLpnId() As System.Nullable(Of Long)
            Get
                Return Me.lpiLpnIdField
            End Get
            Set
                Me.lpiLpnIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiLpnIdSpecified() As Boolean
            Get
                Return Me.lpiLpnIdFieldSpecified
            End Get
            Set
                Me.lpiLpnIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnOwnerId() As System.Nullable(Of Long)
            Get
                Return Me.lpnOwnerIdField
            End Get
            Set
                Me.lpnOwnerIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag belongs only to the item record. Setting the owner id on a container record
        ''' leaves this one False, so the item's owner id is not sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpnOwnerIdSpecified() As Boolean
            Get
                Return Me.lpnOwnerIdFieldSpecified
            End Get
            Set
                Me.lpnOwnerIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnDepotId() As System.Nullable(Of Long)
            Get
                Return Me.lpnDepotIdField
            End Get
            Set
                Me.lpnDepotIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpnDepotIdSpecified() As Boolean
            Get
                Return Me.lpnDepotIdFieldSpecified
            End Get
            Set
                Me.lpnDepotIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiItemId() As System.Nullable(Of Long)
            Get
                Return Me.lpiItemIdField
            End Get
            Set
                Me.lpiItemIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiItemIdSpecified() As Boolean
            Get
                Return Me.lpiItemIdFieldSpecified
            End Get
            Set
                Me.lpiItemIdFieldSpecified = value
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
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiExpiryDate() As System.Nullable(Of Date)
            Get
                ' Because the stored value includes a time of day, comparing an expiry with the
                ' current moment needs care. An expiry at midnight on a given day is already
                ' earlier than any later time that same day.
                Return Me.lpiExpiryDateField
            End Get
            Set
                Me.lpiExpiryDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A False flag means no expiry element came at all. Check it before treating a Nothing
        ''' LpiExpiryDate as meaning the item has no expiry.
        ''' </summary>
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
                ' Creation and expiry dates have separate flags. A reply may send one date and
                ' omit the other, so each flag must be checked on its own.
                Me.lpiCreatedDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiWeight() As System.Nullable(Of Decimal)
            Get
                Return Me.lpiWeightField
            End Get
            Set
                Me.lpiWeightField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiWeightSpecified() As Boolean
            Get
                Return Me.lpiWeightFieldSpecified
            End Get
            Set
                ' After a read, a True flag with a Nothing weight means the weight arrived as nil,
                ' not that it was left out.
                Me.lpiWeightFieldSpecified = value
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
        ''' Like the other numeric members, a quantity set from code is not sent unless
        ''' LpiQtySpecified is also set to True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiQty() As System.Nullable(Of Decimal)
            Get
                Return Me.lpiQtyField
            End Get
            Set
                Me.lpiQtyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiQtySpecified() As Boolean
            Get
                Return Me.lpiQtyFieldSpecified
            End Get
            Set
                Me.lpiQtyFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiQtyBooking() As System.Nullable(Of Decimal)
            Get
                ' Worked example: LpiQty 5 with LpiQtyBooking 7 deserializes without error. A
                ' figure such as LpiQty minus LpiQtyBooking would then be -2, and the caller has
                ' to handle that.
                Return Me.lpiQtyBookingField
            End Get
            Set
                Me.lpiQtyBookingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiQtyBookingSpecified() As Boolean
            Get
                Return Me.lpiQtyBookingFieldSpecified
            End Get
            Set
                Me.lpiQtyBookingFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiUomId() As System.Nullable(Of Long)
            Get
                Return Me.lpiUomIdField
            End Get
            Set
                Me.lpiUomIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiUomIdSpecified() As Boolean
            Get
                Return Me.lpiUomIdFieldSpecified
            End Get
            Set
                ' Sending a unit id needs this flag set True. Setting UomDescription alone sends
                ' the description but no id.
                Me.lpiUomIdFieldSpecified = value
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
        Public Property IttDescription() As String
            Get
                Return Me.ittDescriptionField
            End Get
            Set
                Me.ittDescriptionField = value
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
        Public Property LpiField1Type() As String
            Get
                ' Nothing here interprets LpiField1Type or converts LpiField1Value. Both stay
                ' strings whatever they hold, and the same is true of every slot.
                Return Me.lpiField1TypeField
            End Get
            Set
                Me.lpiField1TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IlsName1() As String
            Get
                Return Me.ilsName1Field
            End Get
            Set
                Me.ilsName1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField1Value() As String
            Get
                Return Me.lpiField1ValueField
            End Get
            Set
                Me.lpiField1ValueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField2Type() As String
            Get
                Return Me.lpiField2TypeField
            End Get
            Set
                Me.lpiField2TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IlsName2() As String
            Get
                Return Me.ilsName2Field
            End Get
            Set
                Me.ilsName2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField2Value() As String
            Get
                Return Me.lpiField2ValueField
            End Get
            Set
                Me.lpiField2ValueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField3Type() As String
            Get
                Return Me.lpiField3TypeField
            End Get
            Set
                Me.lpiField3TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IlsName3() As String
            Get
                Return Me.ilsName3Field
            End Get
            Set
                Me.ilsName3Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField3Value() As String
            Get
                Return Me.lpiField3ValueField
            End Get
            Set
                Me.lpiField3ValueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField4Type() As String
            Get
                Return Me.lpiField4TypeField
            End Get
            Set
                Me.lpiField4TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IlsName4() As String
            Get
                Return Me.ilsName4Field
            End Get
            Set
                Me.ilsName4Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField4Value() As String
            Get
                Return Me.lpiField4ValueField
            End Get
            Set
                Me.lpiField4ValueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField5Type() As String
            Get
                Return Me.lpiField5TypeField
            End Get
            Set
                Me.lpiField5TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IlsName5() As String
            Get
                Return Me.ilsName5Field
            End Get
            Set
                Me.ilsName5Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField5Value() As String
            Get
                Return Me.lpiField5ValueField
            End Get
            Set
                Me.lpiField5ValueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnCode() As String
            Get
                ' This LpnCode has no flag and is always written, as nil when Nothing. It is
                ' stored apart from the container record's LpnCode, so setting one leaves the
                ' other unchanged.
                Return Me.lpnCodeField
            End Get
            Set
                Me.lpnCodeField = value
            End Set
        End Property
    End Class
End Namespace
