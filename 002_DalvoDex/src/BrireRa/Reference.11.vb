' Plain data classes for a SOAP web service proxy, serialized by XmlSerializer. The classes hold
' no logic, and each property only reads or writes its backing field. One class is an owner record
' in the write-side schema namespace, and one is an owner/depot row in the read-side namespace.
' The rest build a query: FindCriteria carries paging, attribute lists, sort order and a
' ViewCriteria filter tree. That tree nests as ViewCriteria → group of ViewCriteriaRow → item of
' ViewCriteriaItem, whose Items hold string values or further nested ViewCriteria, joined by
' Conjunction values.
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
    ''' Owner record exchanged with the service. Each Long or Date member has a companion Boolean
    ''' ...Specified property, and XmlSerializer writes that member's element only when the flag is
    ''' True. A caller who sets OwnId = 5 but leaves OwnIdSpecified False sends no OwnId element at
    ''' all.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/write/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TmtOwnersVOSDO
        Inherits Object

        ''' <summary>
        ''' Defaults to 0, which cannot be told apart from "not supplied" except through
        ''' ownIdFieldSpecified.
        ''' </summary>
        Private ownIdField As Long

        ''' <summary>
        ''' Backs OwnIdSpecified. On deserialization XmlSerializer sets it True when the OwnId
        ''' element was present in the message.
        ''' </summary>
        Private ownIdFieldSpecified As Boolean

        Private ownUidField As String

        Private ownNameField As String

        Private ownStateField As String

        Private ownPclField As String

        Private ownEmailField As String

        Private ownPhone1Field As String

        Private ownPhone2Field As String

        Private ownAddressField As String

        Private ownContactField As String

        Private ownCityIdField As Long

        Private ownCityIdFieldSpecified As Boolean

        Private ownCreatedByField As String

        ''' <summary>
        ''' Defaults to Date.MinValue, so reading OwnCreatedOn without checking
        ''' OwnCreatedOnSpecified can return that sentinel rather than a real value.
        ''' </summary>
        Private ownCreatedOnField As Date

        Private ownCreatedOnFieldSpecified As Boolean

        Private ownModifiedByField As String

        Private ownModifiedOnField As Date

        Private ownModifiedOnFieldSpecified As Boolean

        ''' <summary>
        ''' Defaults to 0 like the other Long members, so it is sent only when
        ''' ownVersionFieldSpecified is True.
        ''' </summary>
        Private ownVersionField As Long

        Private ownVersionFieldSpecified As Boolean

        Private ownDeletedField As String

        Public Property OwnId() As Long
            Get
                Return Me.ownIdField
            End Get
            Set(ByVal value As Long)
                Me.ownIdField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML itself. The serializer still consults it by the
        ''' Name + "Specified" naming convention, so renaming either property silently breaks the
        ''' pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OwnIdSpecified() As Boolean
            Get
                Return Me.ownIdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.ownIdFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Has no IsNullable setting, so a Nothing value omits the element entirely rather than
        ''' sending an explicit nil.
        ''' </summary>
        Public Property OwnUid() As String
            Get
                Return Me.ownUidField
            End Get
            Set(ByVal value As String)
                Me.ownUidField = value
            End Set
        End Property

        Public Property OwnName() As String
            Get
                Return Me.ownNameField
            End Get
            Set(ByVal value As String)
                Me.ownNameField = value
            End Set
        End Property

        Public Property OwnState() As String
            Get
                Return Me.ownStateField
            End Get
            Set(ByVal value As String)
                Me.ownStateField = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=True makes a Nothing value serialize as an empty element with xsi:nil="true"
        ''' instead of being omitted. The receiver can therefore tell an explicit null from an
        ''' absent field, unlike OwnUid or OwnAddress.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property OwnPcl() As String
            Get
                Return Me.ownPclField
            End Get
            Set(ByVal value As String)
                Me.ownPclField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property OwnEmail() As String
            Get
                Return Me.ownEmailField
            End Get
            Set(ByVal value As String)
                Me.ownEmailField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property OwnPhone1() As String
            Get
                Return Me.ownPhone1Field
            End Get
            Set(ByVal value As String)
                Me.ownPhone1Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property OwnPhone2() As String
            Get
                Return Me.ownPhone2Field
            End Get
            Set(ByVal value As String)
                Me.ownPhone2Field = value
            End Set
        End Property

        ''' <summary>
        ''' Like OwnName and OwnState, this has no IsNullable flag, so Nothing drops the element.
        ''' </summary>
        Public Property OwnAddress() As String
            Get
                Return Me.ownAddressField
            End Get
            Set(ByVal value As String)
                Me.ownAddressField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property OwnContact() As String
            Get
                Return Me.ownContactField
            End Get
            Set(ByVal value As String)
                Me.ownContactField = value
            End Set
        End Property

        ''' <summary>
        ''' Sent only when OwnCityIdSpecified is True, following the same rule as OwnId.
        ''' </summary>
        Public Property OwnCityId() As Long
            Get
                Return Me.ownCityIdField
            End Get
            Set(ByVal value As Long)
                Me.ownCityIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OwnCityIdSpecified() As Boolean
            Get
                Return Me.ownCityIdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.ownCityIdFieldSpecified = value
            End Set
        End Property

        Public Property OwnCreatedBy() As String
            Get
                Return Me.ownCreatedByField
            End Get
            Set(ByVal value As String)
                Me.ownCreatedByField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as an xs:dateTime element, and only when OwnCreatedOnSpecified is True.
        ''' </summary>
        Public Property OwnCreatedOn() As Date
            Get
                Return Me.ownCreatedOnField
            End Get
            Set(ByVal value As Date)
                Me.ownCreatedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OwnCreatedOnSpecified() As Boolean
            Get
                Return Me.ownCreatedOnFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.ownCreatedOnFieldSpecified = value
            End Set
        End Property

        Public Property OwnModifiedBy() As String
            Get
                Return Me.ownModifiedByField
            End Get
            Set(ByVal value As String)
                Me.ownModifiedByField = value
            End Set
        End Property

        ''' <summary>
        ''' Pairs with OwnModifiedOnSpecified in the same way as OwnCreatedOn.
        ''' </summary>
        Public Property OwnModifiedOn() As Date
            Get
                Return Me.ownModifiedOnField
            End Get
            Set(ByVal value As Date)
                Me.ownModifiedOnField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OwnModifiedOnSpecified() As Boolean
            Get
                Return Me.ownModifiedOnFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.ownModifiedOnFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Pairs with OwnVersionSpecified. The Long default of 0 is never sent unless that flag is
        ''' set.
        ''' </summary>
        Public Property OwnVersion() As Long
            Get
                Return Me.ownVersionField
            End Get
            Set(ByVal value As Long)
                Me.ownVersionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OwnVersionSpecified() As Boolean
            Get
                Return Me.ownVersionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.ownVersionFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' A plain string without IsNullable, so Nothing omits the element.
        ''' </summary>
        Public Property OwnDeleted() As String
            Get
                Return Me.ownDeletedField
            End Get
            Set(ByVal value As String)
                Me.ownDeletedField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Owner/depot row from the read-side namespace. Its numeric members are Nullable(Of Long) and
    ''' also carry Specified flags, which gives three states when writing. With the flag False, the
    ''' element is omitted. With the flag True and a value of Nothing, the element is sent as
    ''' xsi:nil. With the flag True and a value of 7, it is sent as 7.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="/com/sw/view/read/common/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TmtOwnerDepotsVLSDO
        Inherits Object

        ''' <summary>
        ''' Stays Nothing until set. Unlike the Long fields in TmtOwnersVOSDO, it does not default
        ''' to 0.
        ''' </summary>
        Private ownIdField As System.Nullable(Of Long)

        Private ownIdFieldSpecified As Boolean

        Private ownNameField As String

        Private odpDepotIdField As System.Nullable(Of Long)

        Private odpDepotIdFieldSpecified As Boolean

        ''' <summary>
        ''' Combines IsNullable:=True with the Nullable type, so a nil element in the response
        ''' deserializes to Nothing rather than failing to parse.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property OwnId() As System.Nullable(Of Long)
            Get
                Return Me.ownIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.ownIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be set True together with OwnId for that value, or an explicit nil, to appear in
        ''' the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OwnIdSpecified() As Boolean
            Get
                Return Me.ownIdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.ownIdFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property OwnName() As String
            Get
                Return Me.ownNameField
            End Get
            Set(ByVal value As String)
                Me.ownNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same rules as OwnId: it is emitted only when OdpDepotIdSpecified is True,
        ''' and Nothing is written as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property OdpDepotId() As System.Nullable(Of Long)
            Get
                Return Me.odpDepotIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.odpDepotIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OdpDepotIdSpecified() As Boolean
            Get
                Return Me.odpDepotIdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.odpDepotIdFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Control options sent alongside a find request. Its only setting is retrieveAllTranslations.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlns.oracle.com/adf/svc/types/")>  _
    Public Class FindControl
        Inherits Object

        Private retrieveAllTranslationsField As Boolean

        Public Sub New()
            MyBase.New()
            ' Assigns the same value Boolean already defaults to. Because this member has no
            ' Specified flag, the element is always written, as false unless changed.
            Me.retrieveAllTranslationsField = false
        End Sub

        Public Property retrieveAllTranslations() As Boolean
            Get
                Return Me.retrieveAllTranslationsField
            End Get
            Set(ByVal value As Boolean)
                Me.retrieveAllTranslationsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One entry of FindCriteria.sortOrder, naming an attribute and its direction.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlns.oracle.com/adf/svc/types/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SortAttribute
        Inherits Object

        Private nameField As String

        Private descendingField As Boolean

        Public Sub New()
            MyBase.New()
            ' The descending element is always emitted, because it has no Specified flag. A new
            ' SortAttribute therefore sorts ascending unless descending is set True.
            Me.descendingField = false
        End Sub

        ''' <summary>
        ''' Attribute to sort on. A value of Nothing omits the element, leaving the entry without a
        ''' target.
        ''' </summary>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        Public Property descending() As Boolean
            Get
                Return Me.descendingField
            End Get
            Set(ByVal value As Boolean)
                Me.descendingField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Single condition in a filter: an attribute, an operator, and a list of operands. An item can
    ''' also join with its neighbours through conjunction.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlns.oracle.com/adf/svc/types/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ViewCriteriaItem
        Inherits Object

        ''' <summary>
        ''' Sent only when conjunctionSpecified is True. Otherwise the enum default And is held in
        ''' memory but never transmitted.
        ''' </summary>
        Private conjunctionField As Conjunction

        Private conjunctionFieldSpecified As Boolean

        Private upperCaseCompareField As Boolean

        Private attributeField As String

        Private operatorField As String

        Private itemsField() As Object

        Public Sub New()
            MyBase.New()
            ' Assigns the Boolean default explicitly. The element is always written, because it
            ' has no Specified flag.
            Me.upperCaseCompareField = false
        End Sub

        Public Property conjunction() As Conjunction
            Get
                Return Me.conjunctionField
            End Get
            Set(ByVal value As Conjunction)
                Me.conjunctionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property conjunctionSpecified() As Boolean
            Get
                Return Me.conjunctionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.conjunctionFieldSpecified = value
            End Set
        End Property

        Public Property upperCaseCompare() As Boolean
            Get
                Return Me.upperCaseCompareField
            End Get
            Set(ByVal value As Boolean)
                Me.upperCaseCompareField = value
            End Set
        End Property

        Public Property attribute() As String
            Get
                Return Me.attributeField
            End Get
            Set(ByVal value As String)
                Me.attributeField = value
            End Set
        End Property

        ''' <summary>
        ''' Brackets are needed because Operator is a Visual Basic keyword. The XML element name is
        ''' still "operator".
        ''' </summary>
        Public Property [operator]() As String
            Get
                Return Me.operatorField
            End Get
            Set(ByVal value As String)
                Me.operatorField = value
            End Set
        End Property

        ''' <summary>
        ''' Items is a choice list. A String entry is written as a "value" element, and a
        ''' ViewCriteria entry as a "nested" element, in array order. For example, {"A", "B"} yields
        ''' two value elements. An element of any other type makes serialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("nested", GetType(ViewCriteria)), _
         System.Xml.Serialization.XmlElementAttribute("value", GetType(String))> _
        Public Property Items() As Object()
            Get
                Return Me.itemsField
            End Get
            Set(ByVal value As Object())
                Me.itemsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Filter node. Its rows in group are combined with conjunction, and nested holds child
    ''' filters, so the structure can recurse to any depth.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlns.oracle.com/adf/svc/types/")>  _
    Public Class ViewCriteria
        Inherits Object

        ''' <summary>
        ''' Has the same Specified pairing as in ViewCriteriaItem: the conjunction is omitted unless
        ''' conjunctionSpecified is True.
        ''' </summary>
        Private conjunctionField As Conjunction

        Private conjunctionFieldSpecified As Boolean

        Private groupField() As ViewCriteriaRow

        Private nestedField() As ViewCriteria

        Public Property conjunction() As Conjunction
            Get
                Return Me.conjunctionField
            End Get
            Set(ByVal value As Conjunction)
                Me.conjunctionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property conjunctionSpecified() As Boolean
            Get
                Return Me.conjunctionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.conjunctionFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The XmlElement attribute on an array makes each row a repeated "group" element directly
        ''' under this node, with no wrapper. A value of Nothing or an empty array writes nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("group")> _
        Public Property group() As ViewCriteriaRow()
            Get
                Return Me.groupField
            End Get
            Set(ByVal value As ViewCriteriaRow())
                Me.groupField = value
            End Set
        End Property

        ''' <summary>
        ''' Recursive list of child filters, each written as a repeated "nested" element. A cycle in
        ''' these references would make serialization recurse without end.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("nested")> _
        Public Property nested() As ViewCriteria()
            Get
                Return Me.nestedField
            End Get
            Set(ByVal value As ViewCriteria())
                Me.nestedField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Group of conditions inside a ViewCriteria. Its upperCaseCompare and conjunction apply at row
    ''' level, separate from the same-named members on each ViewCriteriaItem.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlns.oracle.com/adf/svc/types/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ViewCriteriaRow
        Inherits Object

        Private conjunctionField As Conjunction

        Private conjunctionFieldSpecified As Boolean

        Private upperCaseCompareField As Boolean

        Private itemField() As ViewCriteriaItem

        Public Sub New()
            MyBase.New()
            ' Sets the Boolean default explicitly. As an always-emitted member, it is sent as
            ' false unless changed.
            Me.upperCaseCompareField = false
        End Sub

        Public Property conjunction() As Conjunction
            Get
                Return Me.conjunctionField
            End Get
            Set(ByVal value As Conjunction)
                Me.conjunctionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property conjunctionSpecified() As Boolean
            Get
                Return Me.conjunctionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.conjunctionFieldSpecified = value
            End Set
        End Property

        Public Property upperCaseCompare() As Boolean
            Get
                Return Me.upperCaseCompareField
            End Get
            Set(ByVal value As Boolean)
                Me.upperCaseCompareField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as repeated "item" elements with no wrapper, in array order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("item")> _
        Public Property item() As ViewCriteriaItem()
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As ViewCriteriaItem())
                Me.itemField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Top-level query description. XmlInclude registers ChildFindCriteria, so a derived instance
    ''' placed where FindCriteria is expected is written with an xsi:type marker instead of being
    ''' rejected.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ChildFindCriteria)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlns.oracle.com/adf/svc/types/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FindCriteria
        Inherits Object

        Private fetchStartField As Integer

        Private fetchSizeField As Integer

        Private filterField As ViewCriteria

        Private sortOrderField() As SortAttribute

        Private findAttributeField() As String

        Private excludeAttributeField As Boolean

        Private childFindCriteriaField() As ChildFindCriteria

        ''' <summary>
        ''' The Integer and Boolean members have no Specified flags, so the values set here are
        ''' always sent unless a caller overwrites them.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.fetchStartField = 0
            Me.fetchSizeField = -1
            Me.excludeAttributeField = false
        End Sub

        Public Property fetchStart() As Integer
            Get
                Return Me.fetchStartField
            End Get
            Set(ByVal value As Integer)
                Me.fetchStartField = value
            End Set
        End Property

        Public Property fetchSize() As Integer
            Get
                Return Me.fetchSizeField
            End Get
            Set(ByVal value As Integer)
                Me.fetchSizeField = value
            End Set
        End Property

        Public Property filter() As ViewCriteria
            Get
                Return Me.filterField
            End Get
            Set(ByVal value As ViewCriteria)
                Me.filterField = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other arrays, this one is wrapped. It produces one sortOrder element
        ''' containing sortAttribute children, and IsNullable:=false keeps Nothing entries from
        ''' being written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("sortAttribute", IsNullable:=false)> _
        Public Property sortOrder() As SortAttribute()
            Get
                Return Me.sortOrderField
            End Get
            Set(ByVal value As SortAttribute())
                Me.sortOrderField = value
            End Set
        End Property

        ''' <summary>
        ''' Flat list: each name becomes its own repeated findAttribute element, in array order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("findAttribute")> _
        Public Property findAttribute() As String()
            Get
                Return Me.findAttributeField
            End Get
            Set(ByVal value As String())
                Me.findAttributeField = value
            End Set
        End Property

        ''' <summary>
        ''' Always serialized. It starts False from the constructor.
        ''' </summary>
        Public Property excludeAttribute() As Boolean
            Get
                Return Me.excludeAttributeField
            End Get
            Set(ByVal value As Boolean)
                Me.excludeAttributeField = value
            End Set
        End Property

        ''' <summary>
        ''' Each entry is written as a repeated childFindCriteria element. Since each entry is
        ''' itself a FindCriteria, child queries can nest further.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("childFindCriteria")> _
        Public Property childFindCriteria() As ChildFindCriteria()
            Get
                Return Me.childFindCriteriaField
            End Get
            Set(ByVal value As ChildFindCriteria())
                Me.childFindCriteriaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Inherits every FindCriteria member and its constructor defaults, adding only childAttrName.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlns.oracle.com/adf/svc/types/")>  _
    Public Class ChildFindCriteria
        Inherits FindCriteria

        Private childAttrNameField As String

        Public Sub New()
            ' Calling the base constructor is what gives this subclass the fetchStart, fetchSize
            ' and excludeAttribute defaults.
            MyBase.New()
        End Sub

        Public Property childAttrName() As String
            Get
                Return Me.childAttrNameField
            End Get
            Set(ByVal value As String)
                Me.childAttrNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' XmlSerializer writes each member by its declared name, so renaming a member changes the text
    ''' sent on the wire. And, Or and Not are bracketed because they are Visual Basic keywords.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlns.oracle.com/adf/svc/types/")> _
    Public Enum Conjunction

        ''' <summary>
        ''' Has the value 0 and is therefore the default for every conjunction field. It is
        ''' transmitted only when the matching Specified flag is True.
        ''' </summary>
        [And]

        [Or]

        [Not]

        ''' <summary>
        ''' Like OrNot, this is a single member, so it serializes as one token rather than two
        ''' combined values.
        ''' </summary>
        AndNot

        OrNot
    End Enum

End Namespace
