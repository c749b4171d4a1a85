' Holds flat data records that the .NET XmlSerializer turns into XML elements and back, each class
' tagged with the XML namespace on its XmlType attribute. Every property only reads or writes its
' private backing field, so an instance's fields are its only state and no member calls another.
' Nullable numeric and date members each have a companion Specified flag: the serializer checks
' the flag before writing the element and sets it when it reads one. Strings have no flag. Option
' Strict Off permits implicit narrowing conversions in this file, but every setter here assigns a
' value of the field's own type.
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
    ''' DebuggerStepThrough makes the debugger step over these accessors, and DesignerCategory code
    ''' keeps the IDE from opening the class in a designer. The XmlType namespace controls how the
    ''' serializer qualifies this type in XML, so changing it breaks matching against documents
    ''' written with the current value. The class is a flat record: each member is a string, a
    ''' Nullable number or a Nullable Date, with no nested objects or collections.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/")>  _
    Public Class VinInventoryTaskRcVo1SDO
        
        ''' <summary>
        ''' Nothing until assigned or read from XML. As a Nullable Long it covers the full 64-bit
        ''' range, so an id such as 3000000000, above Int32.MaxValue, round-trips intact.
        ''' </summary>
        Private itrcIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Starts False, so a fresh instance writes no ItrcId element even after ItrcId is given a
        ''' value. For example, ItrcId = 42 with this flag False yields no element, while setting
        ''' the flag True yields an ItrcId element holding 42.
        ''' </summary>
        Private itrcIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Strings carry no Specified flag, so this element is always written. Because IsNullable
        ''' is true, a Nothing value becomes an empty element marked xsi:nil rather than being
        ''' dropped.
        ''' </summary>
        Private tskStateField As String
        
        ''' <summary>
        ''' Stored independently of TskState, and nothing in the class links the two strings or
        ''' checks one against the other.
        ''' </summary>
        Private tstNameField As String
        
        ''' <summary>
        ''' Travels as a 64-bit integer with no range check, so zero or negative priorities pass
        ''' through unchanged in both directions.
        ''' </summary>
        Private tskPriorityField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Must be set True alongside TskPriority for the priority to reach the XML. After
        ''' deserialization it shows whether the element was present in the input.
        ''' </summary>
        Private tskPriorityFieldSpecified As Boolean
        
        ''' <summary>
        ''' Held as text rather than a TimeSpan or number, so the serializer does no parsing and
        ''' keeps whatever format the other side sends. Any arithmetic on it requires the consumer
        ''' to parse it first.
        ''' </summary>
        Private elapsedTimeField As String
        
        ''' <summary>
        ''' A Nothing value here combined with TskUserIdSpecified True is written as a nil element,
        ''' which differs on the wire from leaving the element out entirely.
        ''' </summary>
        Private tskUserIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Defaults to False like every Specified flag in this class. Copying a record field by
        ''' field must copy this flag as well, or the copy omits TskUserId when serialized.
        ''' </summary>
        Private tskUserIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Kept separately from TskUserId; nothing here looks one up from the other, so the two can
        ''' disagree if a caller sets only one.
        ''' </summary>
        Private usrNameField As String
        
        ''' <summary>
        ''' Unlike the Long ids, this is a 32-bit Integer. An incoming value above 2147483647 cannot
        ''' be parsed into it and makes XmlSerializer throw while reading the document.
        ''' </summary>
        Private itrcCountField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Reads True after deserialization only when an ItrcCount element, possibly nil, was
        ''' present in the input.
        ''' </summary>
        Private itrcCountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Location type and location are free text; assignment performs no validation, trimming or
        ''' case normalisation.
        ''' </summary>
        Private itrcLocationTypeField As String
        
        Private itrcLocationField As String
        
        ''' <summary>
        ''' Plain string with no flag, so it is always emitted, as a nil element when Nothing.
        ''' </summary>
        Private itrcLpnCodeField As String
        
        ''' <summary>
        ''' The SKU, description and lot strings below keep their text exactly, so a SKU written as
        ''' 00123 stays 00123 instead of being read as the number 123.
        ''' </summary>
        Private itrcItemSkuField As String
        
        Private itrcItemDescriptionField As String
        
        Private itrcItemLotField As String
        
        ''' <summary>
        ''' A Date field written as xs:dateTime text. An element whose text is not a valid dateTime
        ''' makes deserialization fail rather than leaving this Nothing.
        ''' </summary>
        Private itrcItemCreatedDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Set this True together with ItrcItemCreatedDate; otherwise the date is held in memory
        ''' but never written out.
        ''' </summary>
        Private itrcItemCreatedDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Independent of the created date. No check here requires the expiry to fall after
        ''' creation, so any pair of dates is accepted.
        ''' </summary>
        Private itrcItemExpiryDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Companion flag for the expiry date, with the same omit-when-False rule as the other
        ''' flags.
        ''' </summary>
        Private itrcItemExpiryDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' No uniqueness is tracked across instances, so two records may carry the same serial
        ''' string without complaint.
        ''' </summary>
        Private itrcItemSerialField As String
        
        ''' <summary>
        ''' Decimal keeps decimal digits exactly, so a weight of 0.1 round-trips as 0.1 rather than
        ''' a binary approximation. The field itself records no unit.
        ''' </summary>
        Private itrcItemWeightField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' When False, the weight element is omitted and a reader of the XML sees no weight at all,
        ''' which is distinct from a nil weight.
        ''' </summary>
        Private itrcItemWeightFieldSpecified As Boolean
        
        ''' <summary>
        ''' The QA state id and the QA state name are separate members, and updating one does not
        ''' refresh the other.
        ''' </summary>
        Private itrcItemQaStateIdField As System.Nullable(Of Long)
        
        Private itrcItemQaStateIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored as given; the class does not derive it from ItrcItemQaStateId.
        ''' </summary>
        Private itrcItemQaStateNameField As String
        
        ''' <summary>
        ''' As a Decimal, quantity allows fractional amounts such as 2.5. No sign or zero check is
        ''' applied on assignment.
        ''' </summary>
        Private itrcQtyField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' A quantity of 0 with this flag True is written as an element holding 0, while the flag
        ''' False omits the element. Readers can therefore tell zero from absent.
        ''' </summary>
        Private itrcQtyFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unit-of-measure id for the quantity, held without any lookup; ItrcUomDescription beside
        ''' it is not filled from it.
        ''' </summary>
        Private itrcUomIdField As System.Nullable(Of Long)
        
        Private itrcUomIdFieldSpecified As Boolean
        
        Private itrcUomDescriptionField As String
        
        ''' <summary>
        ''' A single string; any structure inside it is neither parsed nor validated by this class.
        ''' </summary>
        Private previewCountsField As String
        
        ''' <summary>
        ''' The inbound group and the packing group each repeat the same id, each-value and
        ''' description triple. Nothing here converts between them or against ItrcQty; the values
        ''' are only stored.
        ''' </summary>
        Private uomInboundIdField As System.Nullable(Of Long)
        
        Private uomInboundIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Zero or negative each-values are accepted without complaint, since the setter stores
        ''' whatever it receives.
        ''' </summary>
        Private uomInboundEachValueField As System.Nullable(Of Decimal)
        
        Private uomInboundEachValueFieldSpecified As Boolean
        
        Private uomInboundDescriptionField As String
        
        ''' <summary>
        ''' Packing id, with its own flag independent of the inbound id flag, so either group can be
        ''' sent while the other is left out.
        ''' </summary>
        Private uomPackingIdField As System.Nullable(Of Long)
        
        Private uomPackingIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored as a Decimal like the inbound each-value, so the two groups compare exactly digit
        ''' for digit when both are present.
        ''' </summary>
        Private uomPackingEachValueField As System.Nullable(Of Decimal)
        
        Private uomPackingEachValueFieldSpecified As Boolean
        
        Private uomPackingDescriptionField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcId() As System.Nullable(Of Long)
            Get
                ' Returns the stored Nullable unchanged. Callers must test HasValue before reading
                ' Value, since an absent or nil element leaves it Nothing.
                Return Me.itrcIdField
            End Get
            Set
                ' Assigning here leaves ItrcIdSpecified untouched. Set that flag as well, or the
                ' new value is quietly left out of the serialized XML.
                Me.itrcIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItrcIdSpecified() As Boolean
            Get
                ' After deserialization this reads True only if an ItrcId element appeared in the
                ' input, which lets callers tell an omitted element from one sent as nil.
                Return Me.itrcIdFieldSpecified
            End Get
            Set
                ' XmlSerializer calls this setter with True when it meets the element. XmlIgnore
                ' on the property keeps the flag itself out of the XML.
                Me.itrcIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskState() As String
            Get
                ' Returns Nothing when the element was absent or marked nil; an empty element
                ' instead yields an empty string.
                Return Me.tskStateField
            End Get
            Set
                Me.tskStateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TstName() As String
            Get
                Return Me.tstNameField
            End Get
            Set
                Me.tstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskPriority() As System.Nullable(Of Long)
            Get
                Return Me.tskPriorityField
            End Get
            Set
                ' Like every setter here, it performs no range check and no change notification;
                ' it only replaces the field.
                Me.tskPriorityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskPrioritySpecified() As Boolean
            Get
                Return Me.tskPriorityFieldSpecified
            End Get
            Set
                Me.tskPriorityFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ElapsedTime() As String
            Get
                Return Me.elapsedTimeField
            End Get
            Set
                Me.elapsedTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TskUserId() As System.Nullable(Of Long)
            Get
                ' Reading gives Nothing both when the element was absent and when it was nil;
                ' TskUserIdSpecified distinguishes the two cases.
                Return Me.tskUserIdField
            End Get
            Set
                Me.tskUserIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TskUserIdSpecified() As Boolean
            Get
                Return Me.tskUserIdFieldSpecified
            End Get
            Set
                Me.tskUserIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UsrName() As String
            Get
                Return Me.usrNameField
            End Get
            Set
                Me.usrNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcCount() As System.Nullable(Of Integer)
            Get
                Return Me.itrcCountField
            End Get
            Set
                ' Only called with a value that already fits Integer; any parse overflow happens
                ' in the serializer before this setter runs.
                Me.itrcCountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItrcCountSpecified() As Boolean
            Get
                Return Me.itrcCountFieldSpecified
            End Get
            Set
                Me.itrcCountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcLocationType() As String
            Get
                Return Me.itrcLocationTypeField
            End Get
            Set
                Me.itrcLocationTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcLocation() As String
            Get
                Return Me.itrcLocationField
            End Get
            Set
                Me.itrcLocationField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcLpnCode() As String
            Get
                Return Me.itrcLpnCodeField
            End Get
            Set
                Me.itrcLpnCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcItemSku() As String
            Get
                Return Me.itrcItemSkuField
            End Get
            Set
                Me.itrcItemSkuField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcItemDescription() As String
            Get
                Return Me.itrcItemDescriptionField
            End Get
            Set
                Me.itrcItemDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcItemLot() As String
            Get
                Return Me.itrcItemLotField
            End Get
            Set
                Me.itrcItemLotField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcItemCreatedDate() As System.Nullable(Of Date)
            Get
                Return Me.itrcItemCreatedDateField
            End Get
            Set
                ' The stored Date keeps whatever Kind the serializer assigned from the text, and
                ' this setter does no time-zone conversion.
                Me.itrcItemCreatedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItrcItemCreatedDateSpecified() As Boolean
            Get
                Return Me.itrcItemCreatedDateFieldSpecified
            End Get
            Set
                ' Flip this to False to drop the created date from outgoing XML while keeping the
                ' value in memory.
                Me.itrcItemCreatedDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcItemExpiryDate() As System.Nullable(Of Date)
            Get
                Return Me.itrcItemExpiryDateField
            End Get
            Set
                Me.itrcItemExpiryDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItrcItemExpiryDateSpecified() As Boolean
            Get
                Return Me.itrcItemExpiryDateFieldSpecified
            End Get
            Set
                Me.itrcItemExpiryDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcItemSerial() As String
            Get
                Return Me.itrcItemSerialField
            End Get
            Set
                Me.itrcItemSerialField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcItemWeight() As System.Nullable(Of Decimal)
            Get
                Return Me.itrcItemWeightField
            End Get
            Set
                ' Stores the weight as given; precision beyond what the sender wrote is not added
                ' or rounded.
                Me.itrcItemWeightField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItrcItemWeightSpecified() As Boolean
            Get
                Return Me.itrcItemWeightFieldSpecified
            End Get
            Set
                Me.itrcItemWeightFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcItemQaStateId() As System.Nullable(Of Long)
            Get
                Return Me.itrcItemQaStateIdField
            End Get
            Set
                Me.itrcItemQaStateIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItrcItemQaStateIdSpecified() As Boolean
            Get
                Return Me.itrcItemQaStateIdFieldSpecified
            End Get
            Set
                Me.itrcItemQaStateIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcItemQaStateName() As String
            Get
                Return Me.itrcItemQaStateNameField
            End Get
            Set
                Me.itrcItemQaStateNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcQty() As System.Nullable(Of Decimal)
            Get
                Return Me.itrcQtyField
            End Get
            Set
                ' Setting a quantity here leaves ItrcQtySpecified unchanged, so a caller filling a
                ' new record must also set that flag.
                Me.itrcQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItrcQtySpecified() As Boolean
            Get
                Return Me.itrcQtyFieldSpecified
            End Get
            Set
                ' Set by the serializer on read whenever an ItrcQty element is present; callers
                ' building outgoing records set it themselves.
                Me.itrcQtyFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcUomId() As System.Nullable(Of Long)
            Get
                Return Me.itrcUomIdField
            End Get
            Set
                Me.itrcUomIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItrcUomIdSpecified() As Boolean
            Get
                Return Me.itrcUomIdFieldSpecified
            End Get
            Set
                Me.itrcUomIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItrcUomDescription() As String
            Get
                Return Me.itrcUomDescriptionField
            End Get
            Set
                Me.itrcUomDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PreviewCounts() As String
            Get
                Return Me.previewCountsField
            End Get
            Set
                Me.previewCountsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomInboundId() As System.Nullable(Of Long)
            Get
                Return Me.uomInboundIdField
            End Get
            Set
                Me.uomInboundIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UomInboundIdSpecified() As Boolean
            Get
                Return Me.uomInboundIdFieldSpecified
            End Get
            Set
                Me.uomInboundIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomInboundEachValue() As System.Nullable(Of Decimal)
            Get
                Return Me.uomInboundEachValueField
            End Get
            Set
                ' Replaces the inbound each-value only; the packing each-value and ItrcQty are
                ' unaffected.
                Me.uomInboundEachValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UomInboundEachValueSpecified() As Boolean
            Get
                Return Me.uomInboundEachValueFieldSpecified
            End Get
            Set
                Me.uomInboundEachValueFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomInboundDescription() As String
            Get
                Return Me.uomInboundDescriptionField
            End Get
            Set
                Me.uomInboundDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomPackingId() As System.Nullable(Of Long)
            Get
                Return Me.uomPackingIdField
            End Get
            Set
                Me.uomPackingIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UomPackingIdSpecified() As Boolean
            Get
                Return Me.uomPackingIdFieldSpecified
            End Get
            Set
                Me.uomPackingIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomPackingEachValue() As System.Nullable(Of Decimal)
            Get
                Return Me.uomPackingEachValueField
            End Get
            Set
                ' No relation to UomInboundEachValue is enforced on assignment.
                Me.uomPackingEachValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UomPackingEachValueSpecified() As Boolean
            Get
                Return Me.uomPackingEachValueFieldSpecified
            End Get
            Set
                ' False by default, so packing each-values are omitted from the XML until a caller
                ' sets this.
                Me.uomPackingEachValueFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomPackingDescription() As String
            Get
                Return Me.uomPackingDescriptionField
            End Get
            Set
                ' Last member of the record. Adding a new nullable value member here needs its own
                ' Specified flag with XmlIgnore to follow the same omit-or-send rule.
                Me.uomPackingDescriptionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VmtItemsVo4SDO
        
        ''' <summary>
        ''' Small item record: one numeric id with its Specified flag plus three strings. Only the
        ''' id can be left out of the XML; the strings are always written, as nil when Nothing.
        ''' </summary>
        Private maiIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Must be set True for MaiId to be sent; a new instance sends no id even after MaiId is
        ''' assigned.
        ''' </summary>
        Private maiIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Shares its element name with VinLpnitemsVo3SDO.MaiSku, but the two classes are separate
        ''' types and nothing copies one into the other.
        ''' </summary>
        Private maiSkuField As String
        
        ''' <summary>
        ''' Kept as a string, so a 14-digit code with leading zeros such as 00000000000017 keeps all
        ''' 14 characters. No length or check-digit validation is done.
        ''' </summary>
        Private maiEan14Field As String
        
        Private maiDescriptionField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiId() As System.Nullable(Of Long)
            Get
                ' Nothing when the id element was absent or nil; check HasValue before using it.
                Return Me.maiIdField
            End Get
            Set
                Me.maiIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiIdSpecified() As Boolean
            Get
                Return Me.maiIdFieldSpecified
            End Get
            Set
                ' Set True by the serializer when a MaiId element is read, and never reset by this
                ' class afterwards.
                Me.maiIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku() As String
            Get
                Return Me.maiSkuField
            End Get
            Set
                Me.maiSkuField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiEan14() As String
            Get
                Return Me.maiEan14Field
            End Get
            Set
                Me.maiEan14Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiDescription() As String
            Get
                Return Me.maiDescriptionField
            End Get
            Set
                ' Stores the description text exactly, including surrounding spaces, since no
                ' trimming happens.
                Me.maiDescriptionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VinLpnsVo7SDO
        
        ''' <summary>
        ''' Carries only an id with its flag and a state string. The state is free text, so no set
        ''' of allowed values is enforced here.
        ''' </summary>
        Private lpnIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Defaults to False, so an instance built in code omits LpnId from the XML until this is
        ''' set.
        ''' </summary>
        Private lpnIdFieldSpecified As Boolean
        
        Private lpnStateField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnId() As System.Nullable(Of Long)
            Get
                ' Returns the id as stored; Nothing means the element was missing or nil.
                Return Me.lpnIdField
            End Get
            Set
                Me.lpnIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpnIdSpecified() As Boolean
            Get
                Return Me.lpnIdFieldSpecified
            End Get
            Set
                ' XmlIgnore keeps this flag out of the XML; it only steers whether LpnId is
                ' written and records whether LpnId was read.
                Me.lpnIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnState() As String
            Get
                Return Me.lpnStateField
            End Get
            Set
                ' Any string is accepted, including Nothing, which serializes as a nil element.
                Me.lpnStateField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TmtDepotsVLSDO
        
        ''' <summary>
        ''' Two independent ids each have their own Specified flag. For instance, DptIdSpecified
        ''' True with DptPlantIdSpecified False writes DptId and DptName but leaves out DptPlantId.
        ''' </summary>
        Private dptIdField As System.Nullable(Of Long)
        
        Private dptIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Always emitted because strings have no Specified flag; a Nothing name is written as nil.
        ''' </summary>
        Private dptNameField As String
        
        ''' <summary>
        ''' A plant id stored as a number only; this class does not resolve it to any plant record.
        ''' </summary>
        Private dptPlantIdField As System.Nullable(Of Long)
        
        Private dptPlantIdFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DptId() As System.Nullable(Of Long)
            Get
                ' Returns Nothing when the DptId element was absent or nil in the input.
                Return Me.dptIdField
            End Get
            Set
                Me.dptIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DptIdSpecified() As Boolean
            Get
                Return Me.dptIdFieldSpecified
            End Get
            Set
                ' Set this True whenever DptId is assigned for sending; otherwise the id is
                ' dropped from the XML.
                Me.dptIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DptName() As String
            Get
                Return Me.dptNameField
            End Get
            Set
                Me.dptNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DptPlantId() As System.Nullable(Of Long)
            Get
                Return Me.dptPlantIdField
            End Get
            Set
                ' Replacing the plant id leaves DptPlantIdSpecified as it was.
                Me.dptPlantIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DptPlantIdSpecified() As Boolean
            Get
                Return Me.dptPlantIdFieldSpecified
            End Get
            Set
                ' Reads True after deserialization only when a DptPlantId element was present.
                Me.dptPlantIdFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VinLpnitemsVo3SDO
        
        ''' <summary>
        ''' Wide record mixing typed values prefixed lpi with mostly string values prefixed mai. Of
        ''' the mai members, only MaiUomFactor, MaiPrice and MaiPackaging are typed numbers with
        ''' Specified flags; the rest are text.
        ''' </summary>
        Private lpiIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Same rule as the other flags: False by default, so LpiId is omitted until this is set
        ''' True.
        ''' </summary>
        Private lpiIdFieldSpecified As Boolean
        
        Private lpiLotField As String
        
        ''' <summary>
        ''' Typed as Date and written as xs:dateTime, so malformed text in the XML makes reading
        ''' fail instead of storing a bad value.
        ''' </summary>
        Private lpiExpiryDateField As System.Nullable(Of Date)
        
        Private lpiExpiryDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Independent of the expiry date and of LpiCreatedOn; the class keeps all three without
        ''' relating them.
        ''' </summary>
        Private lpiCreatedDateField As System.Nullable(Of Date)
        
        Private lpiCreatedDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Decimal weight with exact decimal digits; no unit is recorded alongside it in this
        ''' class.
        ''' </summary>
        Private lpiWeightField As System.Nullable(Of Decimal)
        
        Private lpiWeightFieldSpecified As Boolean
        
        ''' <summary>
        ''' Fractional quantities such as 1.25 are kept exactly. No sign check is applied.
        ''' </summary>
        Private lpiQtyField As System.Nullable(Of Decimal)
        
        Private lpiQtyFieldSpecified As Boolean
        
        ''' <summary>
        ''' A plain string with no flag, always written and nil when Nothing.
        ''' </summary>
        Private lpiSerialField As String
        
        ''' <summary>
        ''' LpiCreatedOn and LpiModifiedOn are separate Date values. Nothing here checks that
        ''' modification follows creation.
        ''' </summary>
        Private lpiCreatedOnField As System.Nullable(Of Date)
        
        Private lpiCreatedOnFieldSpecified As Boolean
        
        Private lpiModifiedOnField As System.Nullable(Of Date)
        
        Private lpiModifiedOnFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same element name as the MaiSku in VmtItemsVo4SDO, but the classes share no code or
        ''' data.
        ''' </summary>
        Private maiSkuField As String
        
        ''' <summary>
        ''' Stored only, never applied. For example, LpiQty 3 with MaiUomFactor 12 still holds 3 and
        ''' 12 separately, and no product is computed.
        ''' </summary>
        Private maiUomFactorField As System.Nullable(Of Decimal)
        
        Private maiUomFactorFieldSpecified As Boolean
        
        ''' <summary>
        ''' Decimal avoids binary rounding, so a price such as 19.99 round-trips exactly. No
        ''' currency is stored with it.
        ''' </summary>
        Private maiPriceField As System.Nullable(Of Decimal)
        
        Private maiPriceFieldSpecified As Boolean
        
        ''' <summary>
        ''' EAN-13 and EAN-14 codes are kept as strings, so leading zeros survive; no length or
        ''' check-digit rule is applied.
        ''' </summary>
        Private maiEan13Field As String
        
        Private maiEan14Field As String
        
        ''' <summary>
        ''' A Decimal with its own flag, unlike most mai members, so it alone among its neighbours
        ''' can be left out of the XML.
        ''' </summary>
        Private maiPackagingField As System.Nullable(Of Decimal)
        
        Private maiPackagingFieldSpecified As Boolean
        
        Private maiDescriptionField As String
        
        ''' <summary>
        ''' MaiWeighing, MaiSerialNumber and MaiLot are strings, unlike the typed Lpi values near
        ''' them. Whatever text arrives is stored without interpretation.
        ''' </summary>
        Private maiWeighingField As String
        
        Private maiSerialNumberField As String
        
        Private maiLotField As String
        
        ''' <summary>
        ''' MaiExpiryDate and MaiCreatedDate are strings, while LpiExpiryDate and LpiCreatedDate are
        ''' Dates. The serializer therefore parses none of these text values, and any text is
        ''' accepted here.
        ''' </summary>
        Private maiExpiryDateField As String
        
        Private maiCreatedDateField As String
        
        ''' <summary>
        ''' Free text passed through unchanged, always emitted and nil when Nothing.
        ''' </summary>
        Private maiSlottingClassificationField As String
        
        Private maiSku2Field As String
        
        ''' <summary>
        ''' Five numbered field/label string pairs follow, then five LpiFieldNValue strings. The
        ''' class links none of them by number, so callers must keep field N, label N and value N
        ''' aligned.
        ''' </summary>
        Private maiField1Field As String
        
        Private maiField1LabelField As String
        
        Private maiField2Field As String
        
        Private maiField2LabelField As String
        
        Private maiField3Field As String
        
        Private maiField3LabelField As String
        
        Private maiField4Field As String
        
        Private maiField4LabelField As String
        
        Private maiField5Field As String
        
        Private maiField5LabelField As String
        
        ''' <summary>
        ''' Each numbered value is an independent string; setting one does not require or affect the
        ''' matching MaiField or label.
        ''' </summary>
        Private lpiField1ValueField As String
        
        Private lpiField2ValueField As String
        
        Private lpiField3ValueField As String
        
        Private lpiField4ValueField As String
        
        Private lpiField5ValueField As String
        
        ''' <summary>
        ''' UomDescription and IttDescription are descriptive text only; no id accompanies them in
        ''' this class.
        ''' </summary>
        Private uomDescriptionField As String
        
        Private ittDescriptionField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiId() As System.Nullable(Of Long)
            Get
                Return Me.lpiIdField
            End Get
            Set
                Me.lpiIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiIdSpecified() As Boolean
            Get
                Return Me.lpiIdFieldSpecified
            End Get
            Set
                Me.lpiIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiLot() As String
            Get
                Return Me.lpiLotField
            End Get
            Set
                Me.lpiLotField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiExpiryDate() As System.Nullable(Of Date)
            Get
                ' Nothing when the expiry element was missing or nil; LpiExpiryDateSpecified tells
                ' those two cases apart.
                Return Me.lpiExpiryDateField
            End Get
            Set
                Me.lpiExpiryDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiExpiryDateSpecified() As Boolean
            Get
                Return Me.lpiExpiryDateFieldSpecified
            End Get
            Set
                ' Must be True alongside LpiExpiryDate for the expiry to be sent.
                Me.lpiExpiryDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiCreatedDate() As System.Nullable(Of Date)
            Get
                Return Me.lpiCreatedDateField
            End Get
            Set
                Me.lpiCreatedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiCreatedDateSpecified() As Boolean
            Get
                Return Me.lpiCreatedDateFieldSpecified
            End Get
            Set
                Me.lpiCreatedDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiWeight() As System.Nullable(Of Decimal)
            Get
                Return Me.lpiWeightField
            End Get
            Set
                Me.lpiWeightField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiWeightSpecified() As Boolean
            Get
                Return Me.lpiWeightFieldSpecified
            End Get
            Set
                Me.lpiWeightFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiQty() As System.Nullable(Of Decimal)
            Get
                Return Me.lpiQtyField
            End Get
            Set
                Me.lpiQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiQtySpecified() As Boolean
            Get
                Return Me.lpiQtyFieldSpecified
            End Get
            Set
                ' Set by the serializer on read when an LpiQty element appears; set it yourself
                ' when building a record to send.
                Me.lpiQtyFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiSerial() As String
            Get
                Return Me.lpiSerialField
            End Get
            Set
                Me.lpiSerialField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiCreatedOn() As System.Nullable(Of Date)
            Get
                Return Me.lpiCreatedOnField
            End Get
            Set
                ' Replaces the creation timestamp only, without updating LpiModifiedOn.
                Me.lpiCreatedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiCreatedOnSpecified() As Boolean
            Get
                Return Me.lpiCreatedOnFieldSpecified
            End Get
            Set
                Me.lpiCreatedOnFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiModifiedOn() As System.Nullable(Of Date)
            Get
                Return Me.lpiModifiedOnField
            End Get
            Set
                Me.lpiModifiedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiModifiedOnSpecified() As Boolean
            Get
                Return Me.lpiModifiedOnFieldSpecified
            End Get
            Set
                Me.lpiModifiedOnFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku() As String
            Get
                Return Me.maiSkuField
            End Get
            Set
                Me.maiSkuField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiUomFactor() As System.Nullable(Of Decimal)
            Get
                Return Me.maiUomFactorField
            End Get
            Set
                ' Assigning a factor leaves MaiUomFactorSpecified unchanged, so the factor is not
                ' sent until that flag is also set.
                Me.maiUomFactorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiUomFactorSpecified() As Boolean
            Get
                Return Me.maiUomFactorFieldSpecified
            End Get
            Set
                Me.maiUomFactorFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiPrice() As System.Nullable(Of Decimal)
            Get
                Return Me.maiPriceField
            End Get
            Set
                ' The price is stored as given, without rounding to any number of decimal places.
                Me.maiPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiPriceSpecified() As Boolean
            Get
                Return Me.maiPriceFieldSpecified
            End Get
            Set
                Me.maiPriceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiEan13() As String
            Get
                Return Me.maiEan13Field
            End Get
            Set
                Me.maiEan13Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiEan14() As String
            Get
                Return Me.maiEan14Field
            End Get
            Set
                Me.maiEan14Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiPackaging() As System.Nullable(Of Decimal)
            Get
                Return Me.maiPackagingField
            End Get
            Set
                Me.maiPackagingField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiPackagingSpecified() As Boolean
            Get
                Return Me.maiPackagingFieldSpecified
            End Get
            Set
                ' After reading, True means a MaiPackaging element was present, even if it was
                ' nil.
                Me.maiPackagingFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiDescription() As String
            Get
                Return Me.maiDescriptionField
            End Get
            Set
                Me.maiDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiWeighing() As String
            Get
                Return Me.maiWeighingField
            End Get
            Set
                Me.maiWeighingField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSerialNumber() As String
            Get
                Return Me.maiSerialNumberField
            End Get
            Set
                Me.maiSerialNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiLot() As String
            Get
                Return Me.maiLotField
            End Get
            Set
                Me.maiLotField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiExpiryDate() As String
            Get
                Return Me.maiExpiryDateField
            End Get
            Set
                ' Stores the expiry text verbatim; no date conversion or format check happens
                ' here.
                Me.maiExpiryDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiCreatedDate() As String
            Get
                Return Me.maiCreatedDateField
            End Get
            Set
                Me.maiCreatedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSlottingClassification() As String
            Get
                Return Me.maiSlottingClassificationField
            End Get
            Set
                Me.maiSlottingClassificationField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku2() As String
            Get
                Return Me.maiSku2Field
            End Get
            Set
                Me.maiSku2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField1() As String
            Get
                Return Me.maiField1Field
            End Get
            Set
                Me.maiField1Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField1Label() As String
            Get
                Return Me.maiField1LabelField
            End Get
            Set
                Me.maiField1LabelField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField2() As String
            Get
                Return Me.maiField2Field
            End Get
            Set
                Me.maiField2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField2Label() As String
            Get
                Return Me.maiField2LabelField
            End Get
            Set
                Me.maiField2LabelField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField3() As String
            Get
                Return Me.maiField3Field
            End Get
            Set
                Me.maiField3Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField3Label() As String
            Get
                Return Me.maiField3LabelField
            End Get
            Set
                Me.maiField3LabelField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField4() As String
            Get
                Return Me.maiField4Field
            End Get
            Set
                Me.maiField4Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField4Label() As String
            Get
                Return Me.maiField4LabelField
            End Get
            Set
                Me.maiField4LabelField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField5() As String
            Get
                Return Me.maiField5Field
            End Get
            Set
                Me.maiField5Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField5Label() As String
            Get
                Return Me.maiField5LabelField
            End Get
            Set
                Me.maiField5LabelField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField1Value() As String
            Get
                Return Me.lpiField1ValueField
            End Get
            Set
                ' Assigning a value does not set MaiField1 or MaiField1Label; the three are kept
                ' only by convention.
                Me.lpiField1ValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField2Value() As String
            Get
                Return Me.lpiField2ValueField
            End Get
            Set
                Me.lpiField2ValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField3Value() As String
            Get
                Return Me.lpiField3ValueField
            End Get
            Set
                Me.lpiField3ValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField4Value() As String
            Get
                Return Me.lpiField4ValueField
            End Get
            Set
                Me.lpiField4ValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField5Value() As String
            Get
                Return Me.lpiField5ValueField
            End Get
            Set
                Me.lpiField5ValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomDescription() As String
            Get
                Return Me.uomDescriptionField
            End Get
            Set
                Me.uomDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IttDescription() As String
            Get
                Return Me.ittDescriptionField
            End Get
            Set
                ' Final member. New members added to this class follow the same pattern: a
                ' Nullable value type needs a matching Specified flag marked XmlIgnore, while a
                ' string needs none.
                Me.ittDescriptionField = value
            End Set
        End Property
    End Class
End Namespace
