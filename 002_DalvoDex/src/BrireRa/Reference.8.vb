' Plain data holders that the .NET XmlSerializer turns into XML elements and reads back. No member
' computes anything: each public property reads or writes one private field. Three classes use the
' write-side XML type namespace and two use the read-side one. Most value-typed properties have a
' Boolean companion named after them plus "Specified", kept out of the XML by XmlIgnore. The
' serializer checks that flag before writing the element and sets it when it reads one, so a
' caller must set both the value and its flag for the value to be sent.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrireRa

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' DesignerCategory("code") makes the IDE open the class as code rather than in a component
    ''' designer. XmlType puts the type in the write-side namespace, which it shares with
    ''' TmtItemlistValuesVOSDO, TmtCasesVOSDO and TobPalletTasksVOSDO. The class carries one line
    ''' with Pcl-prefixed ids, weight, unit id, audit stamps, version and deleted marker, plus a
    ''' separate LpnId and LpnCode.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/")> _
    Public Class TobPackingOrderlinesVOSDO

        ''' <summary>
        ''' A Long starts at 0, so only pclIdFieldSpecified separates an id that was never set from
        ''' a real id of 0 in the XML.
        ''' </summary>
        Private pclIdField As Long

        ''' <summary>
        ''' This flag is False on a new instance, so no PclId element is written until a caller sets
        ''' it to True. The serializer turns it True when it reads XML that contains the element.
        ''' </summary>
        Private pclIdFieldSpecified As Boolean

        ''' <summary>
        ''' If PclPackingId is set to 42 but this field's flag stays False, the output has no
        ''' PclPackingId element at all. The receiver then sees the value as absent, not as 42.
        ''' </summary>
        Private pclPackingIdField As Long

        Private pclPackingIdFieldSpecified As Boolean

        ''' <summary>
        ''' This id is separate from lpnIdField further down, and each has its own flag. Nothing in
        ''' the class keeps the two equal, so a caller that means them to match must set both values
        ''' and both flags.
        ''' </summary>
        Private pclLpnIdField As Long

        Private pclLpnIdFieldSpecified As Boolean

        ''' <summary>
        ''' This field follows the same pattern as the other Long ids: 0 until assigned, and written
        ''' only while its flag is True.
        ''' </summary>
        Private pclCaseIdField As Long

        Private pclCaseIdFieldSpecified As Boolean

        ''' <summary>
        ''' Being Nullable gives this field three outcomes. With the flag False, no element is
        ''' written. With the flag True and Nothing, an element marked xsi:nil="true" is written.
        ''' With the flag True and 12.5, the element holds 12.5.
        ''' </summary>
        Private pclWeightField As System.Nullable(Of Decimal)

        Private pclWeightFieldSpecified As Boolean

        ''' <summary>
        ''' This field has the same three outcomes as pclWeightField, only with a Long. A unit id of
        ''' Nothing with the flag True is still sent, as a nil element.
        ''' </summary>
        Private pclUomIdField As System.Nullable(Of Long)

        Private pclUomIdFieldSpecified As Boolean

        ''' <summary>
        ''' This string has no flag and no IsNullable. Nothing means the element is left out, while
        ''' "" writes an empty element, so the two reach the receiver differently.
        ''' </summary>
        Private pclCreatedByField As String

        ''' <summary>
        ''' A plain Date cannot be Nothing; it defaults to Date.MinValue. Leaving the flag False is
        ''' therefore the only way to keep an unset creation time out of the XML.
        ''' </summary>
        Private pclCreatedOnField As Date

        Private pclCreatedOnFieldSpecified As Boolean

        ''' <summary>
        ''' This field works like pclCreatedByField: Nothing is omitted and an empty string is sent
        ''' as an empty element.
        ''' </summary>
        Private pclModifiedByField As String

        ''' <summary>
        ''' This field works like pclCreatedOnField. Setting the date without also setting
        ''' PclModifiedOnSpecified to True sends nothing.
        ''' </summary>
        Private pclModifiedOnField As Date

        Private pclModifiedOnFieldSpecified As Boolean

        ''' <summary>
        ''' The version number is a Long with its own flag. The class never changes it by itself, so
        ''' any increment must come from the caller or the other side.
        ''' </summary>
        Private pclVersionField As Long

        Private pclVersionFieldSpecified As Boolean

        ''' <summary>
        ''' This is a string with no IsNullable, so Nothing produces no element. The class does not
        ''' restrict which strings it may hold.
        ''' </summary>
        Private pclDeletedField As String

        ''' <summary>
        ''' This id has no Pcl prefix and is independent of pclLpnIdField. It defaults to 0 and is
        ''' sent only while LpnIdSpecified is True.
        ''' </summary>
        Private lpnIdField As Long

        Private lpnIdFieldSpecified As Boolean

        ''' <summary>
        ''' Unlike LpnCode in VinLpnOutboundOrdersVo1SDO, this code carries no IsNullable. Here
        ''' Nothing drops the element instead of writing nil.
        ''' </summary>
        Private lpnCodeField As String

        ''' <summary>
        ''' There is no XmlElement name override, so the element name is the property name PclId.
        ''' </summary>
        Public Property PclId() As Long
            Get
                Return Me.pclIdField
            End Get
            Set
                Me.pclIdField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it by the
        ''' name pattern "property name + Specified", so renaming either half of the pair silently
        ''' breaks the link.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PclIdSpecified() As Boolean
            Get
                Return Me.pclIdFieldSpecified
            End Get
            Set
                Me.pclIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The getter and setter do no checks, so negative or zero ids pass through unchanged.
        ''' </summary>
        Public Property PclPackingId() As Long
            Get
                Return Me.pclPackingIdField
            End Get
            Set
                Me.pclPackingIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PclPackingIdSpecified() As Boolean
            Get
                Return Me.pclPackingIdFieldSpecified
            End Get
            Set
                Me.pclPackingIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' This property feeds the PclLpnId element. LpnId further down is a different element,
        ''' even though both name an LPN id.
        ''' </summary>
        Public Property PclLpnId() As Long
            Get
                Return Me.pclLpnIdField
            End Get
            Set
                Me.pclLpnIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PclLpnIdSpecified() As Boolean
            Get
                Return Me.pclLpnIdFieldSpecified
            End Get
            Set
                Me.pclLpnIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' This value is written only together with PclCaseIdSpecified = True. Otherwise the case
        ''' id never leaves the object.
        ''' </summary>
        Public Property PclCaseId() As Long
            Get
                Return Me.pclCaseIdField
            End Get
            Set
                Me.pclCaseIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PclCaseIdSpecified() As Boolean
            Get
                Return Me.pclCaseIdFieldSpecified
            End Get
            Set
                Me.pclCaseIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=true is what makes a Nothing weight come out as a nil element rather than
        ''' disappear, as long as PclWeightSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property PclWeight() As System.Nullable(Of Decimal)
            Get
                Return Me.pclWeightField
            End Get
            Set
                Me.pclWeightField = value
            End Set
        End Property

        ''' <summary>
        ''' On reading, the serializer sets this flag when a PclWeight element is present. Code that
        ''' checks only PclWeight.HasValue cannot tell a missing element from a nil one; this flag
        ''' can.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PclWeightSpecified() As Boolean
            Get
                Return Me.pclWeightFieldSpecified
            End Get
            Set
                Me.pclWeightFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The same nil handling as PclWeight applies here to the unit id.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property PclUomId() As System.Nullable(Of Long)
            Get
                Return Me.pclUomIdField
            End Get
            Set
                Me.pclUomIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PclUomIdSpecified() As Boolean
            Get
                Return Me.pclUomIdFieldSpecified
            End Get
            Set
                Me.pclUomIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' There is no Specified companion, so the only way to omit this element is to leave the
        ''' value Nothing.
        ''' </summary>
        Public Property PclCreatedBy() As String
            Get
                Return Me.pclCreatedByField
            End Get
            Set
                Me.pclCreatedByField = value
            End Set
        End Property

        ''' <summary>
        ''' A caller that copies this value from elsewhere must also set PclCreatedOnSpecified.
        ''' Otherwise the copied date is dropped on serialization.
        ''' </summary>
        Public Property PclCreatedOn() As Date
            Get
                Return Me.pclCreatedOnField
            End Get
            Set
                Me.pclCreatedOnField = value
            End Set
        End Property

        ''' <summary>
        ''' Reading XML without a PclCreatedOn element leaves this False and the date at
        ''' Date.MinValue. Check this flag before trusting the date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PclCreatedOnSpecified() As Boolean
            Get
                Return Me.pclCreatedOnFieldSpecified
            End Get
            Set
                Me.pclCreatedOnFieldSpecified = value
            End Set
        End Property

        Public Property PclModifiedBy() As String
            Get
                Return Me.pclModifiedByField
            End Get
            Set
                Me.pclModifiedByField = value
            End Set
        End Property

        ''' <summary>
        ''' The modified stamp is not updated automatically when other properties change. It holds
        ''' whatever was last assigned or read.
        ''' </summary>
        Public Property PclModifiedOn() As Date
            Get
                Return Me.pclModifiedOnField
            End Get
            Set
                Me.pclModifiedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PclModifiedOnSpecified() As Boolean
            Get
                Return Me.pclModifiedOnFieldSpecified
            End Get
            Set
                Me.pclModifiedOnFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' This is passed through unchanged. The class does no comparison or increment of its own
        ''' on this value.
        ''' </summary>
        Public Property PclVersion() As Long
            Get
                Return Me.pclVersionField
            End Get
            Set
                Me.pclVersionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PclVersionSpecified() As Boolean
            Get
                Return Me.pclVersionFieldSpecified
            End Get
            Set
                Me.pclVersionFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' This property is a plain string with no validation. Any value, including Nothing or "",
        ''' is stored as given.
        ''' </summary>
        Public Property PclDeleted() As String
            Get
                Return Me.pclDeletedField
            End Get
            Set
                Me.pclDeletedField = value
            End Set
        End Property

        ''' <summary>
        ''' The LpnId element is written under its own name, separate from PclLpnId. Both may appear
        ''' in one message with different numbers.
        ''' </summary>
        Public Property LpnId() As Long
            Get
                Return Me.lpnIdField
            End Get
            Set
                Me.lpnIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property LpnIdSpecified() As Boolean
            Get
                Return Me.lpnIdFieldSpecified
            End Get
            Set
                Me.lpnIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' This is stored as given. A Nothing code is left out of the XML rather than sent as nil.
        ''' </summary>
        Public Property LpnCode() As String
            Get
                Return Me.lpnCodeField
            End Get
            Set
                Me.lpnCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class shares the attribute set and write-side namespace with TobPackingOrderlinesVOSDO.
    ''' It holds an Ilv-prefixed record: id, list id, code, description, audit stamps, version,
    ''' deleted marker and an optional sequence.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/")> _
    Public Class TmtItemlistValuesVOSDO

        ''' <summary>
        ''' A Long with the Specified pattern: 0 until assigned, and written only when
        ''' IlvIdSpecified is True.
        ''' </summary>
        Private ilvIdField As Long

        Private ilvIdFieldSpecified As Boolean

        ''' <summary>
        ''' This field is independent of ilvIdField. Setting one id does not fill or flag the other.
        ''' </summary>
        Private ilvListIdField As Long

        Private ilvListIdFieldSpecified As Boolean

        ''' <summary>
        ''' There is no flag, so Nothing omits the element and "" sends an empty one.
        ''' </summary>
        Private ilvCodeField As String

        ''' <summary>
        ''' This field follows the same string rules as ilvCodeField. The two strings are not
        ''' checked against each other.
        ''' </summary>
        Private ilvDescriptionField As String

        Private ilvCreatedByField As String

        ''' <summary>
        ''' A plain Date, starting at Date.MinValue. Its flag decides whether that default would be
        ''' sent.
        ''' </summary>
        Private ilvCreatedOnField As Date

        Private ilvCreatedOnFieldSpecified As Boolean

        Private ilvModifiedByField As String

        Private ilvModifiedOnField As Date

        Private ilvModifiedOnFieldSpecified As Boolean

        ''' <summary>
        ''' This field has the same version handling as the other write-side classes: stored and
        ''' passed on without change.
        ''' </summary>
        Private ilvVersionField As Long

        Private ilvVersionFieldSpecified As Boolean

        Private ilvDeletedField As String

        ''' <summary>
        ''' This is the only Nullable field in the class. Together with its flag it gives three
        ''' outcomes: omitted, nil, or a number such as 3.
        ''' </summary>
        Private ilvSequenceField As System.Nullable(Of Long)

        Private ilvSequenceFieldSpecified As Boolean

        ''' <summary>
        ''' The element name defaults to IlvId because no name override is given.
        ''' </summary>
        Public Property IlvId() As Long
            Get
                Return Me.ilvIdField
            End Get
            Set
                Me.ilvIdField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML, while the serializer still pairs it with IlvId
        ''' by name.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IlvIdSpecified() As Boolean
            Get
                Return Me.ilvIdFieldSpecified
            End Get
            Set
                Me.ilvIdFieldSpecified = value
            End Set
        End Property

        Public Property IlvListId() As Long
            Get
                Return Me.ilvListIdField
            End Get
            Set
                Me.ilvListIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IlvListIdSpecified() As Boolean
            Get
                Return Me.ilvListIdFieldSpecified
            End Get
            Set
                Me.ilvListIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' This property has no IsNullable, unlike IlvSequence below, so a Nothing code disappears
        ''' from the output.
        ''' </summary>
        Public Property IlvCode() As String
            Get
                Return Me.ilvCodeField
            End Get
            Set
                Me.ilvCodeField = value
            End Set
        End Property

        Public Property IlvDescription() As String
            Get
                Return Me.ilvDescriptionField
            End Get
            Set
                Me.ilvDescriptionField = value
            End Set
        End Property

        Public Property IlvCreatedBy() As String
            Get
                Return Me.ilvCreatedByField
            End Get
            Set
                Me.ilvCreatedByField = value
            End Set
        End Property

        Public Property IlvCreatedOn() As Date
            Get
                Return Me.ilvCreatedOnField
            End Get
            Set
                Me.ilvCreatedOnField = value
            End Set
        End Property

        ''' <summary>
        ''' Check this flag after reading. IlvCreatedOn alone shows Date.MinValue both when the
        ''' element was missing and when it held that very value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IlvCreatedOnSpecified() As Boolean
            Get
                Return Me.ilvCreatedOnFieldSpecified
            End Get
            Set
                Me.ilvCreatedOnFieldSpecified = value
            End Set
        End Property

        Public Property IlvModifiedBy() As String
            Get
                Return Me.ilvModifiedByField
            End Get
            Set
                Me.ilvModifiedByField = value
            End Set
        End Property

        Public Property IlvModifiedOn() As Date
            Get
                Return Me.ilvModifiedOnField
            End Get
            Set
                Me.ilvModifiedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IlvModifiedOnSpecified() As Boolean
            Get
                Return Me.ilvModifiedOnFieldSpecified
            End Get
            Set
                Me.ilvModifiedOnFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The property does not validate its value, so any Long, including negative numbers, is
        ''' accepted.
        ''' </summary>
        Public Property IlvVersion() As Long
            Get
                Return Me.ilvVersionField
            End Get
            Set
                Me.ilvVersionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IlvVersionSpecified() As Boolean
            Get
                Return Me.ilvVersionFieldSpecified
            End Get
            Set
                Me.ilvVersionFieldSpecified = value
            End Set
        End Property

        Public Property IlvDeleted() As String
            Get
                Return Me.ilvDeletedField
            End Get
            Set
                Me.ilvDeletedField = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=true together with the Nullable type lets a sequence be sent as nil when
        ''' IlvSequenceSpecified is True and the value is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property IlvSequence() As System.Nullable(Of Long)
            Get
                Return Me.ilvSequenceField
            End Get
            Set
                Me.ilvSequenceField = value
            End Set
        End Property

        ''' <summary>
        ''' This flag is False by default, so a sequence of 5 set without it is not sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IlvSequenceSpecified() As Boolean
            Get
                Return Me.ilvSequenceFieldSpecified
            End Get
            Set
                Me.ilvSequenceFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class is a write-side Cse record with code, description, type, three measurements, a
    ''' unit id and a volume. It has no audit, version or deleted members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/")> _
    Public Class TmtCasesVOSDO

        Private cseIdField As Long

        Private cseIdFieldSpecified As Boolean

        ''' <summary>
        ''' There is no flag and no IsNullable, so Nothing omits the element.
        ''' </summary>
        Private cseCodeField As String

        Private cseDescriptionField As String

        ''' <summary>
        ''' This string is declared IsNullable below, so Nothing is sent as nil, unlike cseCodeField
        ''' and cseDescriptionField, which are omitted.
        ''' </summary>
        Private cseTypeField As String

        ''' <summary>
        ''' Width, height and depth are each stored on their own. Nothing in the class checks that
        ''' they are positive or present together.
        ''' </summary>
        Private cseWidthField As System.Nullable(Of Decimal)

        Private cseWidthFieldSpecified As Boolean

        Private cseHeightField As System.Nullable(Of Decimal)

        Private cseHeightFieldSpecified As Boolean

        ''' <summary>
        ''' This field has the same nullable handling as width and height, each with its own flag.
        ''' </summary>
        Private cseDepthField As System.Nullable(Of Decimal)

        Private cseDepthFieldSpecified As Boolean

        ''' <summary>
        ''' The unit id is separate from the measurements, and the class does not convert between
        ''' units.
        ''' </summary>
        Private cseUomIdField As System.Nullable(Of Long)

        Private cseUomIdFieldSpecified As Boolean

        ''' <summary>
        ''' Volume is a stored value, not a computed one. Width 2, height 3 and depth 4 leave
        ''' CseVolume untouched rather than setting it to 24, so the numbers can disagree.
        ''' </summary>
        Private cseVolumeField As System.Nullable(Of Decimal)

        Private cseVolumeFieldSpecified As Boolean

        ''' <summary>
        ''' The element name defaults to CseId, and it is written only with CseIdSpecified True.
        ''' </summary>
        Public Property CseId() As Long
            Get
                Return Me.cseIdField
            End Get
            Set
                Me.cseIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CseIdSpecified() As Boolean
            Get
                Return Me.cseIdFieldSpecified
            End Get
            Set
                Me.cseIdFieldSpecified = value
            End Set
        End Property

        Public Property CseCode() As String
            Get
                Return Me.cseCodeField
            End Get
            Set
                Me.cseCodeField = value
            End Set
        End Property

        Public Property CseDescription() As String
            Get
                Return Me.cseDescriptionField
            End Get
            Set
                Me.cseDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable on a string with no flag means this element is always written: as text when
        ''' set and as nil when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property CseType() As String
            Get
                Return Me.cseTypeField
            End Get
            Set
                Me.cseTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' A width is sent only when CseWidthSpecified is True. Then Nothing becomes nil and 1.5
        ''' becomes the text 1.5.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property CseWidth() As System.Nullable(Of Decimal)
            Get
                Return Me.cseWidthField
            End Get
            Set
                Me.cseWidthField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CseWidthSpecified() As Boolean
            Get
                Return Me.cseWidthFieldSpecified
            End Get
            Set
                Me.cseWidthFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property CseHeight() As System.Nullable(Of Decimal)
            Get
                Return Me.cseHeightField
            End Get
            Set
                Me.cseHeightField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CseHeightSpecified() As Boolean
            Get
                Return Me.cseHeightFieldSpecified
            End Get
            Set
                Me.cseHeightFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property CseDepth() As System.Nullable(Of Decimal)
            Get
                Return Me.cseDepthField
            End Get
            Set
                Me.cseDepthField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CseDepthSpecified() As Boolean
            Get
                Return Me.cseDepthFieldSpecified
            End Get
            Set
                Me.cseDepthFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property CseUomId() As System.Nullable(Of Long)
            Get
                Return Me.cseUomIdField
            End Get
            Set
                Me.cseUomIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CseUomIdSpecified() As Boolean
            Get
                Return Me.cseUomIdFieldSpecified
            End Get
            Set
                Me.cseUomIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning a volume does not change width, height or depth, and assigning those does not
        ''' change the volume.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property CseVolume() As System.Nullable(Of Decimal)
            Get
                Return Me.cseVolumeField
            End Get
            Set
                Me.cseVolumeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CseVolumeSpecified() As Boolean
            Get
                Return Me.cseVolumeFieldSpecified
            End Get
            Set
                Me.cseVolumeFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' XmlType places this class in the read-side namespace, shared with
    ''' VinLpnOutboundPackingslipVo1SDO's neighbour VinLpnOutboundOrdersVo1SDO. Every value-typed
    ''' field here is Nullable, and every data property carries IsNullable. Unlike the write-side
    ''' classes, dates are Nullable(Of Date) instead of plain Date.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/")> _
    Public Class VinOutboundPackingslipVo1SDO

        ''' <summary>
        ''' Even the id is Nullable here. An unset id can be Nothing instead of 0, in addition to
        ''' being flagged as not specified.
        ''' </summary>
        Private tpsIdField As System.Nullable(Of Long)

        Private tpsIdFieldSpecified As Boolean

        Private tpsOwnerIdField As System.Nullable(Of Long)

        Private tpsOwnerIdFieldSpecified As Boolean

        Private tpsDepotIdField As System.Nullable(Of Long)

        Private tpsDepotIdFieldSpecified As Boolean

        ''' <summary>
        ''' A Nullable date with a flag gives three outcomes: no element, a nil element, or the date
        ''' text.
        ''' </summary>
        Private tpsDateField As System.Nullable(Of Date)

        Private tpsDateFieldSpecified As Boolean

        Private tpsOrderIdField As System.Nullable(Of Long)

        Private tpsOrderIdFieldSpecified As Boolean

        ''' <summary>
        ''' This field uses the Obo prefix while its neighbours use Tps. It still follows the same
        ''' Nullable-plus-flag pattern.
        ''' </summary>
        Private oboOutboundtypeIdField As System.Nullable(Of Long)

        Private oboOutboundtypeIdFieldSpecified As Boolean

        ''' <summary>
        ''' This string and the Ttc, Trk and Ptf strings below have no flags, and their properties
        ''' are IsNullable. A Nothing value is therefore written as nil, never omitted.
        ''' </summary>
        Private obtDescriptionField As String

        Private ttcPlateField As String

        Private trkNameField As String

        Private ptfDescriptionField As String

        ''' <summary>
        ''' The check-in and check-out times are stored separately. Nothing ensures check-out comes
        ''' after check-in or that either is set.
        ''' </summary>
        Private ttcCheckInField As System.Nullable(Of Date)

        Private ttcCheckInFieldSpecified As Boolean

        Private ttcCheckOutField As System.Nullable(Of Date)

        Private ttcCheckOutFieldSpecified As Boolean

        Private tpsIssuerField As String

        Private tpsReceiverField As String

        Private tpsNotesField As String

        ''' <summary>
        ''' This is a free string; the class does not limit which states it may hold.
        ''' </summary>
        Private tpsStateField As String

        Private tpsCreatedByField As String

        ''' <summary>
        ''' Unlike the write-side classes, the creation time can be Nothing. So an unset stamp can
        ''' be sent as nil rather than as Date.MinValue.
        ''' </summary>
        Private tpsCreatedOnField As System.Nullable(Of Date)

        Private tpsCreatedOnFieldSpecified As Boolean

        Private tpsModifiedByField As String

        Private tpsModifiedOnField As System.Nullable(Of Date)

        Private tpsModifiedOnFieldSpecified As Boolean

        ''' <summary>
        ''' IsNullable:=true on a Nullable(Of Long) makes a Nothing id come out as nil whenever
        ''' TpsIdSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsId() As System.Nullable(Of Long)
            Get
                Return Me.tpsIdField
            End Get
            Set
                Me.tpsIdField = value
            End Set
        End Property

        ''' <summary>
        ''' After reading, this is True only if a TpsId element was present. Use it to tell a
        ''' missing id from a nil one.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpsIdSpecified() As Boolean
            Get
                Return Me.tpsIdFieldSpecified
            End Get
            Set
                Me.tpsIdFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsOwnerId() As System.Nullable(Of Long)
            Get
                Return Me.tpsOwnerIdField
            End Get
            Set
                Me.tpsOwnerIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpsOwnerIdSpecified() As Boolean
            Get
                Return Me.tpsOwnerIdFieldSpecified
            End Get
            Set
                Me.tpsOwnerIdFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsDepotId() As System.Nullable(Of Long)
            Get
                Return Me.tpsDepotIdField
            End Get
            Set
                Me.tpsDepotIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpsDepotIdSpecified() As Boolean
            Get
                Return Me.tpsDepotIdFieldSpecified
            End Get
            Set
                Me.tpsDepotIdFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsDate() As System.Nullable(Of Date)
            Get
                Return Me.tpsDateField
            End Get
            Set
                Me.tpsDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpsDateSpecified() As Boolean
            Get
                Return Me.tpsDateFieldSpecified
            End Get
            Set
                Me.tpsDateFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsOrderId() As System.Nullable(Of Long)
            Get
                Return Me.tpsOrderIdField
            End Get
            Set
                Me.tpsOrderIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpsOrderIdSpecified() As Boolean
            Get
                Return Me.tpsOrderIdFieldSpecified
            End Get
            Set
                Me.tpsOrderIdFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property OboOutboundtypeId() As System.Nullable(Of Long)
            Get
                Return Me.oboOutboundtypeIdField
            End Get
            Set
                Me.oboOutboundtypeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OboOutboundtypeIdSpecified() As Boolean
            Get
                Return Me.oboOutboundtypeIdFieldSpecified
            End Get
            Set
                Me.oboOutboundtypeIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' There is no Specified companion, so this element is always written: the text, or nil
        ''' when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property ObtDescription() As String
            Get
                Return Me.obtDescriptionField
            End Get
            Set
                Me.obtDescriptionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TtcPlate() As String
            Get
                Return Me.ttcPlateField
            End Get
            Set
                Me.ttcPlateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TrkName() As String
            Get
                Return Me.trkNameField
            End Get
            Set
                Me.trkNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property PtfDescription() As String
            Get
                Return Me.ptfDescriptionField
            End Get
            Set
                Me.ptfDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' A check-in time set without TtcCheckInSpecified = True is dropped on serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TtcCheckIn() As System.Nullable(Of Date)
            Get
                Return Me.ttcCheckInField
            End Get
            Set
                Me.ttcCheckInField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TtcCheckInSpecified() As Boolean
            Get
                Return Me.ttcCheckInFieldSpecified
            End Get
            Set
                Me.ttcCheckInFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TtcCheckOut() As System.Nullable(Of Date)
            Get
                Return Me.ttcCheckOutField
            End Get
            Set
                Me.ttcCheckOutField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TtcCheckOutSpecified() As Boolean
            Get
                Return Me.ttcCheckOutFieldSpecified
            End Get
            Set
                Me.ttcCheckOutFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsIssuer() As String
            Get
                Return Me.tpsIssuerField
            End Get
            Set
                Me.tpsIssuerField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsReceiver() As String
            Get
                Return Me.tpsReceiverField
            End Get
            Set
                Me.tpsReceiverField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsNotes() As String
            Get
                Return Me.tpsNotesField
            End Get
            Set
                Me.tpsNotesField = value
            End Set
        End Property

        ''' <summary>
        ''' This is sent as nil when Nothing, so the receiver always gets a TpsState element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsState() As String
            Get
                Return Me.tpsStateField
            End Get
            Set
                Me.tpsStateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsCreatedBy() As String
            Get
                Return Me.tpsCreatedByField
            End Get
            Set
                Me.tpsCreatedByField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsCreatedOn() As System.Nullable(Of Date)
            Get
                Return Me.tpsCreatedOnField
            End Get
            Set
                Me.tpsCreatedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpsCreatedOnSpecified() As Boolean
            Get
                Return Me.tpsCreatedOnFieldSpecified
            End Get
            Set
                Me.tpsCreatedOnFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsModifiedBy() As String
            Get
                Return Me.tpsModifiedByField
            End Get
            Set
                Me.tpsModifiedByField = value
            End Set
        End Property

        ''' <summary>
        ''' This property works like TpsCreatedOn: Nothing plus a True flag sends nil, and a False
        ''' flag sends nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpsModifiedOn() As System.Nullable(Of Date)
            Get
                Return Me.tpsModifiedOnField
            End Get
            Set
                Me.tpsModifiedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpsModifiedOnSpecified() As Boolean
            Get
                Return Me.tpsModifiedOnFieldSpecified
            End Get
            Set
                Me.tpsModifiedOnFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class sits in the read-side namespace and holds only an order id and an LPN code. The
    ''' attribute order differs from the other classes, which makes no difference to their effect.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class VinLpnOutboundOrdersVo1SDO

        ''' <summary>
        ''' Nullable with a flag: omitted, nil, or a number depending on the two values together.
        ''' </summary>
        Private oolOutorderIdField As System.Nullable(Of Long)

        Private oolOutorderIdFieldSpecified As Boolean

        ''' <summary>
        ''' This shares its name with lpnCodeField in TobPackingOrderlinesVOSDO. Its property is
        ''' IsNullable, so Nothing is sent as nil there but omitted in the other class.
        ''' </summary>
        Private lpnCodeField As String

        ''' <summary>
        ''' The element name defaults to OolOutorderId. It is written only when
        ''' OolOutorderIdSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property OolOutorderId() As System.Nullable(Of Long)
            Get
                Return Me.oolOutorderIdField
            End Get
            Set
                Me.oolOutorderIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OolOutorderIdSpecified() As Boolean
            Get
                Return Me.oolOutorderIdFieldSpecified
            End Get
            Set
                Me.oolOutorderIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' There is no flag, so this element is always written, as nil when the code is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property LpnCode() As String
            Get
                Return Me.lpnCodeField
            End Get
            Set
                Me.lpnCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class is a write-side Tpc record: task, process-order and LPN ids, a destination given
    ''' by type, id and text, a process date, audit stamps, version and deleted marker. Its ids and
    ''' audit dates are non-nullable; its destination and process date can be nil.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TobPalletTasksVOSDO

        ''' <summary>
        ''' A plain Long with a flag, as in the other write-side classes. It is 0 until assigned and
        ''' sent only when flagged.
        ''' </summary>
        Private tpcIdField As Long

        Private tpcIdFieldSpecified As Boolean

        Private tpcTaskIdField As Long

        Private tpcTaskIdFieldSpecified As Boolean

        Private tpcProcessOrderIdField As Long

        Private tpcProcessOrderIdFieldSpecified As Boolean

        ''' <summary>
        ''' This string is declared IsNullable below, so a Nothing type is written as nil, unlike
        ''' the audit strings, which are omitted.
        ''' </summary>
        Private tpcLocationdstTypeField As String

        ''' <summary>
        ''' The destination id is Nullable, while the task, process-order and LPN ids are not. Only
        ''' this id can go out as nil.
        ''' </summary>
        Private tpcLocationdstIdField As System.Nullable(Of Long)

        Private tpcLocationdstIdFieldSpecified As Boolean

        ''' <summary>
        ''' There is no link to tpcLocationdstIdField or to any LPN code. The class stores the id
        ''' alone.
        ''' </summary>
        Private tpcLpnIdField As Long

        Private tpcLpnIdFieldSpecified As Boolean

        ''' <summary>
        ''' The process date is the only Nullable date in this class. Created and modified use plain
        ''' Date with Date.MinValue as default.
        ''' </summary>
        Private tpcProcessDateField As System.Nullable(Of Date)

        Private tpcProcessDateFieldSpecified As Boolean

        Private tpcCreatedByField As String

        Private tpcCreatedOnField As Date

        Private tpcCreatedOnFieldSpecified As Boolean

        Private tpcModifiedByField As String

        Private tpcModifiedOnField As Date

        Private tpcModifiedOnFieldSpecified As Boolean

        Private tpcVersionField As Long

        Private tpcVersionFieldSpecified As Boolean

        ''' <summary>
        ''' This string has no IsNullable, so Nothing is omitted rather than sent as nil.
        ''' </summary>
        Private tpcDeletedField As String

        ''' <summary>
        ''' This field is stored separately from tpcLocationdstTypeField and tpcLocationdstIdField.
        ''' Nothing keeps the three consistent with each other.
        ''' </summary>
        Private tpcLocationdstField As String

        ''' <summary>
        ''' The element name defaults to TpcId. It is sent only alongside TpcIdSpecified True.
        ''' </summary>
        Public Property TpcId() As Long
            Get
                Return Me.tpcIdField
            End Get
            Set
                Me.tpcIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpcIdSpecified() As Boolean
            Get
                Return Me.tpcIdFieldSpecified
            End Get
            Set
                Me.tpcIdFieldSpecified = value
            End Set
        End Property

        Public Property TpcTaskId() As Long
            Get
                Return Me.tpcTaskIdField
            End Get
            Set
                Me.tpcTaskIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpcTaskIdSpecified() As Boolean
            Get
                Return Me.tpcTaskIdFieldSpecified
            End Get
            Set
                Me.tpcTaskIdFieldSpecified = value
            End Set
        End Property

        Public Property TpcProcessOrderId() As Long
            Get
                Return Me.tpcProcessOrderIdField
            End Get
            Set
                Me.tpcProcessOrderIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpcProcessOrderIdSpecified() As Boolean
            Get
                Return Me.tpcProcessOrderIdFieldSpecified
            End Get
            Set
                Me.tpcProcessOrderIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable on a flagless string means the element is always present: the text, or nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpcLocationdstType() As String
            Get
                Return Me.tpcLocationdstTypeField
            End Get
            Set
                Me.tpcLocationdstTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' A destination id is sent only when TpcLocationdstIdSpecified is True. Then Nothing
        ''' becomes nil and 7 becomes 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpcLocationdstId() As System.Nullable(Of Long)
            Get
                Return Me.tpcLocationdstIdField
            End Get
            Set
                Me.tpcLocationdstIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpcLocationdstIdSpecified() As Boolean
            Get
                Return Me.tpcLocationdstIdFieldSpecified
            End Get
            Set
                Me.tpcLocationdstIdFieldSpecified = value
            End Set
        End Property

        Public Property TpcLpnId() As Long
            Get
                Return Me.tpcLpnIdField
            End Get
            Set
                Me.tpcLpnIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpcLpnIdSpecified() As Boolean
            Get
                Return Me.tpcLpnIdFieldSpecified
            End Get
            Set
                Me.tpcLpnIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Set TpcProcessDateSpecified with the date; otherwise a filled process date is not
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpcProcessDate() As System.Nullable(Of Date)
            Get
                Return Me.tpcProcessDateField
            End Get
            Set
                Me.tpcProcessDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpcProcessDateSpecified() As Boolean
            Get
                Return Me.tpcProcessDateFieldSpecified
            End Get
            Set
                Me.tpcProcessDateFieldSpecified = value
            End Set
        End Property

        Public Property TpcCreatedBy() As String
            Get
                Return Me.tpcCreatedByField
            End Get
            Set
                Me.tpcCreatedByField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Date that cannot be nil. Leaving TpcCreatedOnSpecified False is the only way to
        ''' keep it out of the XML.
        ''' </summary>
        Public Property TpcCreatedOn() As Date
            Get
                Return Me.tpcCreatedOnField
            End Get
            Set
                Me.tpcCreatedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpcCreatedOnSpecified() As Boolean
            Get
                Return Me.tpcCreatedOnFieldSpecified
            End Get
            Set
                Me.tpcCreatedOnFieldSpecified = value
            End Set
        End Property

        Public Property TpcModifiedBy() As String
            Get
                Return Me.tpcModifiedByField
            End Get
            Set
                Me.tpcModifiedByField = value
            End Set
        End Property

        Public Property TpcModifiedOn() As Date
            Get
                Return Me.tpcModifiedOnField
            End Get
            Set
                Me.tpcModifiedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpcModifiedOnSpecified() As Boolean
            Get
                Return Me.tpcModifiedOnFieldSpecified
            End Get
            Set
                Me.tpcModifiedOnFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The version is passed through unchanged. The class never increments or compares it.
        ''' </summary>
        Public Property TpcVersion() As Long
            Get
                Return Me.tpcVersionField
            End Get
            Set
                Me.tpcVersionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TpcVersionSpecified() As Boolean
            Get
                Return Me.tpcVersionFieldSpecified
            End Get
            Set
                Me.tpcVersionFieldSpecified = value
            End Set
        End Property

        Public Property TpcDeleted() As String
            Get
                Return Me.tpcDeletedField
            End Get
            Set
                Me.tpcDeletedField = value
            End Set
        End Property

        ''' <summary>
        ''' This is always written, as nil when Nothing, even when TpcLocationdstType and
        ''' TpcLocationdstId are missing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
        Public Property TpcLocationdst() As String
            Get
                Return Me.tpcLocationdstField
            End Get
            Set
                Me.tpcLocationdstField = value
            End Set
        End Property
    End Class
End Namespace
