' Holds plain data records that XmlSerializer maps to and from XML, with no logic beyond storing
' values. There are six classes: four carry the read namespace path in their XmlType attribute and
' two carry the write path, which sets the XML namespace of each type. Every property reads or
' writes one private backing field. Value-typed properties are paired with a Boolean XxxSpecified
' property that XmlIgnore keeps out of the XML. The serializer checks that flag before writing the
' element and sets it when reading one. The classes share no state, and the only required order is
' to set a value and its Specified flag before serializing.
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
    ''' The debugger steps over these accessors because of DebuggerStepThrough, and
    ''' DesignerCategory("code") makes the IDE open the class as code rather than in a designer.
    ''' Every element in this class is IsNullable. Every Long or Decimal element has a Specified
    ''' twin, so value types can be omitted from the XML, while strings are always written, either
    ''' with content or as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VibInboundOrderLinesSDO
        
        ''' <summary>
        ''' Nullable(Of Long) lets an incoming xsi:nil element deserialize as Nothing instead of
        ''' failing to parse. The paired flag records separately whether the element appeared at
        ''' all.
        ''' </summary>
        Private tpsIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' This flag starts False, like every Specified field in these classes because none has an
        ''' initializer. A newly constructed instance therefore writes no TpsId element until a
        ''' caller sets TpsIdSpecified.
        ''' </summary>
        Private tpsIdFieldSpecified As Boolean
        
        Private iolInorderIdField As System.Nullable(Of Long)
        
        Private iolInorderIdFieldSpecified As Boolean
        
        Private maiIdField As System.Nullable(Of Long)
        
        Private maiIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' String fields have no Specified twin. With IsNullable true, a Nothing reference is
        ''' written as an xsi:nil element, so every string property of this class appears in the
        ''' output in some form.
        ''' </summary>
        Private maiSkuField As String
        
        Private ittDescriptionField As String
        
        Private maiUomHandlingIdField As System.Nullable(Of Long)
        
        Private maiUomHandlingIdFieldSpecified As Boolean
        
        Private uomPrDescriptionField As String
        
        Private maiUomPackingIdField As System.Nullable(Of Long)
        
        Private maiUomPackingIdFieldSpecified As Boolean
        
        Private uomScDescriptionField As String
        
        Private maiUomTrackingField As String
        
        Private maiUomInputsField As String
        
        Private maiUomOutputsField As String
        
        ''' <summary>
        ''' The factor is held as Decimal, so XmlConvert writes its exact decimal digits whatever
        ''' the current culture. For example, 0.125 goes out as "0.125" with no binary rounding and
        ''' no comma separator.
        ''' </summary>
        Private maiUomFactorField As System.Nullable(Of Decimal)
        
        Private maiUomFactorFieldSpecified As Boolean
        
        Private maiEan13Field As String
        
        Private maiEan14Field As String
        
        Private maiPackagingField As System.Nullable(Of Decimal)
        
        Private maiPackagingFieldSpecified As Boolean
        
        Private maiStateField As String
        
        Private maiDescriptionField As String
        
        Private maiWeighingField As String
        
        Private maiSerialNumberField As String
        
        Private maiLotField As String
        
        ''' <summary>
        ''' Both date values are plain strings, so the serializer passes their text through
        ''' unparsed. Any date format handling rests with the code that reads or fills these fields.
        ''' </summary>
        Private maiCreatedDateField As String
        
        Private maiExpiryDateField As String
        
        ''' <summary>
        ''' Fields 1 to 5 repeat one shape: a value, a Type, a Label, a ListId with its own
        ''' Specified flag, and a Mandatory string. Nothing in this class links a Type to its value
        ''' or enforces Mandatory.
        ''' </summary>
        Private maiField1Field As String
        
        Private maiField1TypeField As String
        
        Private maiField1LabelField As String
        
        Private maiField1ListIdField As System.Nullable(Of Long)
        
        Private maiField1ListIdFieldSpecified As Boolean
        
        Private maiField1MandatoryField As String
        
        Private maiField2Field As String
        
        Private maiField2TypeField As String
        
        Private maiField2LabelField As String
        
        Private maiField2ListIdField As System.Nullable(Of Long)
        
        Private maiField2ListIdFieldSpecified As Boolean
        
        Private maiField2MandatoryField As String
        
        Private maiField3Field As String
        
        Private maiField3TypeField As String
        
        Private maiField3LabelField As String
        
        Private maiField3ListIdField As System.Nullable(Of Long)
        
        Private maiField3ListIdFieldSpecified As Boolean
        
        Private maiField3MandatoryField As String
        
        Private maiField4Field As String
        
        Private maiField4TypeField As String
        
        Private maiField4LabelField As String
        
        Private maiField4ListIdField As System.Nullable(Of Long)
        
        Private maiField4ListIdFieldSpecified As Boolean
        
        Private maiField4MandatoryField As String
        
        Private maiField5Field As String
        
        Private maiField5TypeField As String
        
        Private maiField5LabelField As String
        
        Private maiField5ListIdField As System.Nullable(Of Long)
        
        Private maiField5ListIdFieldSpecified As Boolean
        
        Private maiField5MandatoryField As String
        
        ''' <summary>
        ''' The two quantities are separate Decimal fields with separate flags. Sending IolQty does
        ''' not send TrlQty; each needs its own Specified set to True.
        ''' </summary>
        Private iolQtyField As System.Nullable(Of Decimal)
        
        Private iolQtyFieldSpecified As Boolean
        
        Private trlQtyField As System.Nullable(Of Decimal)
        
        Private trlQtyFieldSpecified As Boolean
        
        ''' <summary>
        ''' The Default values complete the numbered groups 1 to 5 but are declared apart from them.
        ''' Their properties likewise come after the quantities near the end of the class.
        ''' </summary>
        Private maiField1DefaultField As String
        
        Private maiField2DefaultField As String
        
        Private maiField3DefaultField As String
        
        Private maiField4DefaultField As String
        
        Private maiField5DefaultField As String
        
        ''' <summary>
        ''' MaiSku2 is independent of maiSkuField, so assigning one never changes the other.
        ''' </summary>
        Private maiSku2Field As String
        
        ''' <summary>
        ''' No ElementName is given, so the element name is the property name TpsId. If
        ''' TpsIdSpecified is True and no value is set, the serializer writes &lt;TpsId
        ''' xsi:nil="true"/&gt; rather than dropping the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TpsId() As System.Nullable(Of Long)
            Get
                ' The accessors do no validation or conversion. Whatever is stored is exactly what
                ' the serializer writes, so any range rules must be applied by callers.
                Return Me.tpsIdField
            End Get
            Set
                Me.tpsIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore hides this flag from the XML, but XmlSerializer finds it through the Specified
        ''' naming rule. TpsId is written only when the flag is True. For example, TpsId = 42 with
        ''' the flag False produces no TpsId element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TpsIdSpecified() As Boolean
            Get
                Return Me.tpsIdFieldSpecified
            End Get
            Set
                ' This setter stores only the flag; assigning TpsId does not set it, so callers
                ' must set both. Clearing TpsId to Nothing while the flag stays True produces a
                ' nil element instead of no element.
                Me.tpsIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the TpsId pattern: presence in the XML is governed only by
        ''' IolInorderIdSpecified, and a nil element is produced by a Nothing value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IolInorderId() As System.Nullable(Of Long)
            Get
                Return Me.iolInorderIdField
            End Get
            Set
                Me.iolInorderIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer sets this flag True when it reads an IolInorderId element, including a
        ''' nil one. True together with a Nothing value therefore means the peer sent an explicit
        ''' nil rather than leaving the element out.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IolInorderIdSpecified() As Boolean
            Get
                Return Me.iolInorderIdFieldSpecified
            End Get
            Set
                Me.iolInorderIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' MaiId, like the other Nullable(Of Long) ids, is written as an invariant integer string.
        ''' For example, 1234567890123 is written without grouping separators.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiId() As System.Nullable(Of Long)
            Get
                Return Me.maiIdField
            End Get
            Set
                Me.maiIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiIdSpecified() As Boolean
            Get
                Return Me.maiIdFieldSpecified
            End Get
            Set
                Me.maiIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing MaiSku is written as an xsi:nil element and String.Empty as an empty element.
        ''' They read back as Nothing and "" respectively, so the two stay distinguishable.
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
        Public Property IttDescription() As String
            Get
                Return Me.ittDescriptionField
            End Get
            Set
                Me.ittDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only the id carries a Specified flag; the UomPrDescription string declared next to it
        ''' has none. Omitting the id from the XML therefore still writes the description element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiUomHandlingId() As System.Nullable(Of Long)
            Get
                Return Me.maiUomHandlingIdField
            End Get
            Set
                Me.maiUomHandlingIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiUomHandlingIdSpecified() As Boolean
            Get
                Return Me.maiUomHandlingIdFieldSpecified
            End Get
            Set
                Me.maiUomHandlingIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomPrDescription() As String
            Get
                Return Me.uomPrDescriptionField
            End Get
            Set
                Me.uomPrDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same arrangement as MaiUomHandlingId. This id is governed by MaiUomPackingIdSpecified
        ''' and is followed in declaration by the UomScDescription string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiUomPackingId() As System.Nullable(Of Long)
            Get
                Return Me.maiUomPackingIdField
            End Get
            Set
                Me.maiUomPackingIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiUomPackingIdSpecified() As Boolean
            Get
                Return Me.maiUomPackingIdFieldSpecified
            End Get
            Set
                Me.maiUomPackingIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UomScDescription() As String
            Get
                Return Me.uomScDescriptionField
            End Get
            Set
                Me.uomScDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tracking, Inputs and Outputs are free text. No set of allowed values is checked here, so
        ''' any string, including Nothing, is stored and sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiUomTracking() As String
            Get
                Return Me.maiUomTrackingField
            End Get
            Set
                Me.maiUomTrackingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiUomInputs() As String
            Get
                Return Me.maiUomInputsField
            End Get
            Set
                Me.maiUomInputsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiUomOutputs() As String
            Get
                Return Me.maiUomOutputsField
            End Get
            Set
                Me.maiUomOutputsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A factor of 12.5 is written as "12.5" only when MaiUomFactorSpecified is True. With the
        ''' flag False, the value stays in memory but the element is left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiUomFactor() As System.Nullable(Of Decimal)
            Get
                Return Me.maiUomFactorField
            End Get
            Set
                Me.maiUomFactorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' When an incoming message lacks MaiUomFactor, this flag stays False and the factor stays
        ''' Nothing. Callers can test either one, but only the flag tells an explicit nil apart from
        ''' an absent element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiUomFactorSpecified() As Boolean
            Get
                Return Me.maiUomFactorFieldSpecified
            End Get
            Set
                Me.maiUomFactorFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiEan13() As String
            Get
                Return Me.maiEan13Field
            End Get
            Set
                Me.maiEan13Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiEan14() As String
            Get
                Return Me.maiEan14Field
            End Get
            Set
                Me.maiEan14Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' MaiPackaging is a Decimal with its own flag, independent of MaiUomFactor. Setting one
        ''' quantity-like value never makes the other appear in the XML.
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
        
        ''' <summary>
        ''' MaiState is an unconstrained string; no list of states is enforced by the serializer or
        ''' by this setter.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiState() As String
            Get
                Return Me.maiStateField
            End Get
            Set
                Me.maiStateField = value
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
        
        ''' <summary>
        ''' Weighing, SerialNumber and Lot are plain strings with IsNullable, so each is written as
        ''' a nil element when unset and never omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiWeighing() As String
            Get
                Return Me.maiWeighingField
            End Get
            Set
                Me.maiWeighingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSerialNumber() As String
            Get
                Return Me.maiSerialNumberField
            End Get
            Set
                Me.maiSerialNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiLot() As String
            Get
                Return Me.maiLotField
            End Get
            Set
                Me.maiLotField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The creation date is typed as String, so a value such as an ISO timestamp or any other
        ''' text round-trips unchanged without conversion to DateTime.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiCreatedDate() As String
            Get
                Return Me.maiCreatedDateField
            End Get
            Set
                Me.maiCreatedDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiExpiryDate() As String
            Get
                Return Me.maiExpiryDateField
            End Get
            Set
                Me.maiExpiryDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Start of group 1. Its Type, Label, ListId, Mandatory and, further down, Default members
        ''' belong together by name only; the class holds each as a separate field.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField1() As String
            Get
                Return Me.maiField1Field
            End Get
            Set
                Me.maiField1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField1Type() As String
            Get
                Return Me.maiField1TypeField
            End Get
            Set
                Me.maiField1TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField1Label() As String
            Get
                Return Me.maiField1LabelField
            End Get
            Set
                Me.maiField1LabelField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The list id of group 1 is the only numeric member in the group, so it alone has a
        ''' Specified flag. Leaving the flag False drops just this element while the group's strings
        ''' are still written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField1ListId() As System.Nullable(Of Long)
            Get
                Return Me.maiField1ListIdField
            End Get
            Set
                Me.maiField1ListIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each group's ListId has its own flag, so group 1 can send a list id while groups 2 to 5
        ''' omit theirs.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiField1ListIdSpecified() As Boolean
            Get
                Return Me.maiField1ListIdFieldSpecified
            End Get
            Set
                Me.maiField1ListIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Mandatory is held as text, not Boolean, so the serializer accepts any string here and
        ''' this class does not interpret it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField1Mandatory() As String
            Get
                Return Me.maiField1MandatoryField
            End Get
            Set
                Me.maiField1MandatoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Group 2 mirrors group 1 member for member. The groups share no storage, so changing one
        ''' group's values leaves the others untouched.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField2() As String
            Get
                Return Me.maiField2Field
            End Get
            Set
                Me.maiField2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField2Type() As String
            Get
                Return Me.maiField2TypeField
            End Get
            Set
                Me.maiField2TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField2Label() As String
            Get
                Return Me.maiField2LabelField
            End Get
            Set
                Me.maiField2LabelField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField2ListId() As System.Nullable(Of Long)
            Get
                Return Me.maiField2ListIdField
            End Get
            Set
                Me.maiField2ListIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set by the serializer when a MaiField2ListId element is read. It stays False for
        ''' messages that leave the element out.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiField2ListIdSpecified() As Boolean
            Get
                Return Me.maiField2ListIdFieldSpecified
            End Get
            Set
                Me.maiField2ListIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField2Mandatory() As String
            Get
                Return Me.maiField2MandatoryField
            End Get
            Set
                Me.maiField2MandatoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Group 3 follows the same five-member shape as groups 1 and 2, with its Default further
        ''' down the class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField3() As String
            Get
                Return Me.maiField3Field
            End Get
            Set
                Me.maiField3Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField3Type() As String
            Get
                Return Me.maiField3TypeField
            End Get
            Set
                Me.maiField3TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField3Label() As String
            Get
                Return Me.maiField3LabelField
            End Get
            Set
                Me.maiField3LabelField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField3ListId() As System.Nullable(Of Long)
            Get
                Return Me.maiField3ListIdField
            End Get
            Set
                Me.maiField3ListIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiField3ListIdSpecified() As Boolean
            Get
                Return Me.maiField3ListIdFieldSpecified
            End Get
            Set
                Me.maiField3ListIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField3Mandatory() As String
            Get
                Return Me.maiField3MandatoryField
            End Get
            Set
                Me.maiField3MandatoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Group 4 follows the same shape; its ListId presence is controlled by
        ''' MaiField4ListIdSpecified alone.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField4() As String
            Get
                Return Me.maiField4Field
            End Get
            Set
                Me.maiField4Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField4Type() As String
            Get
                Return Me.maiField4TypeField
            End Get
            Set
                Me.maiField4TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField4Label() As String
            Get
                Return Me.maiField4LabelField
            End Get
            Set
                Me.maiField4LabelField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField4ListId() As System.Nullable(Of Long)
            Get
                Return Me.maiField4ListIdField
            End Get
            Set
                Me.maiField4ListIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiField4ListIdSpecified() As Boolean
            Get
                Return Me.maiField4ListIdFieldSpecified
            End Get
            Set
                Me.maiField4ListIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField4Mandatory() As String
            Get
                Return Me.maiField4MandatoryField
            End Get
            Set
                Me.maiField4MandatoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Group 5 is the last numbered group. Adding a sixth group would need new fields,
        ''' properties and, for the list id, a Specified pair in the same pattern.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField5() As String
            Get
                Return Me.maiField5Field
            End Get
            Set
                Me.maiField5Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField5Type() As String
            Get
                Return Me.maiField5TypeField
            End Get
            Set
                Me.maiField5TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField5Label() As String
            Get
                Return Me.maiField5LabelField
            End Get
            Set
                Me.maiField5LabelField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField5ListId() As System.Nullable(Of Long)
            Get
                Return Me.maiField5ListIdField
            End Get
            Set
                Me.maiField5ListIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaiField5ListIdSpecified() As Boolean
            Get
                Return Me.maiField5ListIdFieldSpecified
            End Get
            Set
                Me.maiField5ListIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField5Mandatory() As String
            Get
                Return Me.maiField5MandatoryField
            End Get
            Set
                Me.maiField5MandatoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IolQty is written only when IolQtySpecified is True. For example, IolQty = 5 with the
        ''' flag True produces an IolQty element with text 5, and with the flag False no element.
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
        
        ''' <summary>
        ''' TrlQty is independent of IolQty. No relation between the two quantities is checked, so a
        ''' TrlQty of 8 beside an IolQty of 5 is stored and sent as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TrlQty() As System.Nullable(Of Decimal)
            Get
                Return Me.trlQtyField
            End Get
            Set
                Me.trlQtyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TrlQtySpecified() As Boolean
            Get
                Return Me.trlQtyFieldSpecified
            End Get
            Set
                Me.trlQtyFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer writes elements in member declaration order, so the Default elements
        ''' follow TrlQty in the output. Moving these properties next to their groups would change
        ''' the element sequence that peers see.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField1Default() As String
            Get
                Return Me.maiField1DefaultField
            End Get
            Set
                Me.maiField1DefaultField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField2Default() As String
            Get
                Return Me.maiField2DefaultField
            End Get
            Set
                Me.maiField2DefaultField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField3Default() As String
            Get
                Return Me.maiField3DefaultField
            End Get
            Set
                Me.maiField3DefaultField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField4Default() As String
            Get
                Return Me.maiField4DefaultField
            End Get
            Set
                Me.maiField4DefaultField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiField5Default() As String
            Get
                Return Me.maiField5DefaultField
            End Get
            Set
                Me.maiField5DefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MaiSku2 is declared last, so its element is the final one written for this type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MaiSku2() As String
            Get
                Return Me.maiSku2Field
            End Get
            Set
                Me.maiSku2Field = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Uses the write namespace and, unlike the read classes, holds its id as a plain Long and
    ''' mixes element rules. UsrId and UsrName carry no XmlElement attribute and so follow the
    ''' serializer defaults, while the other two strings are IsNullable.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/write/common/")>  _
    Public Class TscUsersVOSDO
        
        ''' <summary>
        ''' A plain Long cannot be Nothing, so absence can only be expressed through
        ''' usrIdFieldSpecified. Without the flag, an id of 0 and a missing id look the same.
        ''' </summary>
        Private usrIdField As Long
        
        Private usrIdFieldSpecified As Boolean
        
        Private usrNameField As String
        
        Private usrPasswordField As String
        
        Private usrDescriptionField As String
        
        ''' <summary>
        ''' Written only when UsrIdSpecified is True. UsrId = 7 with the flag False sends no UsrId
        ''' element, and a message without the element leaves UsrId at its default of 0.
        ''' </summary>
        Public Property UsrId() As Long
            Get
                Return Me.usrIdField
            End Get
            Set
                Me.usrIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' For a plain Long, this flag is the only way to omit the element; there is no Nothing
        ''' value to fall back on.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UsrIdSpecified() As Boolean
            Get
                Return Me.usrIdFieldSpecified
            End Get
            Set
                Me.usrIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Without IsNullable, a Nothing UsrName omits the element entirely rather than writing
        ''' xsi:nil, while String.Empty writes an empty element.
        ''' </summary>
        Public Property UsrName() As String
            Get
                Return Me.usrNameField
            End Get
            Set
                Me.usrNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike UsrName, a Nothing value here is written as an xsi:nil element, so the element is
        ''' always present in the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UsrPassword() As String
            Get
                Return Me.usrPasswordField
            End Get
            Set
                Me.usrPasswordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shares the IsNullable rule of UsrPassword. A Nothing description is sent as nil rather
        ''' than omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UsrDescription() As String
            Get
                Return Me.usrDescriptionField
            End Get
            Set
                Me.usrDescriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A small read-namespace record of an id and a name, following the same
    ''' nullable-plus-Specified pattern as the larger read classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TmtCitiesVLSDO
        
        ''' <summary>
        ''' A Nothing citIdField with the flag True is sent as nil, and with the flag False it is
        ''' left out.
        ''' </summary>
        Private citIdField As System.Nullable(Of Long)
        
        Private citIdFieldSpecified As Boolean
        
        Private citNameField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CitId() As System.Nullable(Of Long)
            Get
                Return Me.citIdField
            End Get
            Set
                Me.citIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer sets this flag when a CitId element is read, so it tells a received nil
        ''' apart from a missing element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CitIdSpecified() As Boolean
            Get
                Return Me.citIdFieldSpecified
            End Get
            Set
                Me.citIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' CitName has no Specified twin and is IsNullable, so it is always written, as nil when
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CitName() As String
            Get
                Return Me.citNameField
            End Get
            Set
                Me.citNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A write-namespace type in which no element uses IsNullable. A Nothing string is therefore
    ''' omitted, and only TttId relies on a Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/write/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TmtTaskTypesVOSDO
        
        ''' <summary>
        ''' The id is a plain Long, so it defaults to 0 and can only be left out of the XML through
        ''' tttIdFieldSpecified.
        ''' </summary>
        Private tttIdField As Long
        
        Private tttIdFieldSpecified As Boolean
        
        Private tttCodeField As String
        
        Private tttNameField As String
        
        Private tttStateField As String
        
        ''' <summary>
        ''' TttId = 3 is written as 3 only when TttIdSpecified is True. A message without the
        ''' element leaves TttId at 0 with the flag False.
        ''' </summary>
        Public Property TttId() As Long
            Get
                Return Me.tttIdField
            End Get
            Set
                Me.tttIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TttIdSpecified() As Boolean
            Get
                Return Me.tttIdFieldSpecified
            End Get
            Set
                Me.tttIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no XmlElement attribute, a Nothing code produces no element at all, while an empty
        ''' string produces an empty element.
        ''' </summary>
        Public Property TttCode() As String
            Get
                Return Me.tttCodeField
            End Get
            Set
                Me.tttCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TttName follows the same default rule as TttCode: omitted when Nothing and never written
        ''' as nil.
        ''' </summary>
        Public Property TttName() As String
            Get
                Return Me.tttNameField
            End Get
            Set
                Me.tttNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TttState is free text handled like the other strings of this type. No state values are
        ''' checked.
        ''' </summary>
        Public Property TttState() As String
            Get
                Return Me.tttStateField
            End Get
            Set
                Me.tttStateField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A read-namespace record in which every element is IsNullable. It has two Long members and
    ''' two Decimal members, each with its own Specified flag.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VobPickingTasklinesVo1SDO
        
        Private tplIdField As System.Nullable(Of Long)
        
        Private tplIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' The sequence is stored as data only. Neither the serializer nor this class orders
        ''' records by it, so any sorting rests with callers.
        ''' </summary>
        Private tplSequenceField As System.Nullable(Of Long)
        
        Private tplSequenceFieldSpecified As Boolean
        
        Private lpnCodeField As String
        
        Private maiSkuField As String
        
        Private maiDescriptionField As String
        
        ''' <summary>
        ''' The quantity and the selected quantity have separate fields and flags, and no relation
        ''' between them is checked. TplQty 10 with TplQtySelected 4 is stored and sent exactly as
        ''' given.
        ''' </summary>
        Private tplQtyField As System.Nullable(Of Decimal)
        
        Private tplQtyFieldSpecified As Boolean
        
        Private tplQtySelectedField As System.Nullable(Of Decimal)
        
        Private tplQtySelectedFieldSpecified As Boolean
        
        Private tplLocationField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TplId() As System.Nullable(Of Long)
            Get
                Return Me.tplIdField
            End Get
            Set
                Me.tplIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TplIdSpecified() As Boolean
            Get
                Return Me.tplIdFieldSpecified
            End Get
            Set
                Me.tplIdFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TplSequence() As System.Nullable(Of Long)
            Get
                Return Me.tplSequenceField
            End Get
            Set
                Me.tplSequenceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TplSequenceSpecified() As Boolean
            Get
                Return Me.tplSequenceFieldSpecified
            End Get
            Set
                Me.tplSequenceFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' LpnCode is a nullable string, so it is always written, as an xsi:nil element when
        ''' Nothing.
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
        
        ''' <summary>
        ''' TplQty goes out only when TplQtySpecified is True. For example, 2.75 is written as
        ''' "2.75" in invariant form.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TplQty() As System.Nullable(Of Decimal)
            Get
                Return Me.tplQtyField
            End Get
            Set
                Me.tplQtyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TplQtySpecified() As Boolean
            Get
                Return Me.tplQtyFieldSpecified
            End Get
            Set
                Me.tplQtyFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting TplQtySelected leaves TplQty and its flag unchanged. Each quantity must be
        ''' flagged on its own to appear in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TplQtySelected() As System.Nullable(Of Decimal)
            Get
                Return Me.tplQtySelectedField
            End Get
            Set
                Me.tplQtySelectedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TplQtySelectedSpecified() As Boolean
            Get
                Return Me.tplQtySelectedFieldSpecified
            End Get
            Set
                Me.tplQtySelectedFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The location is a string here, with no numeric id or Specified flag, so it is always
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TplLocation() As String
            Get
                Return Me.tplLocationField
            End Get
            Set
                Me.tplLocationField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A read-namespace record with four Nullable(Of Long) ids, one Decimal and several strings.
    ''' Each numeric member has its own Specified flag, and every element is IsNullable.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="/com/sw/view/read/common/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VinLpnsVo6SDO
        
        ''' <summary>
        ''' Each id field is Nullable(Of Long) paired with a flag. Ids can therefore be sent as a
        ''' value, sent as nil, or left out, independently of one another.
        ''' </summary>
        Private lpnIdField As System.Nullable(Of Long)
        
        Private lpnIdFieldSpecified As Boolean
        
        Private lpnOwnerIdField As System.Nullable(Of Long)
        
        Private lpnOwnerIdFieldSpecified As Boolean
        
        Private lpnDepotIdField As System.Nullable(Of Long)
        
        Private lpnDepotIdFieldSpecified As Boolean
        
        Private lpnCodeField As String
        
        Private lpsDescriptionField As String
        
        Private lpnLocationField As String
        
        Private lpnInterfaceField As String
        
        ''' <summary>
        ''' LpnChilds is a Decimal rather than an integer type, so fractional values such as 1.5 are
        ''' accepted and written unchanged.
        ''' </summary>
        Private lpnChildsField As System.Nullable(Of Decimal)
        
        Private lpnChildsFieldSpecified As Boolean
        
        ''' <summary>
        ''' The numeric location id is held apart from the LpnLocation string. Setting one never
        ''' updates the other, and only the id has a Specified flag.
        ''' </summary>
        Private lpnLocationIdField As System.Nullable(Of Long)
        
        Private lpnLocationIdFieldSpecified As Boolean
        
        Private lpnLocationTypeField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnId() As System.Nullable(Of Long)
            Get
                Return Me.lpnIdField
            End Get
            Set
                Me.lpnIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpnIdSpecified() As Boolean
            Get
                Return Me.lpnIdFieldSpecified
            End Get
            Set
                Me.lpnIdFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' LpnOwnerId is written only when LpnOwnerIdSpecified is True, regardless of whether a
        ''' value is set.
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
        ''' LpnDepotId follows the same rule, under its own flag LpnDepotIdSpecified.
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
        Public Property LpsDescription() As String
            Get
                Return Me.lpsDescriptionField
            End Get
            Set
                Me.lpsDescriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LpnLocation() As String
            Get
                Return Me.lpnLocationField
            End Get
            Set
                Me.lpnLocationField = value
            End Set
        End Property
        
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
        ''' A Nothing LpnChilds with LpnChildsSpecified True produces &lt;LpnChilds
        ''' xsi:nil="true"/&gt;, while the flag False omits the element.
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
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LpnChildsSpecified() As Boolean
            Get
                Return Me.lpnChildsFieldSpecified
            End Get
            Set
                Me.lpnChildsFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer sets LpnLocationIdSpecified True whenever this element is read, even as
        ''' nil.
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
        
        ''' <summary>
        ''' LpnLocationType is the last string element of this class. As an IsNullable string, it is
        ''' always present in the output.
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
    End Class
End Namespace
