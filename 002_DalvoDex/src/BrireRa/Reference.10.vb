' Declares data-only classes that XmlSerializer maps to and from XML elements.
' TinPutawayTasksVOSDO, TinLpnitemsVOSDO, TibInboundOrdersVOSDO and TibInboundOrderlinesVOSDO
' share the "/com/sw/view/write/common/" XML namespace, and TmtPlantsVLSDO uses
' "/com/sw/view/read/common/". Only TibInboundOrdersVOSDO contains another type: it holds an array
' of TibInboundOrderlinesVOSDO. Every property just stores or returns its own backing field, so no
' validation, defaulting or cross-member rule runs here. Each value-type member is paired with an
' XmlIgnore Boolean ending in Specified, and that flag decides whether the element is written, so
' callers must set it along with the value.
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
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' DesignerCategory "code" makes the IDE open the class as code, not as a component designer.
    ''' The XmlType namespace qualifies the type in the XML the serializer reads and writes, so
    ''' changing it breaks agreement with the other side. No member gives an ElementName, so each
    ''' element takes its property's name, and renaming a property renames its element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/")>  _
    Public Class TinPutawayTasksVOSDO
        
        ''' <summary>
        ''' Backing store for PwtId. As a Long it starts at 0, and a deserialized object also holds
        ''' 0 when the incoming XML has no PwtId element. A zero here therefore cannot tell absent
        ''' from a real zero; read PwtIdSpecified for that.
        ''' </summary>
        Private pwtIdField As Long
        
        ''' <summary>
        ''' The serializer sets this True when it reads a PwtId element, and checks it on output to
        ''' decide whether to write PwtId at all. It starts False, so a newly built object sends no
        ''' PwtId until a caller sets it.
        ''' </summary>
        Private pwtIdFieldSpecified As Boolean
        
        Private pwtTaskIdField As Long
        
        Private pwtTaskIdFieldSpecified As Boolean
        
        Private pwtLpnIdField As Long
        
        Private pwtLpnIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' This String has no Specified partner. Because its property carries IsNullable:=true, a
        ''' Nothing value is still written, as an element marked xsi:nil.
        ''' </summary>
        Private pwtLocationTypeField As String
        
        ''' <summary>
        ''' Carries two separate kinds of absence: the Specified flag governs whether the element
        ''' appears, and Nothing inside the Nullable makes a written element nil. For example,
        ''' Nothing with the flag True gives an xsi:nil element, while 42 with the flag False gives
        ''' no element at all.
        ''' </summary>
        Private pwtLocationIdField As System.Nullable(Of Long)
        
        Private pwtLocationIdFieldSpecified As Boolean
        
        Private pwtCreatedByField As String
        
        ''' <summary>
        ''' A Date defaults to midnight on 1 January of year 1. If PwtCreatedOnSpecified is set True
        ''' without assigning a value, that minimum date is what gets serialized.
        ''' </summary>
        Private pwtCreatedOnField As Date
        
        Private pwtCreatedOnFieldSpecified As Boolean
        
        Private pwtModifiedByField As String
        
        Private pwtModifiedOnField As Date
        
        Private pwtModifiedOnFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored and sent exactly as given; nothing in this class compares or increments it.
        ''' </summary>
        Private pwtVersionField As Long
        
        Private pwtVersionFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain String with neither IsNullable nor a Specified flag, so a Nothing value leaves the
        ''' element out of the output entirely.
        ''' </summary>
        Private pwtDeletedField As String
        
        ''' <summary>
        ''' Pass-through accessor with no range check; any Long, negatives included, is kept as
        ''' assigned.
        ''' </summary>
        Public Property PwtId() As Long
            Get
                Return Me.pwtIdField
            End Get
            Set
                Me.pwtIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer links it to PwtId only
        ''' through the name plus the Specified suffix, so renaming either property alone breaks the
        ''' pairing silently.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PwtIdSpecified() As Boolean
            Get
                Return Me.pwtIdFieldSpecified
            End Get
            Set
                Me.pwtIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of PwtId: setting one never touches the other or either Specified flag.
        ''' </summary>
        Public Property PwtTaskId() As Long
            Get
                Return Me.pwtTaskIdField
            End Get
            Set
                Me.pwtTaskIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True together with PwtTaskId when building outgoing data. For example,
        ''' assigning PwtTaskId = 7 but leaving this False produces XML with no PwtTaskId element,
        ''' and a reader of that XML sees 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PwtTaskIdSpecified() As Boolean
            Get
                Return Me.pwtTaskIdFieldSpecified
            End Get
            Set
                Me.pwtTaskIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same value-plus-flag rule as PwtId; the value alone has no effect on the
        ''' output.
        ''' </summary>
        Public Property PwtLpnId() As Long
            Get
                Return Me.pwtLpnIdField
            End Get
            Set
                Me.pwtLpnIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PwtLpnIdSpecified() As Boolean
            Get
                Return Me.pwtLpnIdFieldSpecified
            End Get
            Set
                Me.pwtLpnIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=true turns a Nothing value into an explicit nil element instead of dropping
        ''' it, so the receiver sees a stated null rather than a missing member.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PwtLocationType() As String
            Get
                Return Me.pwtLocationTypeField
            End Get
            Set
                Me.pwtLocationTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PwtLocationId() As System.Nullable(Of Long)
            Get
                ' Returns the Nullable unchanged. A nil element deserializes to Nothing, so a
                ' caller must check HasValue before reading Value.
                Return Me.pwtLocationIdField
            End Get
            Set
                Me.pwtLocationIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PwtLocationIdSpecified() As Boolean
            Get
                Return Me.pwtLocationIdFieldSpecified
            End Get
            Set
                Me.pwtLocationIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not marked IsNullable, so, unlike PwtLocationType, Nothing here writes no element.
        ''' </summary>
        Public Property PwtCreatedBy() As String
            Get
                Return Me.pwtCreatedByField
            End Get
            Set
                Me.pwtCreatedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the Date unchanged; this accessor applies no time-zone adjustment in either
        ''' direction.
        ''' </summary>
        Public Property PwtCreatedOn() As Date
            Get
                Return Me.pwtCreatedOnField
            End Get
            Set
                Me.pwtCreatedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' On reading, stays False when the element is missing, leaving PwtCreatedOn at the minimum
        ''' Date. Check this flag before treating that date as real.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PwtCreatedOnSpecified() As Boolean
            Get
                Return Me.pwtCreatedOnFieldSpecified
            End Get
            Set
                Me.pwtCreatedOnFieldSpecified = value
            End Set
        End Property
        
        Public Property PwtModifiedBy() As String
            Get
                Return Me.pwtModifiedByField
            End Get
            Set
                Me.pwtModifiedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like PwtCreatedOn, only reaches the XML when its Specified flag is True.
        ''' </summary>
        Public Property PwtModifiedOn() As Date
            Get
                Return Me.pwtModifiedOnField
            End Get
            Set
                Me.pwtModifiedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PwtModifiedOnSpecified() As Boolean
            Get
                Return Me.pwtModifiedOnFieldSpecified
            End Get
            Set
                Me.pwtModifiedOnFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only reaches the XML when PwtVersionSpecified is True, like the other Long members.
        ''' </summary>
        Public Property PwtVersion() As Long
            Get
                Return Me.pwtVersionField
            End Get
            Set
                Me.pwtVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PwtVersionSpecified() As Boolean
            Get
                Return Me.pwtVersionFieldSpecified
            End Get
            Set
                Me.pwtVersionFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last property in declaration order. Because it is a plain String, Nothing omits it and
        ''' any other text is written as given.
        ''' </summary>
        Public Property PwtDeleted() As String
            Get
                Return Me.pwtDeletedField
            End Get
            Set
                Me.pwtDeletedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Largest type here. Besides id, lot, date, weight, quantity and unit members, it carries five
    ''' numbered string slots; each slot has a matching nullable list id and a type string. It also
    ''' has the same audit members as the other write types. No code links a slot's value, list id
    ''' and type, so keeping them consistent is up to the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/")>  _
    Public Class TinLpnitemsVOSDO
        
        Private lpiIdField As Long
        
        Private lpiIdFieldSpecified As Boolean
        
        Private lpiLpnIdField As Long
        
        Private lpiLpnIdFieldSpecified As Boolean
        
        Private lpiItemIdField As Long
        
        Private lpiItemIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Its property is IsNullable, so a Nothing lot goes out as a nil element rather than being
        ''' omitted.
        ''' </summary>
        Private lpiLotField As String
        
        ''' <summary>
        ''' Nullable Date with a Specified flag: the flag controls presence and Nothing controls
        ''' nil, as with PwtLocationId.
        ''' </summary>
        Private lpiExpiryDateField As System.Nullable(Of Date)
        
        Private lpiExpiryDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Separate from lpiCreatedOnField below: this one is Nullable and IsNullable, while
        ''' LpiCreatedOn is a plain Date that cannot hold Nothing.
        ''' </summary>
        Private lpiCreatedDateField As System.Nullable(Of Date)
        
        Private lpiCreatedDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Weight is Nullable, so it can be sent as nil. Quantity below is a plain Decimal and
        ''' cannot be.
        ''' </summary>
        Private lpiWeightField As System.Nullable(Of Decimal)
        
        Private lpiWeightFieldSpecified As Boolean
        
        ''' <summary>
        ''' As a plain Decimal this cannot hold Nothing, so zero and missing are told apart only by
        ''' lpiQtyFieldSpecified.
        ''' </summary>
        Private lpiQtyField As Decimal
        
        Private lpiQtyFieldSpecified As Boolean
        
        Private lpiUomIdField As Long
        
        Private lpiUomIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' String with IsNullable on its property: Nothing becomes a nil element, not a missing
        ''' one.
        ''' </summary>
        Private lpiSerialField As String
        
        ''' <summary>
        ''' First of five parallel slots. LpiField1, LpiField1ListId and LpiField1Type live in
        ''' separate fields with no shared logic, so adding another slot means adding each of those
        ''' members and the list-id Specified flag by hand.
        ''' </summary>
        Private lpiField1Field As String
        
        Private lpiField2Field As String
        
        Private lpiField3Field As String
        
        Private lpiField4Field As String
        
        Private lpiField5Field As String
        
        Private lpiCreatedByField As String
        
        Private lpiCreatedOnField As Date
        
        Private lpiCreatedOnFieldSpecified As Boolean
        
        Private lpiModifiedByField As String
        
        Private lpiModifiedOnField As Date
        
        Private lpiModifiedOnFieldSpecified As Boolean
        
        Private lpiVersionField As Long
        
        Private lpiVersionFieldSpecified As Boolean
        
        Private lpiDeletedField As String
        
        ''' <summary>
        ''' Nullable Long with both IsNullable and a Specified flag, so it can be absent, nil or
        ''' hold a number.
        ''' </summary>
        Private lpiField1ListIdField As System.Nullable(Of Long)
        
        Private lpiField1ListIdFieldSpecified As Boolean
        
        Private lpiField1TypeField As String
        
        Private lpiField2ListIdField As System.Nullable(Of Long)
        
        Private lpiField2ListIdFieldSpecified As Boolean
        
        Private lpiField2TypeField As String
        
        Private lpiField3ListIdField As System.Nullable(Of Long)
        
        Private lpiField3ListIdFieldSpecified As Boolean
        
        Private lpiField3TypeField As String
        
        Private lpiField4ListIdField As System.Nullable(Of Long)
        
        Private lpiField4ListIdFieldSpecified As Boolean
        
        Private lpiField4TypeField As String
        
        Private lpiField5ListIdField As System.Nullable(Of Long)
        
        Private lpiField5ListIdFieldSpecified As Boolean
        
        Private lpiField5TypeField As String
        
        ''' <summary>
        ''' Pass-through accessor; any Long is stored without checks.
        ''' </summary>
        Public Property LpiId() As Long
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
        
        Public Property LpiLpnId() As Long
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
        
        Public Property LpiItemId() As Long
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
        
        ''' <summary>
        ''' For example, LpiExpiryDate = Nothing with LpiExpiryDateSpecified = True writes a nil
        ''' element, while the flag False writes nothing. After reading, the flag tells these two
        ''' cases apart because the property value is Nothing in both.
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
                Me.lpiWeightFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps base-10 fractions exact, so a quantity such as 2.5 is stored and written
        ''' as 2.5 without binary rounding.
        ''' </summary>
        Public Property LpiQty() As Decimal
            Get
                Return Me.lpiQtyField
            End Get
            Set
                Me.lpiQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, LpiQty = 12.5 with this left False produces no LpiQty element, and a reader
        ''' of that XML gets 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiQtySpecified() As Boolean
            Get
                Return Me.lpiQtyFieldSpecified
            End Get
            Set
                Me.lpiQtyFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only reaches the XML when LpiUomIdSpecified is True; no check ties it to any other
        ''' member.
        ''' </summary>
        Public Property LpiUomId() As Long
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
                Me.lpiUomIdFieldSpecified = value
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
        ''' All five LpiFieldN string slots carry IsNullable:=true, so an unused slot left as
        ''' Nothing is still written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField1() As String
            Get
                Return Me.lpiField1Field
            End Get
            Set
                Me.lpiField1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField2() As String
            Get
                Return Me.lpiField2Field
            End Get
            Set
                Me.lpiField2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField3() As String
            Get
                Return Me.lpiField3Field
            End Get
            Set
                Me.lpiField3Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField4() As String
            Get
                Return Me.lpiField4Field
            End Get
            Set
                Me.lpiField4Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField5() As String
            Get
                Return Me.lpiField5Field
            End Get
            Set
                Me.lpiField5Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not marked IsNullable, so, unlike LpiLot, a Nothing value here produces no element at
        ''' all.
        ''' </summary>
        Public Property LpiCreatedBy() As String
            Get
                Return Me.lpiCreatedByField
            End Get
            Set
                Me.lpiCreatedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Date: when LpiCreatedOnSpecified is False on reading, this holds the minimum Date
        ''' rather than Nothing.
        ''' </summary>
        Public Property LpiCreatedOn() As Date
            Get
                Return Me.lpiCreatedOnField
            End Get
            Set
                Me.lpiCreatedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiCreatedOnSpecified() As Boolean
            Get
                Return Me.lpiCreatedOnFieldSpecified
            End Get
            Set
                Me.lpiCreatedOnFieldSpecified = value
            End Set
        End Property
        
        Public Property LpiModifiedBy() As String
            Get
                Return Me.lpiModifiedByField
            End Get
            Set
                Me.lpiModifiedByField = value
            End Set
        End Property
        
        Public Property LpiModifiedOn() As Date
            Get
                Return Me.lpiModifiedOnField
            End Get
            Set
                Me.lpiModifiedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiModifiedOnSpecified() As Boolean
            Get
                Return Me.lpiModifiedOnFieldSpecified
            End Get
            Set
                Me.lpiModifiedOnFieldSpecified = value
            End Set
        End Property
        
        Public Property LpiVersion() As Long
            Get
                Return Me.lpiVersionField
            End Get
            Set
                Me.lpiVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiVersionSpecified() As Boolean
            Get
                Return Me.lpiVersionFieldSpecified
            End Get
            Set
                Me.lpiVersionFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain String with no flag: Nothing omits the element and any other text is sent as
        ''' given.
        ''' </summary>
        Public Property LpiDeleted() As String
            Get
                Return Me.lpiDeletedField
            End Get
            Set
                Me.lpiDeletedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declared after LpiDeleted rather than next to LpiField1, so in the serialized output the
        ''' list-id and type members follow the audit members instead of sitting beside their slot
        ''' values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField1ListId() As System.Nullable(Of Long)
            Get
                Return Me.lpiField1ListIdField
            End Get
            Set
                Me.lpiField1ListIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs only with LpiField1ListId. Setting LpiField1 does not set it, so a slot value can
        ''' go out without its list id.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiField1ListIdSpecified() As Boolean
            Get
                Return Me.lpiField1ListIdFieldSpecified
            End Get
            Set
                Me.lpiField1ListIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' String with IsNullable, like LpiField1, so an unset type is written as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField1Type() As String
            Get
                Return Me.lpiField1TypeField
            End Get
            Set
                Me.lpiField1TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField2ListId() As System.Nullable(Of Long)
            Get
                Return Me.lpiField2ListIdField
            End Get
            Set
                Me.lpiField2ListIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiField2ListIdSpecified() As Boolean
            Get
                Return Me.lpiField2ListIdFieldSpecified
            End Get
            Set
                Me.lpiField2ListIdFieldSpecified = value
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
        Public Property LpiField3ListId() As System.Nullable(Of Long)
            Get
                Return Me.lpiField3ListIdField
            End Get
            Set
                Me.lpiField3ListIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiField3ListIdSpecified() As Boolean
            Get
                Return Me.lpiField3ListIdFieldSpecified
            End Get
            Set
                Me.lpiField3ListIdFieldSpecified = value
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
        Public Property LpiField4ListId() As System.Nullable(Of Long)
            Get
                Return Me.lpiField4ListIdField
            End Get
            Set
                Me.lpiField4ListIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiField4ListIdSpecified() As Boolean
            Get
                Return Me.lpiField4ListIdFieldSpecified
            End Get
            Set
                Me.lpiField4ListIdFieldSpecified = value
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
        Public Property LpiField5ListId() As System.Nullable(Of Long)
            Get
                Return Me.lpiField5ListIdField
            End Get
            Set
                Me.lpiField5ListIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpiField5ListIdSpecified() As Boolean
            Get
                Return Me.lpiField5ListIdFieldSpecified
            End Get
            Set
                Me.lpiField5ListIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last of the fifteen slot members. Slots 2 to 5 repeat slot 1's pattern member for
        ''' member.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpiField5Type() As String
            Get
                Return Me.lpiField5TypeField
            End Get
            Set
                Me.lpiField5TypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The only type here that contains another: alongside its own header members it holds an array
    ''' of TibInboundOrderlinesVOSDO. Each line has its own IolInorderId, and nothing here copies
    ''' IboId into the lines, so a caller building an order sets both sides.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/")>  _
    Public Class TibInboundOrdersVOSDO
        
        Private iboIdField As Long
        
        Private iboIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' String without IsNullable or Specified: written whenever it is not Nothing, and omitted
        ''' otherwise.
        ''' </summary>
        Private iboOrderField As String
        
        Private iboOwnerIdField As Long
        
        Private iboOwnerIdFieldSpecified As Boolean
        
        Private iboDepotIdField As Long
        
        Private iboDepotIdFieldSpecified As Boolean
        
        Private iboProviderIdField As Long
        
        Private iboProviderIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' A plain Date, unlike IboServiceDate below. It cannot be nil and is sent only when
        ''' IboOrderDateSpecified is True.
        ''' </summary>
        Private iboOrderDateField As Date
        
        Private iboOrderDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable, so it can be sent as an explicit nil when IboServiceDateSpecified is True and
        ''' the value is Nothing.
        ''' </summary>
        Private iboServiceDateField As System.Nullable(Of Date)
        
        Private iboServiceDateFieldSpecified As Boolean
        
        Private iboInboundtypeIdField As Long
        
        Private iboInboundtypeIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' No IsNullable, so a Nothing state is omitted rather than written as nil; contrast
        ''' IboNote.
        ''' </summary>
        Private iboStateField As String
        
        Private iboNoteField As String
        
        Private iboCreatedByField As String
        
        Private iboCreatedOnField As Date
        
        Private iboCreatedOnFieldSpecified As Boolean
        
        Private iboModifiedByField As String
        
        Private iboModifiedOnField As Date
        
        Private iboModifiedOnFieldSpecified As Boolean
        
        Private iboVersionField As Long
        
        Private iboVersionFieldSpecified As Boolean
        
        Private iboDeletedField As String
        
        ''' <summary>
        ''' The setter keeps the caller's array reference; arrays are reference types, so later
        ''' changes to that array show through this object. A Nothing array writes no line elements.
        ''' </summary>
        Private tibInboundOrderlinesVOField() As TibInboundOrderlinesVOSDO
        
        Public Property IboId() As Long
            Get
                Return Me.iboIdField
            End Get
            Set
                Me.iboIdField = value
            End Set
        End Property
        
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
        ''' Not IsNullable: Nothing drops the element, while any text, including one that repeats
        ''' another order's text, is stored without checks.
        ''' </summary>
        Public Property IboOrder() As String
            Get
                Return Me.iboOrderField
            End Get
            Set
                Me.iboOrderField = value
            End Set
        End Property
        
        Public Property IboOwnerId() As Long
            Get
                Return Me.iboOwnerIdField
            End Get
            Set
                Me.iboOwnerIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboOwnerIdSpecified() As Boolean
            Get
                Return Me.iboOwnerIdFieldSpecified
            End Get
            Set
                Me.iboOwnerIdFieldSpecified = value
            End Set
        End Property
        
        Public Property IboDepotId() As Long
            Get
                Return Me.iboDepotIdField
            End Get
            Set
                Me.iboDepotIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboDepotIdSpecified() As Boolean
            Get
                Return Me.iboDepotIdFieldSpecified
            End Get
            Set
                Me.iboDepotIdFieldSpecified = value
            End Set
        End Property
        
        Public Property IboProviderId() As Long
            Get
                Return Me.iboProviderIdField
            End Get
            Set
                Me.iboProviderIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboProviderIdSpecified() As Boolean
            Get
                Return Me.iboProviderIdFieldSpecified
            End Get
            Set
                Me.iboProviderIdFieldSpecified = value
            End Set
        End Property
        
        Public Property IboOrderDate() As Date
            Get
                Return Me.iboOrderDateField
            End Get
            Set
                Me.iboOrderDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboOrderDateSpecified() As Boolean
            Get
                Return Me.iboOrderDateFieldSpecified
            End Get
            Set
                Me.iboOrderDateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Example: with IboServiceDateSpecified True and this set to Nothing, the output contains
        ''' a nil IboServiceDate element; with the flag False the element is left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboServiceDate() As System.Nullable(Of Date)
            Get
                Return Me.iboServiceDateField
            End Get
            Set
                Me.iboServiceDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboServiceDateSpecified() As Boolean
            Get
                Return Me.iboServiceDateFieldSpecified
            End Get
            Set
                Me.iboServiceDateFieldSpecified = value
            End Set
        End Property
        
        Public Property IboInboundtypeId() As Long
            Get
                Return Me.iboInboundtypeIdField
            End Get
            Set
                Me.iboInboundtypeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboInboundtypeIdSpecified() As Boolean
            Get
                Return Me.iboInboundtypeIdFieldSpecified
            End Get
            Set
                Me.iboInboundtypeIdFieldSpecified = value
            End Set
        End Property
        
        Public Property IboState() As String
            Get
                Return Me.iboStateField
            End Get
            Set
                Me.iboStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The only IsNullable string in this class, so a Nothing note is written as nil while the
        ''' other Nothing strings are omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IboNote() As String
            Get
                Return Me.iboNoteField
            End Get
            Set
                Me.iboNoteField = value
            End Set
        End Property
        
        Public Property IboCreatedBy() As String
            Get
                Return Me.iboCreatedByField
            End Get
            Set
                Me.iboCreatedByField = value
            End Set
        End Property
        
        Public Property IboCreatedOn() As Date
            Get
                Return Me.iboCreatedOnField
            End Get
            Set
                Me.iboCreatedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboCreatedOnSpecified() As Boolean
            Get
                Return Me.iboCreatedOnFieldSpecified
            End Get
            Set
                Me.iboCreatedOnFieldSpecified = value
            End Set
        End Property
        
        Public Property IboModifiedBy() As String
            Get
                Return Me.iboModifiedByField
            End Get
            Set
                Me.iboModifiedByField = value
            End Set
        End Property
        
        Public Property IboModifiedOn() As Date
            Get
                Return Me.iboModifiedOnField
            End Get
            Set
                Me.iboModifiedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboModifiedOnSpecified() As Boolean
            Get
                Return Me.iboModifiedOnFieldSpecified
            End Get
            Set
                Me.iboModifiedOnFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only reaches the XML when IboVersionSpecified is True; this class never changes it on
        ''' its own.
        ''' </summary>
        Public Property IboVersion() As Long
            Get
                Return Me.iboVersionField
            End Get
            Set
                Me.iboVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IboVersionSpecified() As Boolean
            Get
                Return Me.iboVersionFieldSpecified
            End Get
            Set
                Me.iboVersionFieldSpecified = value
            End Set
        End Property
        
        Public Property IboDeleted() As String
            Get
                Return Me.iboDeletedField
            End Get
            Set
                Me.iboDeletedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement with a name, and no XmlArray, makes each line a separate
        ''' TibInboundOrderlinesVO element directly inside the order, with no wrapping list element.
        ''' For example, three lines give three sibling TibInboundOrderlinesVO elements after
        ''' IboDeleted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("TibInboundOrderlinesVO")>  _
        Public Property TibInboundOrderlinesVO() As TibInboundOrderlinesVOSDO()
            Get
                Return Me.tibInboundOrderlinesVOField
            End Get
            Set
                Me.tibInboundOrderlinesVOField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Line-level type held by TibInboundOrdersVOSDO's array. It has ids, quantity, unit, state and
    ''' audit members. Every value-type member pairs with a Specified flag, and no member is
    ''' Nullable or IsNullable.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/")>  _
    Public Class TibInboundOrderlinesVOSDO
        
        Private iolIdField As Long
        
        Private iolIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Holds whatever order id the caller assigns; it is not filled from the containing order.
        ''' </summary>
        Private iolInorderIdField As Long
        
        Private iolInorderIdFieldSpecified As Boolean
        
        Private iolItemIdField As Long
        
        Private iolItemIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain Decimal: a zero quantity is sent only when IolQtySpecified is True, and otherwise
        ''' the element is absent.
        ''' </summary>
        Private iolQtyField As Decimal
        
        Private iolQtyFieldSpecified As Boolean
        
        Private iolUomIdField As Long
        
        Private iolUomIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain String with no IsNullable, so a Nothing state leaves the element out.
        ''' </summary>
        Private iolStateField As String
        
        Private iolCreatedByField As String
        
        Private iolCreatedOnField As Date
        
        Private iolCreatedOnFieldSpecified As Boolean
        
        Private iolModifiedByField As String
        
        Private iolModifiedOnField As Date
        
        Private iolModifiedOnFieldSpecified As Boolean
        
        Private iolVersionField As Long
        
        Private iolVersionFieldSpecified As Boolean
        
        Private iolDeletedField As String
        
        ''' <summary>
        ''' Pass-through accessor, as in the other types; ids are never generated here.
        ''' </summary>
        Public Property IolId() As Long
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
        
        Public Property IolInorderId() As Long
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
        
        Public Property IolItemId() As Long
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
        
        ''' <summary>
        ''' Paired with IolQtySpecified; setting this value does not set the flag.
        ''' </summary>
        Public Property IolQty() As Decimal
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
        
        Public Property IolUomId() As Long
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
        
        Public Property IolState() As String
            Get
                Return Me.iolStateField
            End Get
            Set
                Me.iolStateField = value
            End Set
        End Property
        
        Public Property IolCreatedBy() As String
            Get
                Return Me.iolCreatedByField
            End Get
            Set
                Me.iolCreatedByField = value
            End Set
        End Property
        
        Public Property IolCreatedOn() As Date
            Get
                Return Me.iolCreatedOnField
            End Get
            Set
                Me.iolCreatedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolCreatedOnSpecified() As Boolean
            Get
                Return Me.iolCreatedOnFieldSpecified
            End Get
            Set
                Me.iolCreatedOnFieldSpecified = value
            End Set
        End Property
        
        Public Property IolModifiedBy() As String
            Get
                Return Me.iolModifiedByField
            End Get
            Set
                Me.iolModifiedByField = value
            End Set
        End Property
        
        Public Property IolModifiedOn() As Date
            Get
                Return Me.iolModifiedOnField
            End Get
            Set
                Me.iolModifiedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolModifiedOnSpecified() As Boolean
            Get
                Return Me.iolModifiedOnFieldSpecified
            End Get
            Set
                Me.iolModifiedOnFieldSpecified = value
            End Set
        End Property
        
        Public Property IolVersion() As Long
            Get
                Return Me.iolVersionField
            End Get
            Set
                Me.iolVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolVersionSpecified() As Boolean
            Get
                Return Me.iolVersionFieldSpecified
            End Get
            Set
                Me.iolVersionFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last member of the line type; Nothing omits the element.
        ''' </summary>
        Public Property IolDeleted() As String
            Get
                Return Me.iolDeletedField
            End Get
            Set
                Me.iolDeletedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Lives in the read namespace instead of the write one, and every member is optional. Both
    ''' numeric members are Nullable with Specified flags, and the name is IsNullable. For example,
    ''' a fresh object writes only a nil PltName element, because both flags start False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/")>  _
    Public Class TmtPlantsVLSDO
        
        ''' <summary>
        ''' Nullable even for the id, unlike the write types whose ids are plain Long, so a read
        ''' result can carry a nil id.
        ''' </summary>
        Private pltIdField As System.Nullable(Of Long)
        
        Private pltIdFieldSpecified As Boolean
        
        Private pltNameField As String
        
        Private pltCityIdField As System.Nullable(Of Long)
        
        Private pltCityIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' With PltIdSpecified True and this set to Nothing, the element is written as nil rather
        ''' than left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PltId() As System.Nullable(Of Long)
            Get
                Return Me.pltIdField
            End Get
            Set
                Me.pltIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PltIdSpecified() As Boolean
            Get
                Return Me.pltIdFieldSpecified
            End Get
            Set
                Me.pltIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable with no Specified flag: a Nothing name is always written, as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PltName() As String
            Get
                Return Me.pltNameField
            End Get
            Set
                Me.pltNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PltCityId() As System.Nullable(Of Long)
            Get
                Return Me.pltCityIdField
            End Get
            Set
                Me.pltCityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Starts False, so PltCityId stays out of the output until this is set; on reading it
        ''' becomes True whenever a PltCityId element appears, nil or not.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PltCityIdSpecified() As Boolean
            Get
                Return Me.pltCityIdFieldSpecified
            End Get
            Set
                Me.pltCityIdFieldSpecified = value
            End Set
        End Property
    End Class
    
End Namespace
